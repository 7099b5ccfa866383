' Builds a chain of temp tables for the person bound to @ID_TbPrs and returns, without running it,
' the text of a query that reads them back as rows of header data with detail items laid out in
' columns. Header rows go from Tb37 into Temp_First_..._Tb37, are copied under several _Calc tags
' into Temp_..._Tb37, and get period lengths and end dates in Parameter_Tb37. Detail rows go from
' Tb77 into Temp_..._Tb77 and from there into batches of wide tables. Every statement passes
' through objClsDataBase._StrSql, so the returned query needs these tables still present when the
' caller runs it.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Text.RegularExpressions

Partial Public Class ClsTbInputDetailAllHokmAccess

    Public Function _Create_Temp_View_Hokm_Local_Form580(ByVal _Nserial As String, _
                                                      ByRef objClsDataBase As ClsDataBase, _
                                                      ByVal _Var_DtEjra As String, _
                                                      ByVal _Var_DtEnd As String, _
                                                      Optional ByVal _lst As List(Of Long) = Nothing) As String

        ' Takes the Boolean that _ExecuteDatabase returns for each "Select 1 From ..." probe and
        ' is reused for every table checked; a True result leads to a Drop before the table is
        ' created again.
        Dim _FlgExistTable As Boolean = False

        Dim _strReturnSelect As String = String.Empty
        ' Copy of _Var_DtEnd used in the day count stored in Parameter_Tb37, standing in for the
        ' date of a successor row when a base row has none.
        Dim _Date_End As String
        ' These six figures are read once per call, not once per header. They are written as
        ' literal numbers into both branches of the returned query, so every returned row carries
        ' the same values.
        Dim _Last_Fi_Tadil As Integer
        Dim _Max_Score_Tadil As Double
        Dim _Year_Last_Fi_Tadil As Integer
        Dim _Last_Fi_TafavotBandYe98 As Integer
        Dim _Max_Score_TafavotBandYe98 As Double
        Dim _Year_Last_Fi_TafavotBandYe98 As Integer

        ' Both tables receive single-row reads, and each read gets a new DataTable so rows from an
        ' earlier read are not mixed in.
        Dim _Reader2_Last_Tadil As DataTable
        Dim _Reader2_Last_TafavotBandYe98 As DataTable


        ' Table names join _Nserial, the machine name with hyphens turned into underscores, and a
        ' suffix. For example, serial "12" on computer "PC-01" gives Temp_First_12_PC_01_Tb37. The
        ' replacement is needed because a hyphen is not allowed in an unquoted SQL identifier.
        objClsDataBase._StrSql = " Select 1 From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        _FlgExistTable = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _FlgExistTable Then
            objClsDataBase._StrSql = " Drop Table Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If
        ' Temp_..._Tb37 and Temp_..._Tb77 go through the same probe and drop. A rerun with the
        ' same _Nserial on the same machine therefore starts from empty tables and does not add to
        ' the previous run's rows.
        objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        _FlgExistTable = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _FlgExistTable Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If
        objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        _FlgExistTable = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _FlgExistTable Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If


        ' Staging copy of the chosen header rows. Its column names must cover the list that
        ' _Select_Header yields once any "Tb37." prefix is removed, because that list is the
        ' insert column list below.
        objClsDataBase._StrSql = " Create Table Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
        objClsDataBase._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "ID_TbPrs nvarchar(100) null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) null,"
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
        objClsDataBase._StrSql &= "Post nvarchar(1000) null,"
        objClsDataBase._StrSql &= "DtSodor nvarchar(10) null,"
        objClsDataBase._StrSql &= "NoSodor nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Madrak nvarchar(1000) null,"
        objClsDataBase._StrSql &= "ReshteMadrak nvarchar(1000) null,"
        objClsDataBase._StrSql &= "RotbehShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "PerfectTalent nvarchar(1000) null,"
        objClsDataBase._StrSql &= "RotbeHerfei nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Raste_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeIsar_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "GradeRotbe numeric(18,0) null,"
        objClsDataBase._StrSql &= "Course numeric(18,0) null,"
        objClsDataBase._StrSql &= "Rank nvarchar(1000) null,"
        objClsDataBase._StrSql &= "EventCode numeric(18,0) null,"
        objClsDataBase._StrSql &= "Tabaghe nvarchar(100) null,"
        objClsDataBase._StrSql &= "ReshteShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "StatusTaahol nvarchar(1000) null,"
        objClsDataBase._StrSql &= "CodePost nvarchar(1000) null,"
        objClsDataBase._StrSql &= "DtTimeModified_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "BandZ_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null)"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' The insert column list comes from _Select_Header and the select list from
        ' _Select_Source_By_Caption. INSERT pairs them by position, so both lists must describe
        ' the same columns in the same order.
        objClsDataBase._StrSql = " insert into Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
        objClsDataBase._StrSql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb37.", "").ToLower
        objClsDataBase._StrSql &= ")"
        objClsDataBase._StrSql &= " Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
        objClsDataBase._StrSql &= " From Tb37"
        ' The subquery groups Tb37 by person, Col378, type and Col1063 and keeps the largest
        ' Col606 as Serial. The join back on Serial, person and type then keeps the row holding
        ' that value. Because Col378 and Col1063 are grouping keys, one row survives per distinct
        ' combination of those keys, not one per person.
        objClsDataBase._StrSql &= " inner join "
        objClsDataBase._StrSql &= "( Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",Col2130 as Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",max(Col606) as Serial"
        objClsDataBase._StrSql &= " from Tb37"
        objClsDataBase._StrSql &= " Group by Col381"
        objClsDataBase._StrSql &= ",Col378"
        objClsDataBase._StrSql &= ",Col2130"
        objClsDataBase._StrSql &= ",Col1063"
        objClsDataBase._StrSql &= " Having "
        ' @ID_TbPrs is used here without checking _lstParameterName, as are several later
        ' statements, so these statements need that parameter bound on objClsDataBase.
        objClsDataBase._StrSql &= "Col381=@ID_TbPrs"
        ' Header rows of type 2 are dropped at this first copy. Temp_..._Tb37 and the later steps
        ' built from it therefore hold no type-2 headers, and the same test recurs in many later
        ' statements.
        objClsDataBase._StrSql &= " and Col2130<>" & 2
        ' Headers whose event code is one of these MatchHokm values are never copied, so no later
        ' step or returned row can see them.
        objClsDataBase._StrSql &= " AND Col1063<>" & ClsGlobal.MatchHokm.SazHokm_HokmNiroyKarmand
        objClsDataBase._StrSql &= " AND Col1063<>" & ClsGlobal.MatchHokm.Edam_In_Halat_TaEmin_Shoghl
        objClsDataBase._StrSql &= " AND Col1063<>" & ClsGlobal.MatchHokm.Estelam_SgdShoghl
        objClsDataBase._StrSql &= " AND Col1063<>" & ClsGlobal.MatchHokm.Estelam_SgdShoghl_Hoghogh
        objClsDataBase._StrSql &= " AND Col1063<>" & ClsGlobal.MatchHokm.Sanavat_Motamam
        objClsDataBase._StrSql &= ") as tab on "
        objClsDataBase._StrSql &= "tab.Serial"
        objClsDataBase._StrSql &= "=Tb37.Col606"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "tab.ID_TbPrs"
        objClsDataBase._StrSql &= "=Tb37.Col381"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "tab.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= "=Tb37.Col2130"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Col381=@ID_TbPrs"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)


        ' Second header table with the same columns plus EndDate, Per, _Calc and six
        ' Tadil/TafavotBandYe98 columns. The union insert below fills only the header list and
        ' EndDate, Per and _Calc, which leaves the last six columns null.
        objClsDataBase._StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
        objClsDataBase._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "ID_TbPrs nvarchar(100) null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) null,"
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
        objClsDataBase._StrSql &= "EndDate nvarchar(100) null,"
        objClsDataBase._StrSql &= "Per numeric(18,0) null,"
        objClsDataBase._StrSql &= "_Calc numeric(18,0) null,"
        objClsDataBase._StrSql &= "Post nvarchar(1000) null,"
        objClsDataBase._StrSql &= "DtSodor nvarchar(10) null,"
        objClsDataBase._StrSql &= "NoSodor nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Madrak nvarchar(1000) null,"
        objClsDataBase._StrSql &= "ReshteMadrak nvarchar(1000) null,"
        objClsDataBase._StrSql &= "RotbehShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "PerfectTalent nvarchar(1000) null,"
        objClsDataBase._StrSql &= "RotbeHerfei nvarchar(1000) null,"
        objClsDataBase._StrSql &= "Raste_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "TypeIsar_TbInputHeaderAllHokm nvarchar(1000) null,"
        objClsDataBase._StrSql &= "GradeRotbe numeric(18,0) null,"
        objClsDataBase._StrSql &= "Course numeric(18,0) null,"
        objClsDataBase._StrSql &= "Rank nvarchar(1000) null,"
        objClsDataBase._StrSql &= "EventCode numeric(18,0) null,"
        objClsDataBase._StrSql &= "Tabaghe nvarchar(100) null,"
        objClsDataBase._StrSql &= "ReshteShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "StatusTaahol nvarchar(1000) null,"
        objClsDataBase._StrSql &= "CodePost nvarchar(1000) null,"
        objClsDataBase._StrSql &= "DtTimeModified_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "BandZ_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "Last_Fi_Tadil numeric(18,0) null,"
        objClsDataBase._StrSql &= "Max_Score_Tadil numeric(18,11) null,"
        objClsDataBase._StrSql &= "Year_Last_Fi_Tadil numeric(18,0) null,"
        objClsDataBase._StrSql &= "Last_Fi_TafavotBandYe98 numeric(18,0) null,"
        objClsDataBase._StrSql &= "Max_Score_TafavotBandYe98 numeric(18,0) null,"
        objClsDataBase._StrSql &= "Year_Last_Fi_TafavotBandYe98 numeric(18,0) null)"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)


        Dim result As New DataTable("fhfgh")
        ' Working copy of the detail rows. Its Score column is rewritten below, and every later
        ' detail lookup reads this copy, not Tb77.
        objClsDataBase._StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77("
        objClsDataBase._StrSql &= "ID_TbInputDetailAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbPrs numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Code numeric(18,0) Null,"
        objClsDataBase._StrSql &= "CodePardakht numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Score numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Sal_TbInputDetailAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DtTimeModified numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Type_TbInputDetailAllHokm numeric(18,0) Null)"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        objClsDataBase._StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77("
        objClsDataBase._StrSql &= ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb77.", "").ToLower
        objClsDataBase._StrSql &= ")"
        ' DISTINCT removes detail rows that come out identical across all selected columns, so
        ' duplicates do not inflate the sums taken later.
        objClsDataBase._StrSql &= " Select Distinct " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
        objClsDataBase._StrSql &= " From Tb77"
        Dim _strWhere As String = " where "
        _strWhere &= "Tb77.Col2129<>" & 2
        ' Unlike the header copy, the person filter on details is added only when @ID_TbPrs
        ' appears in _lstParameterName. Without it, this copy takes every non-type-2 detail row,
        ' unless _lst narrows it.
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _strWhere &= " AND Tb77.Col1059=@ID_TbPrs"
        End If
        ' A non-empty _lst adds an IN list. For example, {5, 9} appends " AND Tb77.Col1059 in
        ' (5,9)". A Nothing or empty list adds no filter.
        If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
            ' _strWhere already starts with " where " at this point, so the IIf picks " AND ".
            _strWhere &= IIf(_strWhere = String.Empty, "", " AND ") & "Tb77" & "." & "Col1059" & " in (" & _lst(0)
            For i As Integer = 1 To _lst.Count - 1
                _strWhere &= "," & _lst(i)
            Next
            _strWhere &= ")"
        End If
        objClsDataBase._StrSql &= _strWhere
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        _strWhere = String.Empty
        ' Rescales Score for qualifying detail rows as Fi divided by the coefficient of the row's
        ' Sal year, kept to 11 decimals. For example, Fi 1,200,000 in year 1399 with coefficient
        ' 400,000 gives Score 3.00000000000. ID and result are aliased Col1060 and Col380 for the
        ' update loop.
        objClsDataBase._StrSql = " Select Tab.ID_TbInputDetailAllHokm as Col1060,"
        objClsDataBase._StrSql &= " convert(numeric(18,11), "
        objClsDataBase._StrSql &= " Tab.Fi/"
        objClsDataBase._StrSql &= " Tab_Zarib.Col_Zarib) as Col380 From ("
        _strWhere = " Select 0 as Col_Year , 0 as Col_Zarib"
        ' One coefficient row per year from 1398 to the year part of _Date_Max (e.g. 14030512 →
        ' 1403). Items from earlier years, or of year 0, find no row through the inner join and keep their Score.
        ' If the upper year is below 1398, only the starting row exists.
        For i As Integer = 1398 To CInt(Math.Floor(ClsGlobal._Date_Max / 10000))
            _strWhere &= " union Select " & i & " as Col_Year , " & ClsGlobal.Calc_Zarib(ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(i), 0).ToString & " as Col_Zarib "
        Next
        objClsDataBase._StrSql &= _strWhere & " ) as Tab_Zarib "
        objClsDataBase._StrSql &= " inner join  "
        objClsDataBase._StrSql &= "(Select ID_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= ",Fi"
        objClsDataBase._StrSql &= ",Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " where "
        ' Only positive amounts whose Score is below 1, coded MaxHaghShoghl_Year or HaghShoghl,
        ' are recalculated. Every other detail row keeps the Score it was copied with.
        objClsDataBase._StrSql &= "Fi>0"
        objClsDataBase._StrSql &= " and Score<1"
        objClsDataBase._StrSql &= " and (CodePardakht=" & ClsGlobal.CodePardakht.MaxHaghShoghl_Year
        objClsDataBase._StrSql &= " or CodePardakht=" & ClsGlobal.CodePardakht.HaghShoghl & ")"
        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " on "
        objClsDataBase._StrSql &= "Tab.Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " = Tab_Zarib.Col_Year"
        ' Requiring a nonzero coefficient keeps the Fi division from dividing by zero. It also
        ' removes the seed row of year 0 and any year whose Calc_Zarib result is 0.
        objClsDataBase._StrSql &= " and Tab_Zarib.Col_Zarib<>0"
        objClsDataBase._ReadData(result, ClsGlobal._TypeDataBase.FromTemp, "", False)
        ' One UPDATE is sent per computed row. The new Score is concatenated into the statement as
        ' text, and the row is located by ID_TbInputDetailAllHokm.
        For Each _Row As DataRow In result.Rows
            objClsDataBase._StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
            objClsDataBase._StrSql &= " Set Score"
            objClsDataBase._StrSql &= "=" & _Row("Col380")
            objClsDataBase._StrSql &= " where ID_TbInputDetailAllHokm=" & _Row("Col1060")
            objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        Next

        _strWhere = String.Empty
        ' Select list used for every union branch below, taken from the _insert_Value list with
        ' any "Tb37." prefix removed so it names Temp_First columns directly.
        Dim _strFields As String = ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._insert_Value).Replace("Tb37.", "")
        ' Each optional parameter found in _lstParameterName adds an equality on the column of the
        ' same name, and the equalities are joined with " and ". For example, @ID_TbPrs and @Code
        ' give "ID_TbPrs=@ID_TbPrs and Code=@Code", and no such parameters leave _strWhere empty.
        If objClsDataBase._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") Then
            _strWhere &= IIf(_strWhere <> String.Empty, " and ", "").ToLower & "ID_TbInputHeaderAllHokm" & "=@" & "ID_TbInputHeaderAllHokm"
            objClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
        End If
        If objClsDataBase._lstParameterName.Contains("@Serial") Then
            _strWhere &= IIf(_strWhere <> String.Empty, " and ", "").ToLower & "Serial" & "=@" & "Serial"
            objClsDataBase._lstParameterName.Add("@Serial")
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _strWhere &= IIf(_strWhere <> String.Empty, " and ", "").ToLower & "ID_TbPrs" & "=@" & "ID_TbPrs"
        End If
        If objClsDataBase._lstParameterName.Contains("@Code") Then
            _strWhere &= IIf(_strWhere <> String.Empty, " and ", "").ToLower & "Code" & "=@" & "Code"
        End If

        ' A single INSERT fills Temp_..._Tb37 from seven UNIONed selects over Temp_First. Each
        ' branch tags its rows through _Calc: the base tag, 971, 972, 973, 981, 992, and 880 plus
        ' the header type. A header chosen by several branches is stored once per tag.
        objClsDataBase._StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
        objClsDataBase._StrSql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb37.", "").ToLower
        objClsDataBase._StrSql &= ",EndDate"
        objClsDataBase._StrSql &= ",Per"
        objClsDataBase._StrSql &= ",_Calc)"
        ' The base tag is the text "1" followed by _CurrentMantaghe, so a value of 7 yields _Calc
        ' 17. EndDate and Per are written as 0 here and are computed afterwards in Parameter_Tb37.
        objClsDataBase._StrSql &= " Select " & _strFields & ",0 as EndDate, 0 as Per , 1" & ClsGlobal._CurrentMantaghe & " as _Calc From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        If _strWhere <> String.Empty Then
            objClsDataBase._StrSql &= " Where " & _strWhere
        End If
        ' Opens the WHERE clause when _strWhere added none, and otherwise continues it with " and
        ' ". Every branch below repeats this step.
        objClsDataBase._StrSql &= IIf(_strWhere <> String.Empty, " and ", " Where ")
        objClsDataBase._StrSql &= "EventCode<>" & 1
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
        End If
        ' Among headers sharing a person and DtEjra, only the highest Serial is kept. For example,
        ' serials 40 and 42 both dated 13990101 leave only 42. The same test appears in every
        ' branch.
        objClsDataBase._StrSql &= " AND Serial in ("
        objClsDataBase._StrSql &= " Select Serial From "
        objClsDataBase._StrSql &= " (Select ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",max(Serial) as Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(Select "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra as DtEjra"
        ' A null Serial is counted as 0 in these subqueries, so such a header can only match a
        ' stored Serial of 0.
        objClsDataBase._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " )as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " )as tab )"
        objClsDataBase._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND EventCode<>" & ClsGlobal.MatchHokm.SazHokm_HokmNiroyKarmand
        objClsDataBase._StrSql &= " AND EventCode<>" & ClsGlobal.MatchHokm.Edam_In_Halat_TaEmin_Shoghl
        objClsDataBase._StrSql &= " AND EventCode<>" & ClsGlobal.MatchHokm.Estelam_SgdShoghl
        objClsDataBase._StrSql &= " AND EventCode<>" & ClsGlobal.MatchHokm.Estelam_SgdShoghl_Hoghogh
        objClsDataBase._StrSql &= " AND EventCode<>" & ClsGlobal.MatchHokm.Sanavat_Motamam
        ' Lower bound, exclusive, applied only to this base branch. The 97x, 98x, 99x and 88x
        ' branches below carry no DtEjra bound.
        If _Var_DtEjra <> 0 Then
            objClsDataBase._StrSql &= " and (("
            objClsDataBase._StrSql &= "DtEjra"
            ' Six-digit DtEjra values are compared with the last six characters of the bound,
            ' longer ones with the whole bound. Example: bound "13990101" gives 990101 for short
            ' dates.
            objClsDataBase._StrSql &= " > " & IIf(_Var_DtEjra.Length > 6, _Var_DtEjra.Substring(_Var_DtEjra.Length - 6), _Var_DtEjra)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),DtEjra))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= "DtEjra"
            objClsDataBase._StrSql &= " > " & _Var_DtEjra
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),DtEjra))>6))"
        End If

        ' Inclusive upper bound with the same six-digit and eight-digit split as the lower bound.
        ' For example, "13991230" is compared as 991230 against six-digit dates and as 13991230
        ' against longer ones.
        If _Var_DtEnd <> 0 Then
            objClsDataBase._StrSql &= " and (("
            objClsDataBase._StrSql &= "DtEjra"
            objClsDataBase._StrSql &= " <= " & IIf(_Var_DtEnd.Length > 6, _Var_DtEnd.Substring(_Var_DtEnd.Length - 6), _Var_DtEnd)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),DtEjra))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= " Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra"
            objClsDataBase._StrSql &= " <= " & _Var_DtEnd
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),DtEjra))>6))"
        End If
        objClsDataBase._StrSql &= " union "
        ' Branch 971 sets EndDate to the header's own DtEjra. It passes only the header that is
        ' both the latest Serial for its date and the earliest Serial among the person's
        ' 1397-dated headers with detail amounts.
        objClsDataBase._StrSql &= "Select " & _strFields & ",DtEjra as EndDate, 0 as Per , 971 as _Calc From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        If _strWhere <> String.Empty Then
            objClsDataBase._StrSql &= " Where " & _strWhere
        End If
        objClsDataBase._StrSql &= IIf(_strWhere <> String.Empty, " and ", " Where ")
        objClsDataBase._StrSql &= "EventCode<>" & 1
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " AND Serial in ("
        objClsDataBase._StrSql &= " Select Serial From "
        objClsDataBase._StrSql &= " (Select ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",max(Serial) as Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(Select "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra as DtEjra"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 As Tab "
        objClsDataBase._StrSql &= " where tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " )as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " )as tab )"
        objClsDataBase._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Serial in "
        ' Taking MIN per person and date, then MIN again per person, yields the single lowest
        ' Serial in the window. A header must pass this test and the latest-per-date test above,
        ' so when that Serial is not the latest for its date the branch adds no row.
        objClsDataBase._StrSql &= "(Select  MIN(Serial) as Serial"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select MIN(Serial) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= ",Tab.ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        ' The window is written twice, once for six-digit dates such as 970315 and once for
        ' eight-digit dates such as 13970315, so both stored forms are matched.
        objClsDataBase._StrSql &= " and ((Tab.DtEjra<980101 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=970101)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Tab.DtEjra<13980101 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=13970101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial in "
        ' A header counts only if Temp_..._Tb77 holds a detail row for it with the same person, a
        ' type other than 2 and a non-null Fi.
        objClsDataBase._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Temp  where "
        objClsDataBase._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND Temp.Fi is not null )"
        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " ) as tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= " ) "
        objClsDataBase._StrSql &= " union "
        ' Branch 972 takes the highest Serial among the person's headers dated exactly 970102 or
        ' 13970102 that have detail amounts.
        objClsDataBase._StrSql &= "Select " & _strFields & ",DtEjra as EndDate, 0 as Per , 972 as _Calc From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        If _strWhere <> String.Empty Then
            objClsDataBase._StrSql &= " Where " & _strWhere
        End If
        objClsDataBase._StrSql &= IIf(_strWhere <> String.Empty, " and ", " Where ")
        objClsDataBase._StrSql &= "EventCode<>" & 1
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " AND Serial in ("
        objClsDataBase._StrSql &= " Select Serial From "
        objClsDataBase._StrSql &= " (Select ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",max(Serial) as Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(Select "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra as DtEjra"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " )as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " )as tab )"
        objClsDataBase._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND "
        objClsDataBase._StrSql &= "Serial in "
        objClsDataBase._StrSql &= "(Select  max(Serial) as Serial"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select max(Serial) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= ",Tab.ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and (Tab.DtEjra=970102"
        objClsDataBase._StrSql &= " or Tab.DtEjra=13970102)"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial in "
        objClsDataBase._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Temp  where "
        objClsDataBase._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND Temp.Fi is not null )"
        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " ) as tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= " ) "
        objClsDataBase._StrSql &= " union "
        ' Branch 973 takes the highest Serial among the 1397-dated headers with detail amounts,
        ' the counterpart of the earliest one chosen by 971.
        objClsDataBase._StrSql &= "Select " & _strFields & ",DtEjra as EndDate, 0 as Per , 973 as _Calc From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        If _strWhere <> String.Empty Then
            objClsDataBase._StrSql &= " Where " & _strWhere
        End If
        objClsDataBase._StrSql &= IIf(_strWhere <> String.Empty, " and ", " Where ")
        objClsDataBase._StrSql &= "EventCode<>" & 1
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " AND Serial in ("
        objClsDataBase._StrSql &= " Select Serial From "
        objClsDataBase._StrSql &= " (Select ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",max(Serial) as Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(Select "
        objClsDataBase._StrSql &= "TAB.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra as DtEjra"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " )as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " )as tab )"
        objClsDataBase._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Serial in "
        objClsDataBase._StrSql &= "(Select  max(Serial) as Serial"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select max(Serial) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= ",Tab.ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and ((Tab.DtEjra<980101 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=970101)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Tab.DtEjra<13980101 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=13970101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial in "
        objClsDataBase._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Temp  where "
        objClsDataBase._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND Temp.Fi is not null )"
        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " ) as tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= " ) "
        objClsDataBase._StrSql &= " union "
        ' Branch 981 takes the lowest Serial among headers dated in 1398 (980101 to before 990101,
        ' or the eight-digit form) that have detail amounts.
        objClsDataBase._StrSql &= "Select " & _strFields & ",DtEjra as EndDate, 0 as Per , 981 as _Calc From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        If _strWhere <> String.Empty Then
            objClsDataBase._StrSql &= " Where " & _strWhere
        End If
        objClsDataBase._StrSql &= IIf(_strWhere <> String.Empty, " and ", " Where ")
        objClsDataBase._StrSql &= "EventCode<>" & 1
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " AND Serial in ("
        objClsDataBase._StrSql &= " Select Serial From "
        objClsDataBase._StrSql &= " (Select ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",max(Serial) as Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(Select "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra as DtEjra"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " )as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " )as tab )"
        objClsDataBase._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Serial in "
        objClsDataBase._StrSql &= "(Select  MIN(Serial) as Serial"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select MIN(Serial) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= ",Tab.ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and ((Tab.DtEjra<990101 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=980101)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Tab.DtEjra<13990101 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=13980101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial in "
        objClsDataBase._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Temp  where "
        objClsDataBase._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND Temp.Fi is not null )"
        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " ) as tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= " ) "
        objClsDataBase._StrSql &= " union "
        ' Branch 992 takes the highest Serial dated in 1399. Its latest-per-date subquery also
        ' requires detail amounts on the header.
        objClsDataBase._StrSql &= "Select " & _strFields & ",DtEjra as EndDate, 0 as Per , 992 as _Calc From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        If _strWhere <> String.Empty Then
            objClsDataBase._StrSql &= " Where " & _strWhere
        End If
        objClsDataBase._StrSql &= IIf(_strWhere <> String.Empty, " and ", " Where ")
        objClsDataBase._StrSql &= "EventCode<>" & 1
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " AND Serial in ("
        objClsDataBase._StrSql &= " Select Serial From "
        objClsDataBase._StrSql &= " (Select ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",max(Serial) as Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(Select "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra as DtEjra"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        ' Here the latest-per-date choice considers only serials that have non-null detail Fi, so
        ' a newer header without details does not hide an older one with details.
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial in "
        objClsDataBase._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Temp  where "
        objClsDataBase._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND Temp.Fi is not null )"
        objClsDataBase._StrSql &= " )as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " )as tab )"
        objClsDataBase._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Serial in "
        objClsDataBase._StrSql &= "(Select  max(Serial) as Serial"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select max(Serial) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= ",Tab.ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and "

        ' Only the eight-digit form is tested in this branch, so a six-digit date such as 990315
        ' does not fall in the 1399 window.
        objClsDataBase._StrSql &= "Tab.DtEjra<14000101 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=13990101 "

        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial in "
        objClsDataBase._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Temp  where "
        objClsDataBase._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND Temp.Fi is not null )"
        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " ) as tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= " ) "
        objClsDataBase._StrSql &= " union "
        ' The tag is 880 plus the header type. For example, type 1 gives _Calc 881, so different
        ' header types of the same person stay apart.
        objClsDataBase._StrSql &= "Select " & _strFields & ",DtEjra as EndDate, 0 as Per , 880+Type_TbInputHeaderAllHokm as _Calc From Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        If _strWhere <> String.Empty Then
            objClsDataBase._StrSql &= " Where " & _strWhere
        End If
        objClsDataBase._StrSql &= IIf(_strWhere <> String.Empty, " and ", " Where ")
        objClsDataBase._StrSql &= "EventCode<>" & 1
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " AND Serial in ("
        objClsDataBase._StrSql &= " Select Serial From "
        objClsDataBase._StrSql &= " (Select ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",max(Serial) as Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(Select "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra as DtEjra"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " )as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " )as tab )"
        objClsDataBase._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & 2
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Serial in "
        objClsDataBase._StrSql &= "(Select  max(Serial) as Serial"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select max(Serial) as Serial"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
        objClsDataBase._StrSql &= ",Tab.ID_TbPrs"
        objClsDataBase._StrSql &= ",Tab.DtEjra"
        objClsDataBase._StrSql &= " from Temp_First_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        objClsDataBase._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & 2
        ' Window from 880101 (or 13880101) up to but not including 901201 (or 13901201), choosing
        ' the highest Serial with detail amounts.
        objClsDataBase._StrSql &= " and ((Tab.DtEjra<901201 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=880101)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Tab.DtEjra<13901201 "
        objClsDataBase._StrSql &= " and Tab.DtEjra>=13880101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial in "
        objClsDataBase._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Temp  where "
        objClsDataBase._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & 2
        objClsDataBase._StrSql &= " AND Temp.Fi is not null )"
        objClsDataBase._StrSql &= " ) as Tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= ",DtEjra"
        ' Grouping also by Serial makes each inner MAX a single serial, and the outer MAX then
        ' picks the highest of them.
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= " ) as tab "
        objClsDataBase._StrSql &= " Group by ID_TbPrs"
        objClsDataBase._StrSql &= " ) "

        ' UNION removes rows that are identical in every column. Rows from different branches
        ' differ in _Calc, so one header can be stored under several tags.
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' Parameter_Tb37 has a fixed name with no serial or machine suffix, so each call drops and
        ' rebuilds the same table.
        objClsDataBase._StrSql = " Select 1 From Parameter_Tb37"
        _FlgExistTable = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _FlgExistTable Then
            objClsDataBase._StrSql = " Drop Table Parameter_Tb37"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If
        objClsDataBase._StrSql = " Create Table Parameter_Tb37("
        objClsDataBase._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "ID_TbPrs nvarchar(100) null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) null,"
        objClsDataBase._StrSql &= "DtEjra nvarchar(100) null,"
        objClsDataBase._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null,"
        objClsDataBase._StrSql &= "EndDate nvarchar(100) null,"
        objClsDataBase._StrSql &= "Per numeric(18,0) null,"
        objClsDataBase._StrSql &= "_Calc numeric(18,0) null)"
        objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' Adds one row per Temp_..._Tb37 row, keyed by person, Serial, type and _Calc, which the
        ' final query joins on. Only base-tagged rows get a computed Per and EndDate. Rows of the
        ' other tags find no match in the left join and keep Per 0 and their own DtEjra as
        ' EndDate.
        objClsDataBase._StrSql = "insert into Parameter_Tb37("
        objClsDataBase._StrSql &= "ID_TbInputHeaderAllHokm,"
        objClsDataBase._StrSql &= "ID_TbPrs,"
        objClsDataBase._StrSql &= "Serial,"
        objClsDataBase._StrSql &= "DtEjra,"
        objClsDataBase._StrSql &= "Type_TbInputHeaderAllHokm,"
        objClsDataBase._StrSql &= "Per,"
        objClsDataBase._StrSql &= "_Calc,"
        objClsDataBase._StrSql &= "EndDate)"
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "Tb37.ID_TbInputHeaderAllHokm,"
        objClsDataBase._StrSql &= "Tb37.ID_TbPrs,"
        objClsDataBase._StrSql &= "Tb37.Serial,"
        objClsDataBase._StrSql &= "Tb37.DtEjra,"
        objClsDataBase._StrSql &= "Tb37.Type_TbInputHeaderAllHokm,"
        objClsDataBase._StrSql &= "coalesce(tab.Per,0) as Per,"
        objClsDataBase._StrSql &= "Tb37._Calc,"
        objClsDataBase._StrSql &= "coalesce(tab.EndDate,Tb37.DtEjra) as EndDate"
        objClsDataBase._StrSql &= " From  Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"
        objClsDataBase._StrSql &= " Left outer join "
        objClsDataBase._StrSql &= "(select tab.ID_TbPrs as Tab_ID_TbPrs"
        objClsDataBase._StrSql &= ",tab.Serial as Tab_Serial"
        objClsDataBase._StrSql &= ",tab._Calc as Tab__Calc"
        objClsDataBase._StrSql &= ",tab.DtEjra"
        ' EndDate is the successor row's unadjusted DtEjra. When there is no successor it is the
        ' _Var_DtEnd text, so the last base period ends at the call's upper bound.
        objClsDataBase._StrSql &= ",coalesce(Tb37.DtEjra,'" & _Var_DtEnd & "') as EndDate"
        ' Values shorter than eight characters, such as "0", are kept as they are. Day
        ' 31 in months 1–6 becomes day 30 for the day count, e.g. "13990631" → "13990630", while
        ' "13990731" stays.
        _Date_End = If(_Var_DtEnd.Length > 7 AndAlso _Var_DtEnd.Substring(4, 2) < 7 AndAlso _Var_DtEnd.Substring(6, 2) = 31, _Var_DtEnd.Substring(0, 7) & "0", _Var_DtEnd)
        ' Per counts days between this row's adjusted date and the successor's adjusted date (or
        ' _Date_End) on a 360-day year of 30-day months. For example, 13990101 followed by
        ' 13990701 gives (7−1)×30 = 180. A last row dated 13990315 with end 13991229 gives
        ' (12−3)×30 + (29−15) = 284.
        objClsDataBase._StrSql &= ",SUBSTRING(CONVERT(NVARCHAR(10),coalesce(Tb37.DtEjra_Calc,'" & _Date_End & "')) ,1,4) * 360 "
        objClsDataBase._StrSql &= "-SUBSTRING(CONVERT(NVARCHAR(10),coalesce(tab.DtEjra_Calc,tab.DtEjra)) ,1,4) *360  "
        objClsDataBase._StrSql &= "+SUBSTRING(CONVERT(NVARCHAR(10),coalesce(Tb37.DtEjra_Calc,'" & _Date_End & "')) ,5,2) * 30 "
        objClsDataBase._StrSql &= "-SUBSTRING(CONVERT(NVARCHAR(10),coalesce(tab.DtEjra_Calc,tab.DtEjra)),5,2) *30 "
        objClsDataBase._StrSql &= "+SUBSTRING(CONVERT(NVARCHAR(10),coalesce(Tb37.DtEjra_Calc,'" & _Date_End & "')) ,7,2) "
        objClsDataBase._StrSql &= "-SUBSTRING(CONVERT(NVARCHAR(10),coalesce(tab.DtEjra_Calc,tab.DtEjra)),7,2)  as  Per"

        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "(select ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= ",DtEjra_Calc"
        ' Serial_Next is the smallest Serial above this row's among the person's base-tagged rows.
        ' It is found by pairing each row with every later one and taking MIN, and a row without a
        ' later base row gets null.
        objClsDataBase._StrSql &= ",min(Serial_Next) as Serial_Next from("
        objClsDataBase._StrSql &= " select Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),Tb37.Serial)Serial"
        objClsDataBase._StrSql &= ",Tb37.DtEjra"
        objClsDataBase._StrSql &= ",Tb37._Calc"
        objClsDataBase._StrSql &= ",Tb37.DtEjra_Calc"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),tab.Serial) as Serial_Next"
        objClsDataBase._StrSql &= " from "
        objClsDataBase._StrSql &= " (select ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",DtEjra"
        ' For months 1 to 6, day 31 is moved back one day (13990231 becomes 13990230), so no day
        ' exceeds 30 in the arithmetic. Other dates, including 13990731, keep DtEjra, and the
        ' two-part union lists each row once.
        objClsDataBase._StrSql &= ",convert(numeric(18,0),DtEjra)-1 as DtEjra_Calc"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31 "
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " select ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",DtEjra as DtEjra_Calc"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31) "
        objClsDataBase._StrSql &= " ) as Tb37"
        objClsDataBase._StrSql &= " left outer join  "
        ' This second copy only supplies the candidate later Serials for the pairing below.
        objClsDataBase._StrSql &= " (select ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",convert(numeric(18,0),DtEjra)-1 as DtEjra_Calc"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31 "
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " select ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",DtEjra-1 as DtEjra_Calc"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31) "
        objClsDataBase._StrSql &= ") as tab on "
        objClsDataBase._StrSql &= "Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= "=TAB.ID_TbPrs"
        ' The strict less-than pairs a row only with later serials, and both sides must carry the
        ' base tag, so rows of other tags never serve as successors.
        objClsDataBase._StrSql &= " And Convert(numeric(18, 0), Tb37.Serial) < "
        objClsDataBase._StrSql &= " Convert(numeric(18, 0), TAB.Serial) "
        objClsDataBase._StrSql &= " And TAB._Calc = 1" & ClsGlobal._CurrentMantaghe
        objClsDataBase._StrSql &= " And Tb37._Calc = 1" & ClsGlobal._CurrentMantaghe
        objClsDataBase._StrSql &= ")as tab group by ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",DtEjra_Calc) as tab left outer join "
        ' Third copy of Temp_..._Tb37, looked up through Serial_Next to fetch the successor's
        ' DtEjra and its day-adjusted DtEjra_Calc.
        objClsDataBase._StrSql &= " (select ID_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",DtEjra-1 as DtEjra_Calc"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31 "
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " select ID_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",DtEjra as DtEjra_Calc"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31) "
        ' A null Serial_Next matches nothing here, so the day count falls back to _Date_End and
        ' EndDate falls back to _Var_DtEnd.
        objClsDataBase._StrSql &= ") as Tb37 on "
        objClsDataBase._StrSql &= "Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= "=TAB.ID_TbPrs"
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "Tb37._Calc"
        objClsDataBase._StrSql &= "=TAB._Calc"
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "Tb37.Serial"
        objClsDataBase._StrSql &= "=TAB.Serial_Next"
        objClsDataBase._StrSql &= ")as tab "
        objClsDataBase._StrSql &= " on "
        ' These unqualified names resolve to Temp_..._Tb37 (aliased Tb37) because the subquery
        ' exposes its keys only as Tab_ID_TbPrs, Tab_Serial and Tab__Calc.
        objClsDataBase._StrSql &= "ID_TbPrs=Tab_ID_TbPrs"
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "Serial=Tab_Serial"
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "_Calc=Tab__Calc"
        objClsDataBase._StrSql &= " And "
        objClsDataBase._StrSql &= "_Calc=1" & ClsGlobal._CurrentMantaghe

        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        result = New DataTable("fhfgh")
        objClsDataBase._StrSql = "Select * from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._ReadData(result, ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' _None_Hoghogh also has a fixed name and is rebuilt on each call. It lists each person,
        ' Serial and type owning a detail row with a nonzero CodePardakht, and the final query's
        ' second branch excludes those serials.
        objClsDataBase._StrSql = " Select 1 From _None_Hoghogh"
        _FlgExistTable = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _FlgExistTable Then
            objClsDataBase._StrSql = " Drop Table _None_Hoghogh"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If
        objClsDataBase._StrSql = " Create Table _None_Hoghogh("
        objClsDataBase._StrSql &= "ID_TbPrs numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Type_TbInputDetailAllHokm numeric(18,0) Null)"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' Grouping also by CodePardakht gives one row per distinct code, so a Serial can be listed
        ' several times. The NOT IN test that reads this table is not affected by repeats.
        objClsDataBase._StrSql = " insert into _None_Hoghogh("
        objClsDataBase._StrSql &= "ID_TbPrs,"
        objClsDataBase._StrSql &= "Serial,"
        objClsDataBase._StrSql &= "Type_TbInputDetailAllHokm)"
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= " ,Serial"
        objClsDataBase._StrSql &= " ,Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= " ,Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " ,CodePardakht"
        objClsDataBase._StrSql &= " having "
        objClsDataBase._StrSql &= "coalesce(CodePardakht,0)<>0"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' _Max_SerialTadil is the highest Serial among detail rows coded MaxHaghShoghl_Year or
        ' HaghShoghl with a nonzero Fi. Both the Tadil and the TafavotBandYe98 reads below take
        ' their Fi from this one serial.
        _Reader2_Last_Tadil = New DataTable("Tb_Last_Tadil")
        objClsDataBase._StrSql = "Select max(Serial) From "
        objClsDataBase._StrSql &= "(Select max(Serial)  as Serial From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & " as Tab "
        objClsDataBase._StrSql &= " group by CodePardakht"
        objClsDataBase._StrSql &= " , ID_TbPrs"
        objClsDataBase._StrSql &= " , Fi"
        objClsDataBase._StrSql &= " having (coalesce(CodePardakht ,0)= " & ClsGlobal.CodePardakht.MaxHaghShoghl_Year
        objClsDataBase._StrSql &= " or coalesce(CodePardakht ,0)= " & ClsGlobal.CodePardakht.HaghShoghl & ")"
        objClsDataBase._StrSql &= " and coalesce(Fi ,0)<> 0 "
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " and ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= ") as tab "
        objClsDataBase._ReadData(_Reader2_Last_Tadil, ClsGlobal._TypeDataBase.FromTemp, "", False)
        Dim _Max_SerialTadil As Long = 0
        ' An aggregate without GROUP BY returns one row even when nothing matches, and a null
        ' maximum becomes 0. With 0, the "Serial=0" tests below match only detail rows whose
        ' Serial is 0.
        If _Reader2_Last_Tadil.Rows.Count <> 0 Then
            _Max_SerialTadil = IIf(IsDBNull(_Reader2_Last_Tadil(0)(0)) = True, 0, _Reader2_Last_Tadil(0)(0))
        End If
        ' Last_Fi_Tadil is the largest MaxHaghShoghl_Year Fi on serial _Max_SerialTadil, one
        ' figure per Sal year. Max_Score_Tadil is the largest Score of that code across all
        ' serials. The inner join pairs them by person, so without such a row on that serial the
        ' query returns nothing.
        objClsDataBase._StrSql = " Select "
        objClsDataBase._StrSql &= "tab_Max_Score_Tadil.ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(Score,0) as Max_Score_Tadil"
        objClsDataBase._StrSql &= " ,coalesce(Fi,0) as Last_Fi_Tadil"
        objClsDataBase._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Year_Last_Fi_Tadil"
        objClsDataBase._StrSql &= " From ("

        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Fi),0) as Fi"
        objClsDataBase._StrSql &= " ,Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From ("
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Fi),0) as Fi"
        objClsDataBase._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",CodePardakht"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " having "
        objClsDataBase._StrSql &= "CodePardakht=" & ClsGlobal.CodePardakht.MaxHaghShoghl_Year
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " and ID_TbPrs=@ID_TbPrs"
        End If
        ' The serial is written into the statement as a number, not passed as a parameter.
        objClsDataBase._StrSql &= " and Serial=" & _Max_SerialTadil
        objClsDataBase._StrSql &= ") as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= ") as tab_Last_Fi_Tadil"

        ' Unlike the Fi part, this maximum is not limited to _Max_SerialTadil, so the score may
        ' come from an earlier serial than the Fi.
        objClsDataBase._StrSql &= " inner join ("
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Score),0) as Score"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",CodePardakht"
        objClsDataBase._StrSql &= " having "
        objClsDataBase._StrSql &= "CodePardakht=" & ClsGlobal.CodePardakht.MaxHaghShoghl_Year
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " and ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= ") as tab_Max_Score_Tadil on "
        objClsDataBase._StrSql &= "tab_Max_Score_Tadil.ID_TbPrs"
        objClsDataBase._StrSql &= "=tab_Last_Fi_Tadil.ID_TbPrs"

        _Reader2_Last_Tadil = New DataTable("Tb_Last_Tadil")
        objClsDataBase._ReadData(_Reader2_Last_Tadil, ClsGlobal._TypeDataBase.FromTemp, "", False)
        ' The defaults stay unless exactly one row comes back. When that serial has Fi in two
        ' different Sal years, two rows return and Score 0, Fi 0 and Year 1388 are kept.
        _Max_Score_Tadil = 0
        _Last_Fi_Tadil = 0
        _Year_Last_Fi_Tadil = 1388
        ' A null value inside the single row becomes 0, so a null year gives 0 rather than the
        ' 1388 default.
        If _Reader2_Last_Tadil.Rows.Count = 1 Then
            _Max_Score_Tadil = IIf(IsDBNull(_Reader2_Last_Tadil.Rows(0)("Max_Score_Tadil")) = True, 0, _Reader2_Last_Tadil.Rows(0)("Max_Score_Tadil"))
            _Last_Fi_Tadil = IIf(IsDBNull(_Reader2_Last_Tadil.Rows(0)("Last_Fi_Tadil")) = True, 0, _Reader2_Last_Tadil.Rows(0)("Last_Fi_Tadil"))
            _Year_Last_Fi_Tadil = IIf(IsDBNull(_Reader2_Last_Tadil.Rows(0)("Year_Last_Fi_Tadil")) = True, 0, _Reader2_Last_Tadil.Rows(0)("Year_Last_Fi_Tadil"))
        End If

        ' Same read for HaghShoghl rows, giving the TafavotBandYe98 figures, with the same pairing
        ' by person and the same one-row rule.
        objClsDataBase._StrSql = " Select "
        objClsDataBase._StrSql &= "tab_Max_Score_TafavotBandYe98.ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(Score,0) as Max_Score_TafavotBandYe98"
        objClsDataBase._StrSql &= " ,coalesce(Fi,0) as Last_Fi_TafavotBandYe98"
        objClsDataBase._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Year_Last_Fi_TafavotBandYe98"
        objClsDataBase._StrSql &= " From ("

        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Fi),0) as Fi"
        objClsDataBase._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From ( "
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Fi),0) as Fi"
        objClsDataBase._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",CodePardakht"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " having "
        objClsDataBase._StrSql &= "CodePardakht=" & ClsGlobal.CodePardakht.HaghShoghl
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " and ID_TbPrs=@ID_TbPrs"
        End If
        ' Reuses _Max_SerialTadil, which was taken over both codes, so this Fi is read from the
        ' same serial as the Tadil Fi.
        objClsDataBase._StrSql &= " and Serial=" & _Max_SerialTadil
        objClsDataBase._StrSql &= ") as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",Sal_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= ") as tab_Last_Fi_TafavotBandYe98"

        objClsDataBase._StrSql &= " inner join ("
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Score),0) as Score"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",CodePardakht"
        objClsDataBase._StrSql &= " having "
        objClsDataBase._StrSql &= "CodePardakht=" & ClsGlobal.CodePardakht.HaghShoghl
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " and ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= ") as tab_Max_Score_TafavotBandYe98 on "
        objClsDataBase._StrSql &= "tab_Max_Score_TafavotBandYe98.ID_TbPrs"
        objClsDataBase._StrSql &= "=tab_Last_Fi_TafavotBandYe98.ID_TbPrs"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        _Reader2_Last_TafavotBandYe98 = New DataTable("tab_Tb_Last_TafavotBandYe98")
        objClsDataBase._ReadData(_Reader2_Last_TafavotBandYe98, ClsGlobal._TypeDataBase.FromTemp, "", False)
        ' Defaults mirror the Tadil ones: Score 0, Fi 0 and Year 1388 stay unless exactly one row
        ' is returned.
        _Max_Score_TafavotBandYe98 = 0
        _Last_Fi_TafavotBandYe98 = 0
        _Year_Last_Fi_TafavotBandYe98 = 1388
        If _Reader2_Last_TafavotBandYe98.Rows.Count = 1 Then
            _Max_Score_TafavotBandYe98 = IIf(IsDBNull(_Reader2_Last_TafavotBandYe98.Rows(0)("Max_Score_TafavotBandYe98")) = True, 0, _Reader2_Last_TafavotBandYe98.Rows(0)("Max_Score_TafavotBandYe98"))
            _Last_Fi_TafavotBandYe98 = IIf(IsDBNull(_Reader2_Last_TafavotBandYe98.Rows(0)("Last_Fi_TafavotBandYe98")) = True, 0, _Reader2_Last_TafavotBandYe98.Rows(0)("Last_Fi_TafavotBandYe98"))
            _Year_Last_Fi_TafavotBandYe98 = IIf(IsDBNull(_Reader2_Last_TafavotBandYe98.Rows(0)("Year_Last_Fi_TafavotBandYe98")) = True, 0, _Reader2_Last_TafavotBandYe98.Rows(0)("Year_Last_Fi_TafavotBandYe98"))
        End If

        ' Per-run table holding, for the 1388–1390 window, the rescaled sum that becomes
        ' Fi_TafavotTatbigh_88 in the returned query.
        objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88"
        _FlgExistTable = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _FlgExistTable Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If
        objClsDataBase._StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88("
        objClsDataBase._StrSql &= "ID_TbPrs numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) Null,"
        objClsDataBase._StrSql &= "_Calc numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DtEjra nvarchar(1000) Null,"
        objClsDataBase._StrSql &= "Fi_TafavotTatbigh_88 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi_TafavotTatbigh_All numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Zarib_Year numeric(18,2) Null)"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' Fills Fi_TafavotTatbigh_88 and Zarib_Year and leaves Fi_TafavotTatbigh_All null. A
        ' quotient that comes out null, for example because the date finds no coefficient row, is
        ' stored as 0.
        objClsDataBase._StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88("
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= ",Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= ",Fi_TafavotTatbigh_88"
        objClsDataBase._StrSql &= ",Zarib_Year)"
        objClsDataBase._StrSql &= "  Select "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",_Calc"
        objClsDataBase._StrSql &= ",Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",DtEjra"
        objClsDataBase._StrSql &= " ,coalesce( Fi,0) as  Fi_TafavotTatbigh_88"
        objClsDataBase._StrSql &= " ,coalesce( Zarib_Year,1) as  Zarib_Year"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= " ( Select "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial as Serial"
        objClsDataBase._StrSql &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm as Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra as DtEjra"
        objClsDataBase._StrSql &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37._Calc as _Calc"
        objClsDataBase._StrSql &= ",(Tb77.Fi"
        ' The summed Fi is divided by (HaghShoghl Fi ÷ HaghShoghl Score) ÷ year coefficient. For
        ' example, sum 5,000,000, Fi 1,000,000, Score 2 and coefficient 400,000 give 500,000 ÷
        ' 400,000 = 1.25, so 4,000,000. Without a HaghShoghl row the divisor is coefficient ÷ 1 ÷
        ' coefficient = 1, and the sum passes unchanged.
        objClsDataBase._StrSql &= "/((coalesce(Tb_Shoghl.Fi,Tab_Zarib.Zarib)/coalesce(nullif(Tb_Shoghl.Score,0),1))/Tab_Zarib.Zarib)) as Fi"
        ' Zarib_Year is HaghShoghl Fi per Score point, with Score 0 treated as 1. It is 0 when the
        ' header has no HaghShoghl row and is rounded into the numeric(18,2) column.
        objClsDataBase._StrSql &= ",coalesce(Tb_Shoghl.Fi,0)/coalesce(nullif(Tb_Shoghl.Score,0),1) as Zarib_Year"
        objClsDataBase._StrSql &= ",(coalesce(Tb_Shoghl.Fi,0)/coalesce(nullif(Tb_Shoghl.Score,0),1))/Tab_Zarib.Year as Value "
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " inner Join "
        ' For each person and type this selects the highest Serial dated from 880101 (or 13880101)
        ' up to but not including 901201 (or 13901201), skipping VorodDarIrane events and Serial
        ' 0. Every _Calc copy of that header joins, so the table may hold one row per copy.
        objClsDataBase._StrSql &= "(Select ID_TbPrs"
        objClsDataBase._StrSql &= ",Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",max(Serial) as Serial From "
        objClsDataBase._StrSql &= "(Select ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 where "
        objClsDataBase._StrSql &= "ID_TbPrs=@ID_TbPrs and "
        objClsDataBase._StrSql &= "((convert(numeric(18,0),DtEjra)>=880101 and "
        objClsDataBase._StrSql &= "convert(numeric(18,0),DtEjra)< 901201 ) "
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(convert(numeric(18,0),DtEjra)>=13880101 and "
        objClsDataBase._StrSql &= " convert(numeric(18,0),DtEjra)< 13901201 )) "
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "EventCode"
        objClsDataBase._StrSql &= "<>" & ClsGlobal.MatchHokm.VorodDarIrane
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Serial <> 0 "
        objClsDataBase._StrSql &= " ) as tab "
        objClsDataBase._StrSql &= " group by tab.ID_TbPrs"
        objClsDataBase._StrSql &= ",tab.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " ) as tab on "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs="
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial="
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Type_TbInputHeaderAllHokm="
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " left outer join "
        ' Sums Fi per person, Serial and type over SumFi_Hoghogh, TarminBime and Saftype_Fi_Minus.
        ' The inner level sums per code and the outer level adds the codes together, and a header
        ' with none of them gets null, which ends as 0.
        objClsDataBase._StrSql &= "( Select sum(Fi) as Fi"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "( Select sum(Fi) as Fi"
        objClsDataBase._StrSql &= ",ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial as Serial"
        objClsDataBase._StrSql &= ",Type_TbInputDetailAllHokm as Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",CodePardakht"
        objClsDataBase._StrSql &= ",Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " Having "
        objClsDataBase._StrSql &= "ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "CodePardakht in ( "
        objClsDataBase._StrSql &= ClsGlobal.CodePardakht.SumFi_Hoghogh
        objClsDataBase._StrSql &= "," & ClsGlobal.CodePardakht.TarminBime
        objClsDataBase._StrSql &= "," & ClsGlobal.CodePardakht.Saftype_Fi_Minus & ")"
        objClsDataBase._StrSql &= ") as tab "
        objClsDataBase._StrSql &= " group by "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= ") as Tb77"
        objClsDataBase._StrSql &= " on Tab.ID_TbPrs"
        objClsDataBase._StrSql &= " = Tb77.ID_TbPrs"
        objClsDataBase._StrSql &= " and Tab.Serial"
        objClsDataBase._StrSql &= " = Tb77.Serial"
        objClsDataBase._StrSql &= " and Tab.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " = Tb77.Type_TbInputDetailAllHokm"

        objClsDataBase._StrSql &= " left outer join "
        ' The header's HaghShoghl detail row supplies the per-point figure the sum is rescaled
        ' against.
        objClsDataBase._StrSql &= " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Tb_Shoghl "
        objClsDataBase._StrSql &= " on Tab.ID_TbPrs"
        objClsDataBase._StrSql &= " = Tb_Shoghl.ID_TbPrs"
        objClsDataBase._StrSql &= " and Tab.Serial"
        objClsDataBase._StrSql &= " = Tb_Shoghl.Serial"
        objClsDataBase._StrSql &= " and Tab.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " = Tb_Shoghl.Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " and Tb_Shoghl.CodePardakht=" & ClsGlobal.CodePardakht.HaghShoghl

        objClsDataBase._StrSql &= " left outer join (  "

        ' One coefficient row each for 1388, 1389 and 1390, taking Calc_Zarib(year, 0) and writing
        ' it into the statement as text.
        For i As Integer = 1388 To 1390
            objClsDataBase._StrSql &= " Select " & i & " as Year "
            objClsDataBase._StrSql &= "," & ClsGlobal.Calc_Zarib(i, 0) & " as Zarib "
            objClsDataBase._StrSql &= " union "
        Next
        ' Removes the trailing " union ", starting one character further left. The text ends "as
        ' Zarib  union ", and taking 7 characters from 8 before the end leaves "as Zarib " with
        ' its final space.
        objClsDataBase._StrSql = objClsDataBase._StrSql.Remove(objClsDataBase._StrSql.Length - " union ".Length - 1, " union ".Length)
        objClsDataBase._StrSql &= " ) as Tab_Zarib on "
        ' Matches on the first four characters of DtEjra, so eight-digit dates such as 13890101
        ' find their year. A six-digit date such as 890101 yields "8901", matches no row and ends
        ' with Fi_TafavotTatbigh_88 = 0.
        objClsDataBase._StrSql &= "substring(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra,1,4)"
        objClsDataBase._StrSql &= "=Tab_Zarib.Year"
        objClsDataBase._StrSql &= ") as Tab1 "

        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        'Tashkil Shodane Table Temp_77
        Dim _NamesItem_TablesName As String = String.Empty
        Dim _NamesItem_Fi As String = String.Empty
        Dim _NamesItem_Score As String = String.Empty

        ' Each batch table carries up to this many detail items, each as its own left join and its
        ' own set of five columns.
        Dim _CountItem As Integer = 5 'Tedade Item ha Ke Yek Join dorost Mikonad
        Dim _FrmPos As Integer = 1
        ' Item positions run from 1 up to one below the position of CodePardakht._None, so items
        ' at or after _None are never laid out.
        Dim _ToPos As Integer = ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
        Dim _Pos_I As Integer

        Dim _CreateTable As String
        Dim _strQuery As String
        Dim _StrFields_Item As String
        Dim _strJoin As String = String.Empty
        Dim _strSelect As String = String.Empty
        Dim _strCodePardakht As String = String.Empty
        Dim _strCond As String
        Dim _strTemp_77 As String


        For I As Integer = _FrmPos To _ToPos Step _CountItem
            ' Each batch table name is added to _lst_Tables_Temp as the loop creates it.
            _lst_Tables_Temp.Add("Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I)
            'Create Table
            _CreateTable = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & "("


            ' Key columns shared by every batch table, used to join it back to Temp_..._Tb37 on
            ' person, Serial and type.
            _CreateTable &= "Code numeric(18,0) Null"
            _CreateTable &= ",ID_TbPrs numeric(18,0) Null"
            _CreateTable &= ",Serial numeric(18,0) Null"
            _CreateTable &= ",Sal_TbInputDetailAllHokm numeric(18,0) Null"
            _CreateTable &= ",Type_TbInputDetailAllHokm numeric(18,0) Null"

            'Insert Into Table
            _strTemp_77 = " Insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & "("
            _strTemp_77 &= "ID_TbPrs"
            _strTemp_77 &= ",Serial"
            _strTemp_77 &= ",Code"
            _strTemp_77 &= ",Sal_TbInputDetailAllHokm"
            _strTemp_77 &= ",Type_TbInputDetailAllHokm"

            ' Key values come from the header row, and Substring(DtEjra,1,4) fills
            ' Sal_TbInputDetailAllHokm, so 13990101 gives 1399.
            Dim _strSelect_Temp_77 As String = " Select Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
            _strSelect_Temp_77 &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial"
            _strSelect_Temp_77 &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Code"
            _strSelect_Temp_77 &= ",Substring(DtEjra,1,4)"
            _strSelect_Temp_77 &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"
            Dim _strWhere_Temp_77 As String = " Delete From  Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 where CodePardakht in (0"

            'From 
            _StrFields_Item = String.Empty
            ' Headers of type 2 are filtered out, and the derived table takes the name of
            ' Temp_..._Tb37 itself, so every "Temp_..._Tb37." reference in the select list and
            ' join conditions still resolves.
            _strQuery = " From ( Select * From  Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
            _strQuery &= " where Type_TbInputHeaderAllHokm<>" & 2
            _strQuery &= ") as Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
            'Join 
            For J As Integer = 1 To _CountItem
                ' Positions at or beyond the _None position are skipped, so the last batch may
                ' hold fewer than five items.
                If I + J - 1 < ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) AndAlso J Mod (_CountItem + 1) <> 0 Then
                    _Pos_I = I + J - 1
                    ' TablesName becomes the alias of this item's joined copy of Temp_..._Tb77, so
                    ' items within one batch need distinct names. Fi and Score give the column
                    ' names the returned query uses.
                    _NamesItem_TablesName = ClsGlobal._GetNamesItem_For_Position(_Pos_I, "TablesName", False)
                    _NamesItem_Fi = ClsGlobal._GetNamesItem_For_Position(_Pos_I, "Fi", True)
                    _NamesItem_Score = ClsGlobal._GetNamesItem_For_Position(_Pos_I, "Score", True)



                    ' Every item adds five columns suffixed with its position. For example,
                    ' position 7 adds ID_TbInputDetailAllHokm7, CodePardakht7, Fi7, Score7 and
                    ' DtTimeModified7.
                    _CreateTable &= ",ID_TbInputDetailAllHokm" & _Pos_I & " numeric(18,0) Null"
                    _CreateTable &= ",CodePardakht" & _Pos_I & " numeric(18,0) Null"
                    _CreateTable &= ",Fi" & _Pos_I & " numeric(18,0) Null"
                    _CreateTable &= ",Score" & _Pos_I & " numeric(18,11) Null"
                    _CreateTable &= ",DtTimeModified" & _Pos_I & " numeric(18,0) Null"

                    _strTemp_77 &= ",ID_TbInputDetailAllHokm" & _Pos_I
                    _strTemp_77 &= ",CodePardakht" & _Pos_I
                    _strTemp_77 &= ",Fi" & _Pos_I
                    _strTemp_77 &= ",Score" & _Pos_I
                    _strTemp_77 &= ",DtTimeModified" & _Pos_I

                    _strSelect_Temp_77 &= "," & _NamesItem_TablesName & ".ID_TbInputDetailAllHokm"
                    _strSelect_Temp_77 &= "," & _NamesItem_TablesName & ".CodePardakht"
                    _strSelect_Temp_77 &= "," & _NamesItem_TablesName & ".Fi"
                    _strSelect_Temp_77 &= "," & _NamesItem_TablesName & ".Score"
                    _strSelect_Temp_77 &= "," & _NamesItem_TablesName & ".DtTimeModified"

                    _strWhere_Temp_77 &= "," & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_Pos_I, "1388")

                    ' The item's rows are picked by the CodePardakht condition from
                    ' _GetCondition_ValueCodePardakht_For_Position, and keys are compared through
                    ' coalesce so a null key on either side matches 0.
                    _strQuery &= " left outer join Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as " & _NamesItem_TablesName & " on "
                    _strQuery &= ClsGlobal._GetCondition_ValueCodePardakht_For_Position(_Pos_I, "", _NamesItem_TablesName & ".CodePardakht", False, True, True)
                    _strQuery &= " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs,0)="
                    _strQuery &= " coalesce(" & _NamesItem_TablesName & ".ID_TbPrs,0)"
                    _strQuery &= " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial,0)="
                    _strQuery &= " coalesce(" & _NamesItem_TablesName & ".Serial,0)"
                    _strQuery &= " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm,0)="
                    _strQuery &= " coalesce(" & _NamesItem_TablesName & ".Type_TbInputDetailAllHokm,0)"

                    ' Final-query columns are qualified with the batch table. Fi and Score are
                    ' renamed to the item's names, which is how the outer column list and the
                    ' zero-filled second branch refer to them.
                    _strSelect &= "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".ID_TbInputDetailAllHokm" & (_Pos_I)
                    _strSelect &= "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".CodePardakht" & (_Pos_I)
                    _strSelect &= "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Fi" & (_Pos_I) & " as " & _NamesItem_Fi
                    _strSelect &= "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Score" & (_Pos_I) & " as " & _NamesItem_Score
                    _strSelect &= "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".DtTimeModified" & (_Pos_I)
                End If
            Next
            'Delete
            objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I
            ' The batch table is dropped if it exists and then recreated with this batch's
            ' columns.
            _FlgExistTable = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
            If _FlgExistTable Then
                objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I
                objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
            End If
            _CreateTable &= ")"
            objClsDataBase._StrSql = _CreateTable
            objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

            _strTemp_77 &= ")"
            ' Assembles "Insert into (...) Select ... From (...) joins". The column list and the
            ' select list grow in the same loop and in the same order, so they pair up by
            ' position.
            _strQuery = _strTemp_77 & _strSelect_Temp_77 & _strQuery
            objClsDataBase._StrSql = _strQuery
            objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

            _strWhere_Temp_77 &= ")"
            objClsDataBase._StrSql = _strWhere_Temp_77

            ' Each batch adds one left join to the final query on person, Serial and type, so the
            ' final select can read any item through its batch table.
            _strJoin &= " left outer join Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & " on "
            _strJoin &= " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs,0)="
            _strJoin &= " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".ID_TbPrs,0)"
            _strJoin &= " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial,0)="
            _strJoin &= " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Serial,0)"
            _strJoin &= " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm,0)="
            _strJoin &= " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Type_TbInputDetailAllHokm,0)"

        Next
        ' First branch of the returned query: one row per joined header with every laid-out item,
        ' with header columns renamed to the names the outer column list expects.
        objClsDataBase._StrSql = " Select "
        objClsDataBase._StrSql &= " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial,0) as Serial"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs,0) as ID_TbPrs"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra,0) as DtEjra"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra,0) as StartDate"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.EndDate,Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra) as EndDate"
        ' A missing _Calc falls back to the base tag, "1" followed by _CurrentMantaghe.
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37._Calc,1" & ClsGlobal._CurrentMantaghe & ") as _Calc"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Per,0) as Per"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Code,0) as EmpID"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Post,'') as SazPostDescription"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.EventCode,0) as EventCode"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.CodePost,0) as SazPostCode"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.RotbehShoghli,0) as RotbehShoghli"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.PerfectTalent,0) as PerfectTalent"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Tabaghe,0) as Tabageh"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Raste_TbInputHeaderAllHokm,0) as RasteType"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.TypeEstekhdam_TbInputHeaderAllHokm,0) as EmployeeServiceType"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.TypeIsar_TbInputHeaderAllHokm,'') as IsargarType"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.RotbeHerfei,0) as RotbehShoghliHerfe"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.GradeRotbe,0) as Rotbe"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Rank,0) as Rank"
        objClsDataBase._StrSql &= ",coalesce(tab_Course.Course,0) as Course"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ChildNo,0) as ChildNo"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.YearGov,0) as YearGov"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.MonthGov,0) as MonthGov"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DayGov,0) as DayGov"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.YearErfaghi,0) as YearErfaghi"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.MonthErfaghi,0) as MonthErfaghi"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DayErfaghi,0) as DayErfaghi"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Yearbaz,0) as Yearbaz"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Monthbaz,0) as Monthbaz"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Daybaz,0) as Daybaz"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.NoSodor,'0') as NoSodor"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtSodor,0) as DtSodor"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ReshteShoghli,0) as MainJobBranchDescription"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ReshteMadrak, '') as EducationMajorDescription"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Madrak,0) as Madrak"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.StatusTaahol,0) as MarriageStatus"

        ' The person-level Tadil and TafavotBandYe98 figures read above are repeated as constant
        ' columns on every row.
        objClsDataBase._StrSql &= "," & _Last_Fi_Tadil & " as Last_Fi_Tadil"
        objClsDataBase._StrSql &= "," & _Max_Score_Tadil & " as Max_Score_Tadil"
        objClsDataBase._StrSql &= "," & _Year_Last_Fi_Tadil & " as Year_Last_Fi_Tadil"

        objClsDataBase._StrSql &= "," & _Last_Fi_TafavotBandYe98 & " as Last_Fi_TafavotBandYe98"
        objClsDataBase._StrSql &= "," & _Max_Score_TafavotBandYe98 & " as Max_Score_TafavotBandYe98"
        objClsDataBase._StrSql &= "," & _Year_Last_Fi_TafavotBandYe98 & " as Year_Last_Fi_TafavotBandYe98"

        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.BandZ_TbInputHeaderAllHokm,0) as BandZ"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm,0) as FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
        ' Joined on person and type only, not Serial, so every header row of that type receives
        ' the figure computed for the 1388–1390 window, or 0 when none matches.
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88.Fi_TafavotTatbigh_88 ,0) as Fi_TafavotTatbigh_88"
        objClsDataBase._StrSql &= _strSelect
        ' Aliasing Temp_..._Tb37 as Tb37 lets the "Tb37."-qualified _Select_Header list be used
        ' unchanged. _Calc, EndDate and Per come from Parameter_Tb37, which replaces the
        ' placeholders stored in Temp_..._Tb37.
        objClsDataBase._StrSql &= " From ( Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)
        objClsDataBase._StrSql &= " ,Parameter_Tb37._Calc as _Calc"
        objClsDataBase._StrSql &= " ,Parameter_Tb37.EndDate as EndDate"
        objClsDataBase._StrSql &= " ,Parameter_Tb37.Per as Per"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"
        objClsDataBase._StrSql &= " inner join Parameter_Tb37 on "
        objClsDataBase._StrSql &= "Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Serial"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37.Serial"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37._Calc"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37._Calc"
        objClsDataBase._StrSql &= ") as Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"

        ' Adds the batch table joins built in the loop above.
        objClsDataBase._StrSql &= _strJoin

        objClsDataBase._StrSql &= " Left Outer join "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88"
        objClsDataBase._StrSql &= " on "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= "=Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88.ID_TbPrs"
        objClsDataBase._StrSql &= " and Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= "=Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88.Type_TbInputHeaderAllHokm"


        _strJoin = String.Empty
        ' Maps each value of _All_Course to a Course code: the first listed group to
        ' DeyhQablMoamaelKharej, the second to Khalaj_Sanavate_Bare_Moien, value 20 to
        ' Zarib_Pardakht_Be_KarKhaneh, and any other value to 0. A header Course outside the enum
        ' finds no row and shows 0.
        For Each Item As Integer In System.Enum.GetValues(GetType(ClsGlobal._All_Course))

            _strJoin &= " Select " & Item & " as Col963"

            If Item = 3 Or Item = 15 Or Item = 46 Or Item = 16 Or Item = 47 Or Item = 31 Or Item = 31 Then

                _strJoin &= "," & ClsGlobal._Course.DeyhQablMoamaelKharej & " as Course"
            ElseIf Item = 12 Or Item = 7 Or Item = 34 Or Item = 6 Or Item = 25 Or Item = 37 _
                Or Item = 30 Or Item = 5 Or Item = 19 Or Item = 48 Or Item = 49 Or Item = 35 _
                Or Item = 33 Or Item = 26 Or Item = 36 Or Item = 4 Or Item = 32 Or Item = 45 Then

                _strJoin &= "," & ClsGlobal._Course.Khalaj_Sanavate_Bare_Moien & " as Course"
            ElseIf Item = 20 Then
                _strJoin &= "," & ClsGlobal._Course.Zarib_Pardakht_Be_KarKhaneh & " as Course"
            Else
                _strJoin &= ", 0 as Course"
            End If
            _strJoin &= " union "
        Next

        ' Cuts off exactly the final " union " left by the last loop pass.
        _strJoin = _strJoin.Remove(_strJoin.Length - " union ".Length, " union ".Length)
        objClsDataBase._StrSql &= " left outer join "
        objClsDataBase._StrSql &= "(" & _strJoin & ") as tab_Course on "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Course"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "tab_Course.Col963"

        ' Keeps only rows whose HaghShoghl amount is nonzero. The table suffix and the column
        ' suffix are both the HaghShoghl position, so position 1 gives
        ' Coalesce(Temp_..._Tb771.Fi1,0)<>0.
        objClsDataBase._StrSql &= " where "
        objClsDataBase._StrSql &= "Coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)
        objClsDataBase._StrSql &= ".Fi"
        objClsDataBase._StrSql &= ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht.HaghShoghl)
        objClsDataBase._StrSql &= ",0)<>0"

        'Select By Fields Title in Source Command
        objClsDataBase._StrSql = "Select * from (  Select " & ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand(True, False, False) & " from (" & objClsDataBase._StrSql & ") as Tab "
        objClsDataBase._StrSql &= " union "

        ' Second branch: headers with no coded detail rows, returned with every item amount, Per,
        ' Course and Madrak set to 0.
        objClsDataBase._StrSql &= "Select Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial"
        objClsDataBase._StrSql &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra"
        ' The date text is split as four, two and two characters joined by _Dt_Seplator. For
        ' example, 13990101 with "/" gives "1399/01/01", and EndDate is formatted the same way.
        objClsDataBase._StrSql &= ",substring(convert(nvarchar(10),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra),1,4)+'" & ClsGlobal._Dt_Seplator & "'+substring(convert(nvarchar(10),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra),5,2)+'" & ClsGlobal._Dt_Seplator & "'+substring(convert(nvarchar(10),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra),7,2) as StartDate"
        objClsDataBase._StrSql &= ",substring(convert(nvarchar(10),Parameter_Tb37.EndDate),1,4)+'" & ClsGlobal._Dt_Seplator & "'+substring(convert(nvarchar(10),Parameter_Tb37.EndDate),5,2)+'" & ClsGlobal._Dt_Seplator & "'+substring(convert(nvarchar(10),Parameter_Tb37.EndDate),7,2) as EndDate"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37._Calc,1" & ClsGlobal._CurrentMantaghe & ") as _Calc"
        objClsDataBase._StrSql &= ",0 as Per"
        objClsDataBase._StrSql &= ",Coalesce(Code,0) as Code"
        objClsDataBase._StrSql &= ",Post"
        objClsDataBase._StrSql &= ",EventCode"
        objClsDataBase._StrSql &= ",CodePost"
        objClsDataBase._StrSql &= ",RotbehShoghli"
        objClsDataBase._StrSql &= ",Coalesce(PerfectTalent,0) as PerfectTalent"
        objClsDataBase._StrSql &= ",Tabaghe"
        objClsDataBase._StrSql &= ",Raste_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",TypeEstekhdam_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",TypeIsar_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",RotbeHerfei"
        objClsDataBase._StrSql &= ",GradeRotbe"
        objClsDataBase._StrSql &= ",Rank"
        objClsDataBase._StrSql &= ",0 as Course"
        objClsDataBase._StrSql &= ",Coalesce(ChildNo,0) as ChildNo"
        objClsDataBase._StrSql &= ",Coalesce(YearGov,0) as YearGov"
        objClsDataBase._StrSql &= ",Coalesce(MonthGov,0) as MonthGov"
        objClsDataBase._StrSql &= ",Coalesce(DayGov,0) as DayGov"
        objClsDataBase._StrSql &= ",Coalesce(YearErfaghi,0) as YearErfaghi"
        objClsDataBase._StrSql &= ",Coalesce(MonthErfaghi,0) as MonthErfaghi"
        objClsDataBase._StrSql &= ",Coalesce(DayErfaghi,0) as DayErfaghi"
        objClsDataBase._StrSql &= ",Coalesce(Yearbaz,0) as Yearbaz"
        objClsDataBase._StrSql &= ",Coalesce(Monthbaz,0) as Monthbaz"
        objClsDataBase._StrSql &= ",Coalesce(Daybaz,0) as Daybaz"
        objClsDataBase._StrSql &= ",NoSodor"
        objClsDataBase._StrSql &= ",DtSodor"
        objClsDataBase._StrSql &= ",ReshteShoghli"
        objClsDataBase._StrSql &= ",ReshteMadrak"
        objClsDataBase._StrSql &= ",0 as Madrak"
        ' Writes 0 for each named item's Fi and Score in position order and skips positions that
        ' have no Fi name.
        For I As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
            _NamesItem_Fi = ClsGlobal._GetNamesItem_For_Position(I, "Fi", True)
            _NamesItem_Score = ClsGlobal._GetNamesItem_For_Position(I, "Score", True)
            If Not IsNothing(_NamesItem_Fi) Then
                objClsDataBase._StrSql &= ",0 as " & _NamesItem_Fi
                objClsDataBase._StrSql &= ",0 as " & _NamesItem_Score
            End If
        Next
        objClsDataBase._StrSql &= "," & _Last_Fi_Tadil & " as Last_Fi_Tadil"
        objClsDataBase._StrSql &= "," & _Max_Score_Tadil & " as Max_Score_Tadil"
        objClsDataBase._StrSql &= "," & _Year_Last_Fi_Tadil & " as Year_Last_Fi_Tadil"

        objClsDataBase._StrSql &= "," & _Last_Fi_TafavotBandYe98 & " as Last_Fi_TafavotBandYe98"
        objClsDataBase._StrSql &= "," & _Max_Score_TafavotBandYe98 & " as Max_Score_TafavotBandYe98"
        objClsDataBase._StrSql &= "," & _Year_Last_Fi_TafavotBandYe98 & " as Year_Last_Fi_TafavotBandYe98"

        objClsDataBase._StrSql &= ",BandZ_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= ",0 as Fi_TafavotTatbigh_88"
        objClsDataBase._StrSql &= ",0 as Sum_Fi_All"
        objClsDataBase._StrSql &= ",0 As Sum_Score_All"
        objClsDataBase._StrSql &= ",0 As Fi_TafavotTatbigh_All"
        objClsDataBase._StrSql &= ",0 as Sum_Fi_Vige"
        objClsDataBase._StrSql &= ",0 As Sum_Score_Vige"
        objClsDataBase._StrSql &= ",0 As Sum_Score_Tarmim"
        objClsDataBase._StrSql &= ",0 as Zarib_Vige"
        objClsDataBase._StrSql &= ",0 as Zarib_RotbrBandi"
        objClsDataBase._StrSql &= ",0 as Zarib_Year"
        'From 
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " inner join Parameter_Tb37"
        objClsDataBase._StrSql &= " on Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm<>" & 2
        ' Serials listed in _None_Hoghogh for the same person and type are excluded, so a header
        ' lands here only when it has no detail row with a nonzero CodePardakht.
        objClsDataBase._StrSql &= " and Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial not in ( "
        objClsDataBase._StrSql &= " Select Serial From _None_Hoghogh "
        objClsDataBase._StrSql &= " where _None_Hoghogh.ID_TbPrs"
        objClsDataBase._StrSql &= " = Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"

        objClsDataBase._StrSql &= " and _None_Hoghogh.Type_TbInputDetailAllHokm"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"

        objClsDataBase._StrSql &= " and _None_Hoghogh.Type_TbInputDetailAllHokm<>" & 2 & ")"
        ' Same exclusive and inclusive DtEjra bounds as the base union branch, applied here to the
        ' converted number.
        If _Var_DtEjra <> "0" Then
            objClsDataBase._StrSql &= " and  ("
            objClsDataBase._StrSql &= "("
            objClsDataBase._StrSql &= "convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra"
            objClsDataBase._StrSql &= ") > " & IIf(_Var_DtEjra.Length > 6, _Var_DtEjra.Substring(_Var_DtEjra.Length - 6), _Var_DtEjra)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= "convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra"
            objClsDataBase._StrSql &= ") > " & _Var_DtEjra
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra))>6))"
        End If

        If _Var_DtEnd <> 0 Then
            objClsDataBase._StrSql &= " and  ("
            objClsDataBase._StrSql &= "("
            objClsDataBase._StrSql &= "convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra"
            objClsDataBase._StrSql &= ") <= " & IIf(_Var_DtEnd.Length > 6, _Var_DtEnd.Substring(_Var_DtEnd.Length - 6), _Var_DtEnd)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= "convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra"
            objClsDataBase._StrSql &= ") <= " & _Var_DtEnd
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra))>6))"
        End If

        ' Pairs each header with its own Parameter_Tb37 row on all four keys, so every _Calc copy
        ' brings its own EndDate.
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37.Serial"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37.Type_TbInputHeaderAllHokm"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37._Calc"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Parameter_Tb37._Calc"
        objClsDataBase._StrSql &= ") as tab "
        ' Rows are ordered by tag, then newest date and highest Serial first. With
        ' _CurrentMantaghe 7, base rows (17) come ahead of 881, 971, 972, 973, 981 and 992.
        objClsDataBase._StrSql &= " order by _Calc asc "
        objClsDataBase._StrSql &= ",DtEjra Desc "
        objClsDataBase._StrSql &= ",Serial Desc "
        ' Only the SQL text is returned. Temp_..._Tb37, Parameter_Tb37, _None_Hoghogh, the tafavot
        ' table and the batch tables must still exist when it runs.
        Return objClsDataBase._StrSql
    End Function


End Class
