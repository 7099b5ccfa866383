' Prepares per-run work tables in the temp database from ruling headers (Tb37) and their detail
' rows (Tb77), then returns the SELECT that reads them together. Every table name is Temp_ or
' _Temp_ plus _Nserial and the machine name with hyphens turned into underscores, so runs with a
' different serial or machine use different tables. The steps run in a fixed order on one shared
' objClsDataBase. First, leftover tables are dropped. Next, headers are staged, the rulings of
' four selection kinds per employee are copied into the Tb37 work table, and their details are
' copied into the Tb77 work table. Finally, Score is recalculated for some instalment rows; the
' method executes every step except the final query, which it only builds.
Imports System.Data.SqlClient
Imports System.Globalization
Partial Public Class ClsTbInputDetailAllHokmAccess

    ''' <summary>
    ''' Returns SQL text, not data: the caller must run the returned SELECT against the two work
    ''' tables filled here. Every statement goes through objClsDataBase, whose _StrSql is
    ''' overwritten at each step. _var_Dt_Ejra must be empty or have a four-digit year, a two-digit
    ''' month and a two-digit day at offsets 0, 5 and 8, such as 1402/05/09. Created table names are
    ''' added to _lst_TablesName; because that parameter is ByVal, a caller that passes Nothing
    ''' never sees the list built here.
    ''' </summary>
    Public Shared Function _Create_Temp_View_Hokm_Local_For_BedehiKosor(ByVal _Nserial As String, ByRef objClsDataBase As ClsDataBase, _
                                                                   ByVal _var_Dt_Ejra As String, _
                                                                    ByVal _lst As System.Collections.Generic.List(Of Int64), _
                                                                    Optional ByVal _lst_TablesName As List(Of String) = Nothing) As String

        Dim _StrResult As String = String.Empty
        Dim _Blnresult As Boolean = False
        ' _StrWhere is reused as scratch text for several unrelated SQL fragments and is reset
        ' before each new use.
        Dim _StrWhere = String.Empty
        Dim dt As DataTable
        Dim dtTarikh As DataTable
        Dim i, j, k As Integer
        Dim Dr As DataRow

        ' The Select 1 probe serves as an existence test: when _ExecuteDatabase reports success,
        ' the table left by an earlier run with the same serial and machine is dropped, so the
        ' Create Table below does not fail. With _Nserial 12 on a machine named PC-01 the name is
        ' Temp_12_PC_01_Tb37; hyphens are replaced because they are not allowed in an unquoted SQL
        ' Server identifier.
        objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        '-----------------------------Zakhire Dar Hafezeh-------
        _Blnresult = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '-------------------------------------------------------
        If _Blnresult = True Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
            '-----------------------------Zakhire Dar Hafezeh-------
            _Blnresult = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
            '-------------------------------------------------------
        End If

        ' Same check for the staging table with the leading underscore, which holds the filtered
        ' headers before the per-employee selection.
        objClsDataBase._StrSql = " Select 1 From _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        '-----------------------------Zakhire Dar Hafezeh-------
        _Blnresult = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '-------------------------------------------------------
        If _Blnresult = True Then
            objClsDataBase._StrSql = " Drop Table _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
            '-----------------------------Zakhire Dar Hafezeh-------
            _Blnresult = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
            '-------------------------------------------------------
        End If

        ' Only the Tb77 work table is checked here, since this method creates no
        ' underscore-prefixed Tb77 table.
        objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        '-----------------------------Zakhire Dar Hafezeh-------
        _Blnresult = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '-------------------------------------------------------
        If _Blnresult = True Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
            '-----------------------------Zakhire Dar Hafezeh-------
            _Blnresult = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
            '-------------------------------------------------------
        End If

        ' The work table gets every header column plus Selected_Hokm_For_Bedehi, all nullable, so
        ' rows with missing values still insert.
        objClsDataBase._StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                               & "_Tb37("

        ' These column names must match the names _Select_Header returns once the Tb37. prefix is
        ' stripped, because the inserts below use that list as their target columns.
        objClsDataBase._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "Code nvarchar(100) null,"
        objClsDataBase._StrSql &= "ChildNo numeric(18,0) null,"
        objClsDataBase._StrSql &= "YearGov numeric(18,0) Null,"
        objClsDataBase._StrSql &= "MonthGov numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DayGov numeric(18,0) Null,"
        objClsDataBase._StrSql &= "YearErfaghi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "MonthErfaghi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DayErfaghi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Yearbaz numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Monthbaz numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Daybaz numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DtEjra nvarchar(100) null,"
        objClsDataBase._StrSql &= "ID_TbPrs nvarchar(100) null,"
        objClsDataBase._StrSql &= "Post nvarchar(1000) null,"

        objClsDataBase._StrSql &= "DtSodor nvarchar(10) null,"
        objClsDataBase._StrSql &= "NoSodor nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Madrak nvarchar(1000) null,"
        objClsDataBase._StrSql &= "ReshteMadrak nvarchar(1000) null,"

        objClsDataBase._StrSql &= "RotbehShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "PerfectTalent nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) null,"
        objClsDataBase._StrSql &= "RotbeHerfei nvarchar(1000) null,"

        objClsDataBase._StrSql &= "Raste_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeIsar_TbInputHeaderAllHokm nvarchar(1000) null,"


        objClsDataBase._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "GradeRotbe numeric(18,0) null,"
        objClsDataBase._StrSql &= "Course numeric(18,0) null,"
        objClsDataBase._StrSql &= "Rank nvarchar(1000) null,"
        objClsDataBase._StrSql &= "EventCode numeric(18,0) null,"
        objClsDataBase._StrSql &= "Tabaghe nvarchar(100) null,"
        objClsDataBase._StrSql &= "ReshteShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "StatusTaahol nvarchar(1000) null,"
        objClsDataBase._StrSql &= "CodePost nvarchar(1000) null,"
        objClsDataBase._StrSql &= "BandZ_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "DtTimeModified_TbInputHeaderAllHokm numeric(18,0) null,"
        ' Receives the selection type from the join below; the staging table has no such column.
        objClsDataBase._StrSql &= "Selected_Hokm_For_Bedehi numeric(18,0) null)"

        '-----------------------------Zakhire Dar Hafezeh-------
        _Blnresult = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '-------------------------------------------------------


        If IsNothing(_lst_TablesName) Then _lst_TablesName = New List(Of String)
        ' Each table's name is recorded in _lst_TablesName; the staging table's name is added just
        ' before its Create Table runs.
        _lst_TablesName.Add("Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37")


        _lst_TablesName.Add("_Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37")
        ' Same layout as the work table minus Selected_Hokm_For_Bedehi; it receives the raw
        ' filtered headers copied from Tb37.
        objClsDataBase._StrSql = " Create Table _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                               & "_Tb37("

        objClsDataBase._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "Code nvarchar(100) null,"
        objClsDataBase._StrSql &= "ChildNo numeric(18,0) null,"
        objClsDataBase._StrSql &= "YearGov numeric(18,0) Null,"
        objClsDataBase._StrSql &= "MonthGov numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DayGov numeric(18,0) Null,"
        objClsDataBase._StrSql &= "YearErfaghi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "MonthErfaghi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DayErfaghi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Yearbaz numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Monthbaz numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Daybaz numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DtEjra nvarchar(100) null,"
        objClsDataBase._StrSql &= "ID_TbPrs nvarchar(100) null,"
        objClsDataBase._StrSql &= "Post nvarchar(1000) null,"

        objClsDataBase._StrSql &= "DtSodor nvarchar(10) null,"
        objClsDataBase._StrSql &= "NoSodor nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Madrak nvarchar(1000) null,"
        objClsDataBase._StrSql &= "ReshteMadrak nvarchar(1000) null,"

        objClsDataBase._StrSql &= "RotbehShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "PerfectTalent nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) null,"
        objClsDataBase._StrSql &= "RotbeHerfei nvarchar(1000) null,"

        objClsDataBase._StrSql &= "Raste_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeIsar_TbInputHeaderAllHokm nvarchar(1000) null,"


        objClsDataBase._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "GradeRotbe numeric(18,0) null,"
        objClsDataBase._StrSql &= "Course numeric(18,0) null,"
        objClsDataBase._StrSql &= "Rank nvarchar(1000) null,"
        objClsDataBase._StrSql &= "EventCode numeric(18,0) null,"
        objClsDataBase._StrSql &= "Tabaghe nvarchar(100) null,"
        objClsDataBase._StrSql &= "ReshteShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "StatusTaahol nvarchar(1000) null,"
        objClsDataBase._StrSql &= "CodePost nvarchar(1000) null,"
        objClsDataBase._StrSql &= "BandZ_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "DtTimeModified_TbInputHeaderAllHokm numeric(18,0) null)"

        '-----------------------------Zakhire Dar Hafezeh-------
        _Blnresult = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '-------------------------------------------------------


        objClsDataBase._StrSql = " insert into _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                               & "_Tb37("
        ' Target columns come from the header list with the Tb37. prefix removed, so they line up
        ' position by position with the captioned source columns selected next.
        objClsDataBase._StrSql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb37.", "") & ")"

        ' Distinct removes duplicate source rows before staging, so the later max and min per
        ' employee work on unique rows.
        objClsDataBase._StrSql &= " Select Distinct " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
        objClsDataBase._StrSql &= " From Tb37"

        ' Only rulings received as main input (the type FrmInsertDataExcel stores) are staged. The
        ' @ID_TbPrs filter is added only when a parameter of that name is registered.
        _StrWhere &= "Tb37.Col2130=" & ClsGlobal._InputType._MainInputType
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True Then
            _StrWhere &= " AND Tb37.Col381=@ID_TbPrs"
        End If
        ' An employee list narrows the rows with an IN clause; for example, a list of 5, 9 and 12
        ' adds AND Tb37.Col381 in (5,9,12). Nothing or an empty list adds no clause. This filter
        ' and the @ID_TbPrs filter may both apply, joined by AND.
        If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
            _StrWhere &= " AND Tb37.Col381 in (" & _lst(0)
            For i = 1 To _lst.Count - 1
                _StrWhere &= "," & _lst(i)
            Next
            _StrWhere &= ")"
        End If

        ' The input-type condition is always present, so a where clause is always appended here.
        objClsDataBase._StrSql &= IIf(_StrWhere = String.Empty, "", " where " & _StrWhere)
        _StrWhere = String.Empty

        '------------------------Zakhire Dar Hafezeh--------------
        _Blnresult = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '---------------------------------------------------------

        objClsDataBase._StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                              & "_Tb37("
        ' The target list adds Selected_Hokm_For_Bedehi after the header columns, matching
        ' Tab.Type selected below.
        objClsDataBase._StrSql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb37.", "")
        objClsDataBase._StrSql &= ",Selected_Hokm_For_Bedehi)"

        ' Here the header list keeps its Tb37. prefixes; they resolve against the staging table
        ' through the alias Tb37 given in the From clause.
        objClsDataBase._StrSql &= " Select Distinct " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)
        objClsDataBase._StrSql &= ",Tab.Type"

        objClsDataBase._StrSql &= " From _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"

        ' The derived table lists Serial, ID_TbPrs and Type triples, one per selection kind an
        ' employee qualifies for. Each branch sets a different Type, so union removes duplicates
        ' only within a branch, and one ruling can be copied several times, once per kind it
        ' matches.
        objClsDataBase._StrSql &= " inner join "
        objClsDataBase._StrSql &= "("
        ' _Last_Hokm: the highest Serial per employee, regardless of date or event. The types are
        ' the _Selected_Hokm_For_Bedehi kinds that FrmBedhiOKosorStage filters on, as on the network.
        objClsDataBase._StrSql &= " Select max(convert(numeric(18,0),Serial)) as Serial"
        objClsDataBase._StrSql &= " ,ID_TbPrs"
        objClsDataBase._StrSql &= "," & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm & " as Type From _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"

        ' Grouping by ID_TbPrs alone gives each employee with any staged ruling exactly one
        ' _Last_Hokm row.
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= " union "
        ' _Last_Hokm_Berfore_Request: the highest Serial among rulings whose DtEjra is on or before
        ' the execution date.
        objClsDataBase._StrSql &= " Select max(convert(numeric(18,0),Serial)) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs as ID_TbPrs"
        ' The inner query takes the highest Serial per employee and execution date among dates up
        ' to the limit; the outer group then keeps the highest of those per employee.
        objClsDataBase._StrSql &= "," & ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request & " as Type From ("
        objClsDataBase._StrSql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        objClsDataBase._StrSql &= " ,ID_TbPrs From _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        ' An empty execution date falls back to 1000/01/01, which becomes 10000101, so only
        ' rulings whose DtEjra is on or before that value qualify.
        Dim _Dt_Ejra_Text As String = If(_var_Dt_Ejra = String.Empty, "1000/01/01", _var_Dt_Ejra)
        ' The separators are skipped by position: 1402/05/09 gives 14020509. NumberStyles.None
        ' accepts digits only, so a non-digit in these positions throws FormatException. Text
        ' shorter than ten characters throws ArgumentOutOfRangeException from Substring.
        Dim _Dt_Ejra_Number As Long = Long.Parse(_Dt_Ejra_Text.Substring(0, 4) & _Dt_Ejra_Text.Substring(5, 2) & _Dt_Ejra_Text.Substring(8, 2), _
                                                 NumberStyles.None, CultureInfo.InvariantCulture)
        ' The limit is written as a bare number, so SQL Server compares DtEjra numerically and
        ' those values must be digit-only text such as 14020509.
        objClsDataBase._StrSql &= " Having  DtEjra<= " & _Dt_Ejra_Number.ToString("00000000", CultureInfo.InvariantCulture)
        objClsDataBase._StrSql &= ") as tab1 "
        ' An employee whose DtEjra values all lie after the limit has no rows in tab1 and gets no
        ' row of this type.
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= " union "
        ' _First: the smaller of two Serials, the latest ruling with event _Ersal_Rozamad
        ' and the latest with event _Vagozari. An employee with only one of these events gets that
        ' one. An employee with neither gets no row of this type.
        objClsDataBase._StrSql &= " Select min(convert(numeric(18,0),Serial)) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= "," & ClsGlobal._Selected_Hokm_For_Bedehi._First & " as Type From ("
        objClsDataBase._StrSql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        objClsDataBase._StrSql &= " ,ID_TbPrs From _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",EventCode"
        ' Grouping by ID_TbPrs and EventCode gives one Serial per employee for this event even
        ' when several rulings carry it.
        objClsDataBase._StrSql &= " Having  EventCode=" & ClsGlobal._Type_Value_Return._Ersal_Rozamad
        ' If the latest Serials of both events are equal, union collapses them into one row and
        ' min returns that Serial.
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs From _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",EventCode"
        objClsDataBase._StrSql &= " Having  EventCode=" & ClsGlobal._Type_Value_Return._Vagozari
        objClsDataBase._StrSql &= ") as tab2 "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= " union "
        ' _Change: the highest Serial among rulings with event _Akhz_Ragham.
        objClsDataBase._StrSql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        objClsDataBase._StrSql &= " ,ID_TbPrs"
        objClsDataBase._StrSql &= "," & ClsGlobal._Selected_Hokm_For_Bedehi._Change & " as Type From _Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",EventCode"
        ' Employees without this event get no _Change row.
        objClsDataBase._StrSql &= " Having  EventCode=" & ClsGlobal._Type_Value_Return._Akhz_Ragham
        ' Joining on both Serial and ID_TbPrs picks out the staged ruling rows whose Serial was
        ' selected for that employee.
        objClsDataBase._StrSql &= ") as tab on  "
        objClsDataBase._StrSql &= "tab.Serial"
        objClsDataBase._StrSql &= "=Tb37.Serial"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "tab.ID_TbPrs"
        objClsDataBase._StrSql &= "=Tb37.ID_TbPrs"
        ' This condition is always added, so @ID_TbPrs must be supplied for this insert. It also
        ' keeps only rulings received as main input.
        objClsDataBase._StrSql &= " and Tb37.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " and Tb37.Type_TbInputHeaderAllHokm=" & ClsGlobal._InputType._MainInputType

        '------------------------Zakhire Dar Hafezeh--------------
        _Blnresult = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '---------------------------------------------------------

        dt = New DataTable("fhfgh")
        ' Reads the filled work table into dt; the same variable is replaced by the Tb77 read
        ' further down.
        objClsDataBase._StrSql = "Select * from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        '------------------------------------------
        Call objClsDataBase._ReadData(dt, ClsGlobal._TypeDataBase.FromTemp, "", False)
        '------------------------------------------

        objClsDataBase._StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77("
        objClsDataBase._StrSql &= "ID_TbInputDetailAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Code numeric(18,0) Null,"
        objClsDataBase._StrSql &= "CodePardakht numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbPrs numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Score numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Sal_TbInputDetailAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Type_TbInputDetailAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DtTimeModified numeric(18,0) Null)"
        '-----------------------------Zakhire Dar Hafezeh-------
        _Blnresult = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '-------------------------------------------------------

        _lst_TablesName.Add("Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77")

        ' Target columns are the detail header list without the Tb77. prefix and lowercased, so
        ' the lowercase Replace calls that follow can match the ID column name.
        objClsDataBase._StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77("
        objClsDataBase._StrSql &= ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb77.", "").ToLower & ")"

        _StrWhere = " Select " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb77.", "").ToLower & " From ( "

        ' Wrapping the ID in max, together with the group by on all other columns built below,
        ' collapses detail rows that differ only in their ID into one row keeping the highest ID.
        _StrWhere = _StrWhere.Replace("ID_TbInputDetailAllHokm".ToLower, "max(" & "ID_TbInputDetailAllHokm".ToLower & ")")

        objClsDataBase._StrSql &= _StrWhere
        objClsDataBase._StrSql &= " Select Distinct " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        ' The filters below go into the on clause rather than a where clause, so a selected ruling
        ' with no matching detail row still yields a row, with its Tb77 columns null, instead of
        ' being dropped.
        objClsDataBase._StrSql &= " left outer join " & "Tb77 on "

        ' A detail row matches a selected ruling when its Serial, employee and input type all
        ' agree.
        _StrWhere = " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37" & ".Serial"
        _StrWhere &= "=Tb77.Col1061"
        _StrWhere &= " and "
        _StrWhere &= " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37" & ".ID_TbPrs"
        _StrWhere &= "=Tb77.Col1059"
        _StrWhere &= " and "
        _StrWhere &= " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37" & ".Type_TbInputHeaderAllHokm"
        _StrWhere &= "=Tb77.Col2129"
        _StrWhere &= " and Tb77.Col2129=" & ClsGlobal._InputType._MainInputType
        ' As for headers, this filter is added only when @ID_TbPrs is registered on
        ' objClsDataBase.
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True Then
            _StrWhere &= " AND Tb77.Col1059=@ID_TbPrs"
        End If
        ' The same employee-list filter as for headers, applied to the detail employee column.
        If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
            _StrWhere &= " AND Tb77.Col1059 in (" & _lst(0)
            For j = 1 To _lst.Count - 1
                _StrWhere &= "," & _lst(j)
            Next
            _StrWhere &= ")"
        End If
        ' Closes the derived table that the outer Select with max reads from.
        objClsDataBase._StrSql &= _StrWhere & " ) as tab "

        _StrWhere = " group by " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb77.", "").ToLower

        ' The ID column is taken out of the group by list so it can be aggregated; this Replace
        ' matches only when the ID is followed by a comma in that list.
        _StrWhere = _StrWhere.Replace("ID_TbInputDetailAllHokm".ToLower & ",", "")

        objClsDataBase._StrSql &= _StrWhere
        '------------------------Zakhire Dar Hafezeh--------------
        _Blnresult = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        '---------------------------------------------------------

        dt = New DataTable("fhfgh")
        objClsDataBase._StrSql = "Select * from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        '------------------------------------------
        Call objClsDataBase._ReadData(dt, ClsGlobal._TypeDataBase.FromTemp, "", False)
        '------------------------------------------
        _StrWhere = String.Empty
        ' Builds a read query listing each qualifying detail ID, aliased Col1060, with its new
        ' Score, aliased Col380. The new Score is Fi divided by that year's coefficient and
        ' converted to 11 decimals. For example, a Fi of 500 with a coefficient of 4 gives
        ' 125.00000000000.
        objClsDataBase._StrSql = " Select Tab.ID_TbInputDetailAllHokm as Col1060,"
        objClsDataBase._StrSql &= " convert(numeric(18,11), "

        objClsDataBase._StrSql &= " Tab.Fi/"
        objClsDataBase._StrSql &= " Tab_Zarib.Col_Zarib) as Col380 From ("
        ' The coefficient table is built inline: a year-0 row, then one row per year from 1398 up
        ' to the year part of _Date_Max (14030101 / 10000 floors to 1403). Items whose year has no
        ' row, or a coefficient of 0 (year 0), drop out of the inner join and keep their Score.
        _StrWhere = " Select 0 as Col_Year , 0 as Col_Zarib"

        ' When the year part of _Date_Max is below 1398 the loop runs zero times, only the year-0
        ' row exists, and no Score changes.
        For k = 1398 To Math.Floor(ClsGlobal._Date_Max / 10000)
            ' Each year's coefficient is ClsGlobal.Calc_Zarib applied, with 0 as its second
            ' argument, to the value
            ' _Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98 gives for that year;
            ' the rows form an inline lookup with no table behind it.
            _StrWhere &= " union Select " & k & " as Col_Year , " & _
                ClsGlobal.Calc_Zarib(ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(k), 0).ToString & " as Col_Zarib "
        Next

        objClsDataBase._StrSql &= _StrWhere & " ) as Tab_Zarib "

        objClsDataBase._StrSql &= " inner join  "

        objClsDataBase._StrSql &= "(Select ID_TbInputDetailAllHokm"
        ' Sal_TbInputDetailAllHokm is the year matched against Col_Year of the coefficient rows.
        objClsDataBase._StrSql &= ",Fi"
        objClsDataBase._StrSql &= ",Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " where "
        ' Only rows with a positive Fi, a Score below 1 and one of the two instalment payment
        ' codes are recalculated; all other detail rows keep their Score.
        objClsDataBase._StrSql &= "Fi>0"
        objClsDataBase._StrSql &= " and Score<1"
        objClsDataBase._StrSql &= " and (CodePardakht=" & ClsGlobal._Type_Value_Return._Ghest_Bedehi_For_Fe_Bedehi
        objClsDataBase._StrSql &= " or CodePardakht=" & ClsGlobal._Type_Value_Return._Ghest_Bedehi & ")"

        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " on "
        objClsDataBase._StrSql &= "Tab.Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " = " & "Tab_Zarib.Col_Year"
        objClsDataBase._StrSql &= " and Tab_Zarib.Col_Zarib<>0"

        ' dtTarikh receives one row per detail ID to update, read back through the aliases Col1060
        ' and Col380.
        dtTarikh = New DataTable("T")
        '------------------------Zakhire Dar Hafezeh--------------
        Call objClsDataBase._ReadData(dtTarikh, ClsGlobal._TypeDataBase.FromTemp, "", False)
        '------------------------Zakhire Dar Hafezeh--------------

        For Each Dr In dtTarikh.Rows

            ' Each row issues its own update, setting Score on the detail rows with that ID; both
            ' values are written into the SQL text directly.
            objClsDataBase._StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
            objClsDataBase._StrSql &= " Set Score"
            objClsDataBase._StrSql &= "=" & Dr("Col380")
            objClsDataBase._StrSql &= " where ID_TbInputDetailAllHokm=" & Dr("Col1060")

            '------------------------Zakhire Dar Hafezeh--------------
            _Blnresult = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
            '---------------------------------------------------------
        Next

        ' The returned query joins the two work tables on employee and Serial; Distinct drops
        ' repeated joined rows.
        _StrResult = " Select Distinct "

        ' Several header columns get aliases such as StartDate, HokmNo and MarriageStatus, which
        ' become the column names the caller reads.
        _StrResult &= "Tb37.DtEjra as StartDate ,"
        _StrResult &= "Tb37.Serial ,"
        _StrResult &= "Tb37.RotbehShoghli as RotbehShoghli ,"
        _StrResult &= "Tb37.PerfectTalent as ExpertPersonel ,"
        _StrResult &= "Tb37.Tabaghe as Tabageh ,"
        _StrResult &= "Tb37.ID_TbInputHeaderAllHokm ,"
        _StrResult &= "Tb37.ID_TbPrs ,"
        _StrResult &= "Tb37.RotbeHerfei ,"
        _StrResult &= "Tb37.Raste_TbInputHeaderAllHokm as RasteType ,"
        _StrResult &= "Tb37.TypeEstekhdam_TbInputHeaderAllHokm as EmployeeServiceType ,"
        _StrResult &= "Tb37.TypeIsar_TbInputHeaderAllHokm ,"
        _StrResult &= "Tb37.Course ,"
        _StrResult &= "Tb37.GradeRotbe ,"
        _StrResult &= "Tb37.ChildNo ,"
        _StrResult &= "Tb37.YearGov ,"
        _StrResult &= "Tb37.MonthGov ,"
        _StrResult &= "Tb37.DayGov ,"
        _StrResult &= "Tb37.YearErfaghi ,"
        _StrResult &= "Tb37.MonthErfaghi ,"
        _StrResult &= "Tb37.DayErfaghi ,"
        _StrResult &= "Tb37.Yearbaz ,"
        _StrResult &= "Tb37.Monthbaz ,"
        _StrResult &= "Tb37.Daybaz ,"
        _StrResult &= "Tb37.Rank ,"
        _StrResult &= "Tb37.EventCode ,"
        _StrResult &= "Tb37.DtTimeModified_TbInputHeaderAllHokm ,"
        _StrResult &= "Tb37.DtSodor as IssueDate ,"
        _StrResult &= "Tb37.NoSodor as HokmNo ,"
        _StrResult &= "Tb37.ReshteMadrak as EducationMajorDescription ,"
        _StrResult &= "Tb37.Madrak as EducationDocCode ,"
        _StrResult &= "Tb37.Post as SazPostDescription ,"
        _StrResult &= "Tb37.CodePost as SazPostCode ,"
        _StrResult &= "Tb37.ReshteShoghli as MainJobBranchCode ,"
        _StrResult &= "Tb37.StatusTaahol as MarriageStatus ,"
        _StrResult &= "Tb37.Type_TbInputHeaderAllHokm , "
        _StrResult &= "Tb37.BandZ_TbInputHeaderAllHokm , "
        _StrResult &= "Tb37.FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm , "

        ' Detail columns are unqualified because each of these names exists only in the Tb77 work
        ' table; Serial and ID_TbPrs exist in both tables and are therefore qualified.
        _StrResult &= "CodePardakht ,"
        _StrResult &= "Fi ,"
        _StrResult &= "Score ,"
        _StrResult &= "ID_TbInputDetailAllHokm ,"
        _StrResult &= "DtTimeModified ,"
        _StrResult &= "Sal_TbInputDetailAllHokm ,"
        _StrResult &= "Type_TbInputDetailAllHokm ,"

        ' Distinguishes the copies of a ruling that matched more than one selection kind.
        _StrResult &= "Selected_Hokm_For_Bedehi"

        _StrResult &= " From "
        _StrResult &= " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"
        ' The inner join keeps only selected rulings that have a detail row with the same employee
        ' and Serial.
        _StrResult &= " inner join "
        _StrResult &= " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Tb77 on "

        _StrResult &= "Tb37.ID_TbPrs="
        _StrResult &= "Tb77.ID_TbPrs"
        _StrResult &= " and Tb37.Serial="
        _StrResult &= "Tb77.Serial"

        ' The text is also left in _StrSql, so the caller can run it through the same
        ' objClsDataBase.
        objClsDataBase._StrSql = _StrResult

        Return objClsDataBase._StrSql

    End Function

End Class
