' Builds a set of working tables in the temp database for the person bound to @ID_TbPrs, then
' returns the text of a report query that reads them. Tb37 header rows are copied into a first
' staging table and then into a tagged table through seven UNION branches, each writing its own
' _Calc value. Tb77 detail rows are copied, some Scores are recomputed, and the rows are spread
' into wide block tables of up to five pay-code positions each. Parameter_Tb37, _None_Hoghogh and
' a TafavotTatbigh table add periods, decrees without pay codes and a derived amount. The returned
' SELECT joins all of these, so it must run before another call rebuilds them.
Imports System.Data.SqlServerCe
Partial Public Class ClsTbInputDetailAllHokmAccess
#Region "Arg for Report"
    Public Function _Create_Temp_For_Report_Local(ByVal _Nserial As String,
                                                  ByRef objClsDataBase As ClsDataBase,
                                                  ByVal _Var_DtEjra As String,
                                                  ByVal _Var_DtEnd As String,
                                                  Optional _lst As List(Of Long) = Nothing) As String

        ' _StrWhere serves as a scratch builder three times: for the Tb77 copy filter, for the
        ' year/coefficient table of the Score update, and for the optional header filter shared by
        ' the seven UNION branches. It is reset to empty between uses.
        Dim _StrWhere As String = System.String.Empty, _Dt As DataTable, _Query As String = System.String.Empty
        Dim _Date_End As String
        Dim _FlgExist As Boolean = False
        ' _YearHDataMin is passed with each pay-code position to
        ' _GetCodePardakht_For_Position_Contain_All while the block tables are built.
        Const _YearHDataMin As String = "1388"
        ' _Ri is used only by the Do loop that lists the years for the TafavotTatbigh coefficient
        ' table.
        Dim _Ri As Integer

        ' Table names follow the pattern Temp_<_Nserial>_<machine name>_<suffix>, with hyphens in
        ' the machine name turned into underscores so the name stays a plain SQL identifier. For
        ' serial 5 on machine PC-01 this gives Temp_5_PC_01_Tb37. Every statement below repeats
        ' the same expression, which is how all the steps reach the same tables.
        With objClsDataBase

            '''''''''''''''''''''''''''''''''''''''''' For Esterdad Decrees
            ._StrSql = " Select 1 From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ' Each staging table is probed with a Select 1. A True result from _ExecuteDatabase is
            ' taken to mean the table exists, and the table is then dropped, so every call works
            ' on freshly created tables for this serial and machine.
            _FlgExist = ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            If _FlgExist = True Then
                ._StrSql = " Drop Table Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
                ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            End If
            ._StrSql = " Select 1 From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            _FlgExist = ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            If _FlgExist = True Then
                ._StrSql = " Drop Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
                ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            End If
            ._StrSql = " Select 1 From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            _FlgExist = ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            If _FlgExist = True Then
                ._StrSql = " Drop Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
                ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            End If

            ''''For Select DtEjraDateMin
            ._StrSql = " Create Table Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37("
            ' Temp_First_ holds copies of the person's Tb37 header rows. Its column names must
            ' match those produced by _Select_Header once the Tb37. prefix is removed, because the
            ' insert below lists the columns by those names.
            ._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "ID_TbPrs nvarchar(100) null,"
            ._StrSql &= "Serial numeric(18,0) null,"
            ._StrSql &= "Code nvarchar(100) null,"
            ._StrSql &= "ChildNo numeric(18,0) null,"
            ._StrSql &= "YearGov numeric(18,0) Null,"
            ._StrSql &= "MonthGov numeric(18,0) Null,"
            ._StrSql &= "DayGov numeric(18,0) Null,"
            ._StrSql &= "YearErfaghi numeric(18,0) Null,"
            ._StrSql &= "MonthErfaghi numeric(18,0) Null,"
            ._StrSql &= "DayErfaghi numeric(18,0) Null,"
            ._StrSql &= "Yearbaz numeric(18,0) Null,"
            ._StrSql &= "Monthbaz numeric(18,0) Null,"
            ._StrSql &= "Daybaz numeric(18,0) Null,"
            ._StrSql &= "DtEjra nvarchar(100) null,"
            ._StrSql &= "Post nvarchar(1000) null,"
            ._StrSql &= "DtSodor nvarchar(10) null,"
            ._StrSql &= "NoSodor nvarchar(1000) null,"
            ._StrSql &= "Madrak nvarchar(1000) null,"
            ._StrSql &= "ReshteMadrak nvarchar(1000) null,"
            ._StrSql &= "RotbehShoghli nvarchar(1000) null,"
            ._StrSql &= "PerfectTalent nvarchar(1000) null,"
            ._StrSql &= "RotbeHerfei nvarchar(1000) null,"
            ._StrSql &= "Raste_TbInputHeaderAllHokm nvarchar(1000) null,"
            ._StrSql &= "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(1000) null,"
            ._StrSql &= "TypeIsar_TbInputHeaderAllHokm nvarchar(1000) null,"
            ._StrSql &= "GradeRotbe numeric(18,0) null,"
            ._StrSql &= "Course numeric(18,0) null,"
            ._StrSql &= "Rank nvarchar(1000) null,"
            ._StrSql &= "EventCode numeric(18,0) null,"
            ._StrSql &= "Tabaghe nvarchar(100) null,"
            ._StrSql &= "ReshteShoghli nvarchar(1000) null,"
            ._StrSql &= "StatusTaahol nvarchar(1000) null,"
            ._StrSql &= "CodePost nvarchar(1000) null,"
            ._StrSql &= "DtTimeModified_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "BandZ_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null)"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            ._StrSql = " insert into Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37("
            ' The target column list and the SELECT list come from two different _GetSqlCommand
            ' modes. They must list the same fields in the same order, or values land in the wrong
            ' columns.
            ._StrSql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Header).Replace("Tb37.", "").ToLower & ")"
            ._StrSql &= " Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
            ._StrSql &= " From Tb37"
            ._StrSql &= " inner join "
            ' The derived table groups Tb37 by Col381, Col378, Col2130 and Col1063 and keeps the
            ' highest Col606 of each group as Serial. Joining back on Serial, Col381 and Col2130
            ' brings in the full Tb37 rows with those values.
            ._StrSql &= "( Select Col381 as ID_TbPrs"
            ._StrSql &= ",Col2130 as Type_TbInputHeaderAllHokm"
            ._StrSql &= ",max(Col606) as Serial"
            ._StrSql &= " from Tb37"
            ._StrSql &= " Group by Col381"
            ._StrSql &= ",Col378"
            ._StrSql &= ",Col2130"
            ._StrSql &= ",Col1063"
            ._StrSql &= " Having "
            ' @ID_TbPrs appears here whether or not it is in _lstParameterName, as it does in many
            ' statements below, so each run needs a value for it.
            ._StrSql &= "Col381=@ID_TbPrs"
            ' Groups whose Col2130 equals TypeHokm.RamzaniUse, or whose Col1063 is one of the five
            ' listed EventCode values, are removed before their maximum can be joined.
            ._StrSql &= " and Col2130<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Col1063<>" & ClsGlobal.EventCode.Vafat
            ._StrSql &= " AND Col1063<>" & ClsGlobal.EventCode.BazNeshastegi
            ._StrSql &= " AND Col1063<>" & ClsGlobal.EventCode.BazNeshastegiGovahiPz
            ._StrSql &= " AND Col1063<>" & ClsGlobal.EventCode.Azkar
            ._StrSql &= " AND Col1063<>" & ClsGlobal.EventCode.SayerAstandar
            ' The join matches on Serial, person and type, and repeats the Col381=@ID_TbPrs test
            ' on the outer Tb37 row.
            ._StrSql &= ") as tab on "
            ._StrSql &= "tab.Serial"
            ._StrSql &= "=Tb37.Col606"
            ._StrSql &= " and "
            ._StrSql &= "tab.ID_TbPrs"
            ._StrSql &= "=Tb37.Col381"
            ._StrSql &= " and "
            ._StrSql &= "tab.Type_TbInputHeaderAllHokm"
            ._StrSql &= "=Tb37.Col2130"
            ._StrSql &= " and "
            ._StrSql &= "Col381=@ID_TbPrs"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            ' Temp_ Tb37 is the tagged header table: the Temp_First_ columns plus EndDate, Per and
            ' _Calc. A single decree can be stored here several times, once for each _Calc branch
            ' that selects it, because rows with different tags are not merged by UNION.
            ._StrSql = " Create Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37("
            ._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "ID_TbPrs nvarchar(100) null,"
            ._StrSql &= "Serial numeric(18,0) null,"
            ._StrSql &= "Code nvarchar(100) null,"
            ._StrSql &= "ChildNo numeric(18,0) null,"
            ._StrSql &= "YearGov numeric(18,0) Null,"
            ._StrSql &= "MonthGov numeric(18,0) Null,"
            ._StrSql &= "DayGov numeric(18,0) Null,"
            ._StrSql &= "YearErfaghi numeric(18,0) Null,"
            ._StrSql &= "MonthErfaghi numeric(18,0) Null,"
            ._StrSql &= "DayErfaghi numeric(18,0) Null,"
            ._StrSql &= "Yearbaz numeric(18,0) Null,"
            ._StrSql &= "Monthbaz numeric(18,0) Null,"
            ._StrSql &= "Daybaz numeric(18,0) Null,"
            ._StrSql &= "DtEjra nvarchar(100) null,"
            ._StrSql &= "EndDate nvarchar(100) null,"
            ._StrSql &= "Per numeric(18,0) null,"
            ._StrSql &= "_Calc numeric(18,0) null,"
            ._StrSql &= "Post nvarchar(1000) null,"
            ._StrSql &= "DtSodor nvarchar(10) null,"
            ._StrSql &= "NoSodor nvarchar(1000) null,"
            ._StrSql &= "Madrak nvarchar(1000) null,"
            ._StrSql &= "ReshteMadrak nvarchar(1000) null,"
            ._StrSql &= "RotbehShoghli nvarchar(1000) null,"
            ._StrSql &= "PerfectTalent nvarchar(1000) null,"
            ._StrSql &= "RotbeHerfei nvarchar(1000) null,"
            ._StrSql &= "Raste_TbInputHeaderAllHokm nvarchar(1000) null,"
            ._StrSql &= "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(1000) null,"
            ._StrSql &= "TypeIsar_TbInputHeaderAllHokm nvarchar(1000) null,"
            ._StrSql &= "GradeRotbe numeric(18,0) null,"
            ._StrSql &= "Course numeric(18,0) null,"
            ._StrSql &= "Rank nvarchar(1000) null,"
            ._StrSql &= "EventCode numeric(18,0) null,"
            ._StrSql &= "Tabaghe nvarchar(100) null,"
            ._StrSql &= "ReshteShoghli nvarchar(1000) null,"
            ._StrSql &= "StatusTaahol nvarchar(1000) null,"
            ._StrSql &= "CodePost nvarchar(1000) null,"
            ._StrSql &= "DtTimeModified_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "BandZ_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null,"

            ._StrSql &= "Last_Fi_Tadil numeric(18,0) null,"
            ._StrSql &= "Max_Score_Tadil numeric(18,11) null,"
            ._StrSql &= "Year_Last_Fi_Tadil numeric(18,0) null,"
            ._StrSql &= "Last_Fi_TafavotBandYe98 numeric(18,0) null,"
            ._StrSql &= "Max_Score_TafavotBandYe98 numeric(18,0) null,"
            ._StrSql &= "Year_Last_Fi_TafavotBandYe98 numeric(18,0) null)"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            _Dt = New DataTable("fhfgh")
            ' Temp_ Tb77 receives the pay detail rows. Score is numeric(18,11), so the quotients
            ' written by the update below keep their fraction.
            ._StrSql = " Create Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77("
            ._StrSql &= "ID_TbInputDetailAllHokm numeric(18,0) Null,"
            ._StrSql &= "ID_TbPrs numeric(18,0) Null,"
            ._StrSql &= "Serial numeric(18,0) Null,"
            ._StrSql &= "Code numeric(18,0) Null,"
            ._StrSql &= "CodePardakht numeric(18,0) Null,"
            ._StrSql &= "Fi numeric(18,0) Null,"
            ._StrSql &= "Score numeric(18,11) Null,"
            ._StrSql &= "Sal_TbInputDetailAllHokm numeric(18,0) Null,"
            ._StrSql &= "DtTimeModified numeric(18,0) Null,"
            ._StrSql &= "Type_TbInputDetailAllHokm numeric(18,0) Null)"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            ' Distinct drops exact duplicate detail rows. As with the header copy, the insert list
            ' and the select list come from two _GetSqlCommand modes and must match in order.
            ._StrSql = " insert into Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77(" & ClsTbInputDetailAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Header).Replace("Tb77.", "").ToLower & ")"
            ._StrSql &= " Select Distinct " & ClsTbInputDetailAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
            ._StrSql &= " From Tb77"
            _StrWhere = " where "

            ' Rows whose Col2129 equals TypeCodePardakht.Cancel are never copied. The person
            ' filter is added only when @ID_TbPrs is listed in _lstParameterName.
            _StrWhere &= "Tb77.Col2129<>" & ClsGlobal.TypeCodePardakht.Cancel
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                _StrWhere &= " AND Tb77.Col1059=@ID_TbPrs"
            End If
            ' _lst adds an IN list on Col1059, and Nothing or an empty list adds no restriction.
            ' _StrWhere is never empty at this point, so the IIf yields " AND ". For _lst = {12,
            ' 40} the added text is " AND Tb77.Col1059 in (12,40)".
            If Not IsNothing(_lst) Then
                If _lst.Count = 0 Then
                Else
                    _StrWhere += IIf(_StrWhere = System.String.Empty, "", " AND ") + "Tb77" + "." + "Col1059" + " in (" + CStr(_lst(0))
                    For Ro = 1 To _lst.Count - 1
                        _StrWhere &= "," & _lst(Ro)
                    Next
                    _StrWhere &= ")"
                End If
            Else
            End If

            ._StrSql &= _StrWhere
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)
            _StrWhere = System.String.Empty

            ' This recomputes Score for pay codes 116 and 115 as Fi divided by the coefficient of
            ' the row's year (Sal_TbInputDetailAllHokm). For example, Fi 5,000,000 over a
            ' coefficient of 2,000 gives 2500. Only rows with Fi above 0 and Score below 1 are
            ' touched, and only for years that have a coefficient row other than 0. The cast matches the Score
            ' column's numeric(18,11).
            ._StrSql = " Select Tab.ID_TbInputDetailAllHokm as Col1060,"
            ._StrSql &= " convert(numeric(18,11), "
            ._StrSql &= " Tab.Fi/"
            ._StrSql &= " Tab_Zarib.Col_Zarib) as Col380 From ("

            ' The coefficient table starts with a seed row of year 0 and coefficient 0, so the
            ' derived table always has a row. The Col_Zarib<>0 join condition keeps the seed row
            ' from matching any detail row.
            _StrWhere = " Select 0 as Col_Year , 0 as Col_Zarib"

            ' One UNION row is added per year from 1398 up to the integer part of
            ' ClsGlobal._Date_Max / 10000. A _Date_Max of 14020631 gives 1402, so the years are
            ' 1398 to 1402. If that value is below 1398, only the seed row remains and no Score is
            ' updated.
            For Ri As Integer = 1398 To Int(ClsGlobal._Date_Max / 10000)
                _StrWhere &= " union Select " _
                                  & Ri _
                                  & " as Col_Year , " _
                                  & ClsGlobal.Calc_Zarib(ClsGlobal._Set_DefaultZarib_In_Hokm_For_Tadil_Or_BandAlef_TafavotBandYe98(Ri), 0).ToString _
                                  & " as Col_Zarib "
            Next

            ._StrSql &= _StrWhere & " ) as Tab_Zarib "

            ._StrSql &= " inner join  "

            ._StrSql &= "(Select ID_TbInputDetailAllHokm"
            ._StrSql &= ",Fi"
            ._StrSql &= ",Sal_TbInputDetailAllHokm"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= " where "
            ._StrSql &= "Fi>0"
            ._StrSql &= " and Score<1"
            ._StrSql &= " and (CodePardakht=" & 116
            ._StrSql &= " or CodePardakht=" & 115 & ")"

            ._StrSql &= " ) as Tab "
            ._StrSql &= " on "
            ._StrSql &= "Tab.Sal_TbInputDetailAllHokm"
            ._StrSql &= " = Tab_Zarib.Col_Year"
            ._StrSql &= " and Tab_Zarib.Col_Zarib<>0"

            ' The new Scores are read into _Dt first and then written back with one UPDATE per
            ' row, keyed by ID_TbInputDetailAllHokm. Every Temp_ Tb77 row that shares that id
            ' receives the same value.
            ._ReadData(_Dt, _TypeDataBase.FromTemp, "", False)
            For Each R1 As DataRow In _Dt.Rows

                ._StrSql = " Update Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
                ._StrSql &= " Set Score"
                ._StrSql &= "=" & R1("Col380")
                ._StrSql &= " where ID_TbInputDetailAllHokm=" & R1("Col1060")
                ._ExecuteData(_TypeDataBase.FromTemp, "", False)
            Next

            _StrWhere = System.String.Empty


            ' _Query is the header column list used as the SELECT list of all seven branches. With
            ' the Tb37. prefix stripped, its names resolve against Temp_First_.
            _Query = ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._insert_Value).Replace("Tb37.", "")

            ' The optional header filter comes from whichever of @ID_TbInputHeaderAllHokm,
            ' @Serial, @ID_TbPrs and @Code appear in _lstParameterName, joined with " and ". With
            ' @Serial and @ID_TbPrs listed it reads "Serial=@Serial and ID_TbPrs=@ID_TbPrs". The
            ' same text starts every branch below.
            If ._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") Then
                _StrWhere &= IIf(_StrWhere <> System.String.Empty, " and ", "").ToLower & "ID_TbInputHeaderAllHokm" & "=" & "@" & "ID_TbInputHeaderAllHokm"
                ._lstParameterName.Add("@" & "ID_TbInputHeaderAllHokm")
            End If

            If ._lstParameterName.Contains("@Serial") Then
                _StrWhere &= IIf(_StrWhere <> System.String.Empty, " and ", "").ToLower & "Serial" & "=" & "@" & "Serial"
                ._lstParameterName.Add("@" & "Serial")
            End If
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                _StrWhere &= IIf(_StrWhere <> System.String.Empty, " and ", "").ToLower & "ID_TbPrs" & "=" & "@" & "ID_TbPrs"
            End If
            If ._lstParameterName.Contains("@Code") Then
                _StrWhere &= IIf(_StrWhere <> System.String.Empty, " and ", "").ToLower & "Code" & "=" & "@" & "Code"
            End If

            ' Temp_ Tb37 is filled by one INSERT over a seven-way UNION on Temp_First_. Each
            ' branch keeps only the highest Serial per person and DtEjra, drops RamzaniUse decrees
            ' and skips rows whose EventCode equals TypeDate.GovahiPayan. The branches differ in
            ' the extra Serial test they apply and in the _Calc tag they write. UNION, not UNION
            ' ALL, removes rows that two branches produce identically.
            ._StrSql = " insert into Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37("
            ._StrSql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Header).Replace("Tb37.", "").ToLower
            ._StrSql &= ",EndDate"
            ._StrSql &= ",Per"
            ._StrSql &= ",_Calc)"
            ' Branch 1 is the main timeline. Its _Calc is the text "1" joined to
            ' ClsGlobal._CurrentMantaghe, so a _CurrentMantaghe of 7 gives 17, and Parameter_Tb37
            ' later pairs only rows with this tag. EndDate and Per are written as 0 here and
            ' worked out later.
            ._StrSql &= " Select " & _Query & ",0 as EndDate, 0 as Per , 1" & ClsGlobal._CurrentMantaghe & " as _Calc" _
                    & " From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            If _StrWhere <> System.String.Empty Then
                ._StrSql &= " Where " & _StrWhere
            End If

            ' The choice between " and " and " Where " depends on whether the optional filter was
            ' written, so the EventCode test always continues a valid clause.
            ._StrSql &= IIf(_StrWhere <> System.String.Empty, " and ", " Where ")
            ._StrSql &= "EventCode<>" & ClsGlobal.TypeDate.GovahiPayan
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
            End If
            ' The nested query keeps only the highest Serial per person and DtEjra, with a null
            ' Serial counted as 0. If serials 40 and 42 are both effective on 13990101, only 42
            ' stays.
            ._StrSql &= " AND Serial in ("
            ._StrSql &= " Select Serial From "
            ._StrSql &= " (Select ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",max(Serial) as Serial"
            ._StrSql &= " From "
            ._StrSql &= "(Select "
            ._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra as DtEjra"
            ._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " )as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " )as tab )"
            ' Only branch 1 also drops the five listed EventCode values and applies the
            ' _Var_DtEjra and _Var_DtEnd bounds. The other branches take their single decree from
            ' fixed date ranges in their own subqueries.
            ._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND EventCode<>" & ClsGlobal.EventCode.Vafat
            ._StrSql &= " AND EventCode<>" & ClsGlobal.EventCode.BazNeshastegi
            ._StrSql &= " AND EventCode<>" & ClsGlobal.EventCode.BazNeshastegiGovahiPz
            ._StrSql &= " AND EventCode<>" & ClsGlobal.EventCode.Azkar
            ._StrSql &= " AND EventCode<>" & ClsGlobal.EventCode.SayerAstandar
            ' The <> 0 test converts _Var_DtEjra to a number, so it must be numeric text, and "0"
            ' skips the bound. Because DtEjra can hold six or eight digits, six-digit rows are
            ' compared with the last six characters of the bound and longer rows with the whole
            ' bound. For 13990101, a six-digit row needs DtEjra > 990101 and an eight-digit row
            ' needs DtEjra > 13990101. The start bound is exclusive.
            If _Var_DtEjra <> 0 Then
                ._StrSql &= " and ((" & "DtEjra" & " > " & IIf(_Var_DtEjra.Length > 6, _Var_DtEjra.Substring(_Var_DtEjra.Length - 6), _Var_DtEjra) _
                                & " and " & "len(convert(numeric(18,0),DtEjra))<7)" _
                                & " or ( " & _
                                "DtEjra" & " > " & _Var_DtEjra _
                                & " and " & "len(convert(numeric(18,0),DtEjra))>6))"
            End If
            ' The end bound uses the same six/eight-digit split but is inclusive, so a decree
            ' effective on _Var_DtEnd itself is kept.
            If _Var_DtEnd <> 0 Then
                ._StrSql &= " and ((" & "DtEjra" & " <= " & IIf(_Var_DtEnd.Length > 6, _Var_DtEnd.Substring(_Var_DtEnd.Length - 6), _Var_DtEnd) _
                                & " and " & "len(convert(numeric(18,0),DtEjra))<7)" _
                                & " or ( " & _
                                " Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & " <= " & _Var_DtEnd _
                                & " and " & "len(convert(numeric(18,0),DtEjra))>6))"
            End If

            '''''''''2)'''''''
            ._StrSql &= " union "
            ' Branch 2, tag 971, adds the one timeline decree with the lowest Serial dated in year
            ' 97 that also has a qualifying Temp_ Tb77 row. Year 97 means 970101 up to before
            ' 980101, or 13970101 up to before 13980101. Its EndDate is its own DtEjra.
            ._StrSql &= "Select " & _Query & ",DtEjra as EndDate, 0 as Per , 971 as _Calc" _
                    & " From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"

            If _StrWhere <> System.String.Empty Then
                ._StrSql &= " Where " & _StrWhere
            End If
            ._StrSql &= IIf(_StrWhere <> System.String.Empty, " and ", " Where ")

            ._StrSql &= "EventCode<>" & ClsGlobal.TypeDate.GovahiPayan

            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= " AND Serial in ("
            ._StrSql &= " Select Serial From "
            ._StrSql &= " (Select ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",max(Serial) as Serial"
            ._StrSql &= " From "
            ._StrSql &= "(Select "
            ._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra as DtEjra"
            ._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 As Tab "

            ._StrSql &= " where tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " )as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " )as tab )"
            ._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and "
            ._StrSql &= "Serial in "
            ' Taking the MIN per person and date and then the MIN per person yields a single
            ' Serial. With serials 51 and 48 in range, 48 is chosen.
            ._StrSql &= "(Select  MIN(Serial) as Serial"
            ._StrSql &= " from "
            ._StrSql &= "(Select MIN(Serial) as Serial"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " from "
            ._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
            ._StrSql &= ",Tab.ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
            ._StrSql &= " where "
            ._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and ((Tab.DtEjra<980101 "
            ._StrSql &= " and Tab.DtEjra>=970101)"
            ._StrSql &= " or "
            ._StrSql &= "(Tab.DtEjra<13980101 "
            ._StrSql &= " and Tab.DtEjra>=13970101))"
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial in "
            ' A decree qualifies only if its Serial appears in Temp_ Tb77 for the same person,
            ' with a detail type other than RamzaniUse and a Fi that is not null. The later
            ' branches use the same test.
            ._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Temp " _
                     & " where "

            ._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Temp.Fi is not null )"
            ._StrSql &= " ) as Tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " ) as tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= " ) "

            '''''3)''''''
            ._StrSql &= " union "
            ' Branch 3, tag 972, picks the qualifying decree with the highest Serial effective
            ' exactly on 970102 or 13970102.
            ._StrSql &= "Select " & _Query & ",DtEjra as EndDate, 0 as Per , 972 as _Calc" _
                    & " From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            If _StrWhere <> System.String.Empty Then
                ._StrSql &= " Where " & _StrWhere
            End If
            ._StrSql &= IIf(_StrWhere <> System.String.Empty, " and ", " Where ")
            ._StrSql &= "EventCode<>" & ClsGlobal.TypeDate.GovahiPayan

            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= " AND Serial in ("
            ._StrSql &= " Select Serial From "
            ._StrSql &= " (Select ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",max(Serial) as Serial"
            ._StrSql &= " From "
            ._StrSql &= "(Select "
            ._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra as DtEjra"
            ._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " )as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " )as tab )"
            ._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND "
            ._StrSql &= "Serial in "
            ._StrSql &= "(Select  max(Serial) as Serial"
            ._StrSql &= " from "
            ._StrSql &= "(Select max(Serial) as Serial"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " from "
            ._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
            ._StrSql &= ",Tab.ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where "
            ._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and (Tab.DtEjra=970102"
            ._StrSql &= " or Tab.DtEjra=13970102)"
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial in "
            ._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Temp " _
                     & " where "

            ._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Temp.Fi is not null )"
            ._StrSql &= " ) as Tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " ) as tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= " ) "

            '''''4)''''''
            ._StrSql &= " union "
            ' Branch 4, tag 973, covers the same year-97 range as branch 2 but takes the highest
            ' qualifying Serial instead of the lowest.
            ._StrSql &= "Select " & _Query & ",DtEjra as EndDate, 0 as Per , 973 as _Calc" _
                    & " From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            If _StrWhere <> System.String.Empty Then
                ._StrSql &= " Where " & _StrWhere
            End If
            ._StrSql &= IIf(_StrWhere <> System.String.Empty, " and ", " Where ")
            ._StrSql &= "EventCode<>" & ClsGlobal.TypeDate.GovahiPayan

            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= " AND Serial in ("
            ._StrSql &= " Select Serial From "
            ._StrSql &= " (Select ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",max(Serial) as Serial"
            ._StrSql &= " From "
            ._StrSql &= "(Select "
            ._StrSql &= "TAB.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra as DtEjra"
            ._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " )as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " )as tab )"
            ._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and "
            ._StrSql &= "Serial in "
            ._StrSql &= "(Select  max(Serial) as Serial"
            ._StrSql &= " from "
            ._StrSql &= "(Select max(Serial) as Serial"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " from "
            ._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
            ._StrSql &= ",Tab.ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra"
            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where "
            ._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and ((Tab.DtEjra<980101 "
            ._StrSql &= " and Tab.DtEjra>=970101)"
            ._StrSql &= " or "
            ._StrSql &= "(Tab.DtEjra<13980101 "
            ._StrSql &= " and Tab.DtEjra>=13970101))"
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial in "
            ._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Temp " _
                     & " where "
            ._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Temp.Fi is not null )"
            ._StrSql &= " ) as Tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " ) as tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= " ) "

            '''''5)''''''
            ._StrSql &= " union "
            ' Branch 5, tag 981, takes the lowest qualifying Serial dated in year 98: 980101 up to
            ' before 990101, or 13980101 up to before 13990101.
            ._StrSql &= "Select " & _Query & ",DtEjra as EndDate, 0 as Per , 981 as _Calc" _
                    & " From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            If _StrWhere <> System.String.Empty Then
                ._StrSql &= " Where " & _StrWhere
            End If
            ._StrSql &= IIf(_StrWhere <> System.String.Empty, " and ", " Where ")
            ._StrSql &= "EventCode<>" & ClsGlobal.TypeDate.GovahiPayan

            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= " AND Serial in ("
            ._StrSql &= " Select Serial From "
            ._StrSql &= " (Select ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",max(Serial) as Serial"
            ._StrSql &= " From "
            ._StrSql &= "(Select "
            ._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra as DtEjra"
            ._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " )as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " )as tab )"
            ._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and "
            ._StrSql &= "Serial in "
            ._StrSql &= "(Select  MIN(Serial) as Serial"
            ._StrSql &= " from "
            ._StrSql &= "(Select MIN(Serial) as Serial"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " from "
            ._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
            ._StrSql &= ",Tab.ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
            ._StrSql &= " where "
            ._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and ((Tab.DtEjra<990101 "
            ._StrSql &= " and Tab.DtEjra>=980101)"
            ._StrSql &= " or "
            ._StrSql &= "(Tab.DtEjra<13990101 "
            ._StrSql &= " and Tab.DtEjra>=13980101))"
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial in "
            ._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Temp " _
                     & " where "

            ._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Temp.Fi is not null )"
            ._StrSql &= " ) as Tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " ) as tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= " ) "

            '''''6)''''''
            ._StrSql &= " union "
            ' Branch 6, tag 992, takes the highest qualifying Serial dated from 13990101 up to
            ' before 14000101.
            ._StrSql &= "Select " & _Query & ",DtEjra as EndDate, 0 as Per , 992 as _Calc" _
                    & " From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            If _StrWhere <> System.String.Empty Then
                ._StrSql &= " Where " & _StrWhere
            End If
            ._StrSql &= IIf(_StrWhere <> System.String.Empty, " and ", " Where ")
            ._StrSql &= "EventCode<>" & ClsGlobal.TypeDate.GovahiPayan

            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= " AND Serial in ("
            ._StrSql &= " Select Serial From "
            ._StrSql &= " (Select ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",max(Serial) as Serial"
            ._StrSql &= " From "
            ._StrSql &= "(Select "
            ._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra as DtEjra"
            ._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ' Branch 6 also applies the Tb77 test inside its per-date maximum, so the highest
            ' Serial per date is taken only among decrees that have detail rows with Fi.
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial in "
            ._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Temp " _
                     & " where "
            ._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Temp.Fi is not null )"
            ._StrSql &= " )as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " )as tab )"
            ._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and "
            ._StrSql &= "Serial in "
            ._StrSql &= "(Select  max(Serial) as Serial"
            ._StrSql &= " from "
            ._StrSql &= "(Select max(Serial) as Serial"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " from "
            ._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
            ._StrSql &= ",Tab.ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra"
            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where "
            ._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and "
            ' This range is written only in eight-digit form, so six-digit DtEjra values never
            ' fall inside it.
            ._StrSql &= "Tab.DtEjra<14000101 "
            ._StrSql &= " and Tab.DtEjra>=13990101 "
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial in "
            ._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Temp " _
                     & " where "
            ._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Temp.Fi is not null )"
            ._StrSql &= " ) as Tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " ) as tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= " ) "

            '''''7)''''''
            ._StrSql &= " union "
            ' Branch 7 writes 880 plus the decree's type as its tag, so type 2 gives 882. It takes
            ' the highest qualifying Serial dated from 880101 up to before 901201, or 13880101 up
            ' to before 13901201.
            ._StrSql &= "Select " & _Query & ",DtEjra as EndDate, 0 as Per , 880+Type_TbInputHeaderAllHokm as _Calc" _
                    & " From Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            If _StrWhere <> System.String.Empty Then
                ._StrSql &= " Where " & _StrWhere
            End If
            ._StrSql &= IIf(_StrWhere <> System.String.Empty, " and ", " Where ")
            ._StrSql &= "EventCode<>" & ClsGlobal.TypeDate.GovahiPayan

            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " AND ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= " AND Serial in ("
            ._StrSql &= " Select Serial From "
            ._StrSql &= " (Select ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",max(Serial) as Serial"
            ._StrSql &= " From "
            ._StrSql &= "(Select "
            ._StrSql &= "Tab.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra as DtEjra"
            ._StrSql &= ",convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"

            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "

            ._StrSql &= " where Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " )as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " )as tab )"
            ._StrSql &= " AND Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and "
            ._StrSql &= "Serial in "
            ._StrSql &= "(Select  max(Serial) as Serial"
            ._StrSql &= " from "
            ._StrSql &= "(Select max(Serial) as Serial"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ._StrSql &= " from "
            ._StrSql &= "(Select convert(numeric(18,0),coalesce(Tab.Serial,0)) as Serial"
            ._StrSql &= ",Tab.ID_TbPrs"
            ._StrSql &= ",Tab.DtEjra"
            ._StrSql &= " from Temp_First_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
            ._StrSql &= " where "
            ._StrSql &= "Tab.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Tab.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " and ((Tab.DtEjra<901201 "
            ._StrSql &= " and Tab.DtEjra>=880101)"
            ._StrSql &= " or "
            ._StrSql &= "(Tab.DtEjra<13901201 "
            ._StrSql &= " and Tab.DtEjra>=13880101))"
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial in "
            ._StrSql &= "(Select Temp.Serial from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Temp " _
                     & " where "
            ._StrSql &= " Temp.ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " AND Temp.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
            ._StrSql &= " AND Temp.Fi is not null )"
            ._StrSql &= " ) as Tab "
            ._StrSql &= " Group by ID_TbPrs"
            ._StrSql &= ",DtEjra"
            ' Grouping by Serial as well makes each inner group a single Serial, so the outer max
            ' per person is still the highest Serial in the range.
            ._StrSql &= ",Serial"
            ._StrSql &= " ) as tab "
            ._StrSql &= " Group by ID_TbPrs"

            ._StrSql &= " ) "

            ' The whole seven-branch INSERT runs here as one statement.
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)
            ''''''''''''''''''''''''' For Esterdad Decrees
            ''''''''''''''''''''''''' For Parameter_Tb37
            ._StrSql = " Select 1 From Parameter_Tb37"
            ' Parameter_Tb37 has no serial or machine suffix in its name, so every call drops and
            ' rebuilds the same table in the temp database.
            _FlgExist = ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            If _FlgExist = True Then
                ._StrSql = " Drop Table Parameter_Tb37"
                ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            End If
            ' Parameter_Tb37 keeps the keys of the Temp_ Tb37 rows plus their computed EndDate and
            ' Per. The final query joins back on ID_TbPrs, Serial, Type_TbInputHeaderAllHokm and
            ' _Calc.
            ._StrSql = " Create Table Parameter_Tb37("
            ._StrSql &= "ID_TbInputHeaderAllHokm numeric(18,0) null,"
            ._StrSql &= "ID_TbPrs nvarchar(100) null,"
            ._StrSql &= "Serial numeric(18,0) null,"
            ._StrSql &= "DtEjra nvarchar(100) null,"
            ._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) null,"

            ._StrSql &= "EndDate nvarchar(100) null,"
            ._StrSql &= "Per numeric(18,0) null,"
            ._StrSql &= "_Calc numeric(18,0) null)"
            ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)

            ._StrSql = "insert into Parameter_Tb37("
            ._StrSql &= "ID_TbInputHeaderAllHokm,"
            ._StrSql &= "ID_TbPrs,"
            ._StrSql &= "Serial,"
            ._StrSql &= "DtEjra,"
            ._StrSql &= "Type_TbInputHeaderAllHokm,"
            ._StrSql &= "Per,"
            ._StrSql &= "_Calc,"
            ._StrSql &= "EndDate)"
            ._StrSql &= " Select "
            ._StrSql &= "Tb37.ID_TbInputHeaderAllHokm,"
            ._StrSql &= "Tb37.ID_TbPrs,"
            ._StrSql &= "Tb37.Serial,"
            ._StrSql &= "Tb37.DtEjra,"
            ._StrSql &= "Tb37.Type_TbInputHeaderAllHokm,"
            ' Rows with no match in the derived table, which covers every tag other than the main
            ' timeline, get Per 0 and an EndDate equal to their own DtEjra.
            ._StrSql &= "coalesce(tab.Per,0) as Per,"
            ._StrSql &= "Tb37._Calc,"
            ._StrSql &= "coalesce(tab.EndDate,Tb37.DtEjra) as EndDate"
            ._StrSql &= " From  Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"
            ._StrSql &= " Left outer join "

            ._StrSql &= "(select tab.ID_TbPrs as Tab_ID_TbPrs"
            ._StrSql &= ",tab.Serial as Tab_Serial"
            ._StrSql &= ",tab._Calc as Tab__Calc"
            ._StrSql &= ",tab.DtEjra"
            ' EndDate is the DtEjra of the next decree. For the last decree of the timeline it
            ' falls back to _Var_DtEnd exactly as given, without the 31st-day adjustment that Per
            ' uses.
            ._StrSql &= ",coalesce(Tb37.DtEjra,'" & _Var_DtEnd & "') as EndDate"
            ' Day 31 of months 1 to 6 is pulled back to 30 so the 30-day month arithmetic below
            ' never counts a 31st day. For example, 14000631 becomes 14000630 while 14001229 stays
            ' as it is. Values shorter than eight characters, such as "0", are kept as they are.
            _Date_End = If(_Var_DtEnd.Length > 7 AndAlso _Var_DtEnd.Substring(4, 2) < 7 AndAlso _Var_DtEnd.Substring(6, 2) = 31, _Var_DtEnd.Substring(0, 7) & "0", _Var_DtEnd)
            ' Per counts the days from this decree's start to the following decree's start, or to
            ' _Date_End for the last decree. It uses a 360-day year and 30-day months built from
            ' characters 1-4, 5-6 and 7-8 of the date. Example: 13990105 to 13990301 gives 0*360 +
            ' (3-1)*30 + (1-5) = 56. Only eight-digit dates split correctly this way.
            ._StrSql &= ",SUBSTRING(CONVERT(NVARCHAR(10),coalesce(Tb37.DtEjra_Calc,'" & _Date_End & "')) ,1,4) * 360 "
            ._StrSql &= "-SUBSTRING(CONVERT(NVARCHAR(10),coalesce(tab.DtEjra_Calc,tab.DtEjra)) ,1,4) *360  "
            ._StrSql &= "+SUBSTRING(CONVERT(NVARCHAR(10),coalesce(Tb37.DtEjra_Calc,'" & _Date_End & "')) ,5,2) * 30 "
            ._StrSql &= "-SUBSTRING(CONVERT(NVARCHAR(10),coalesce(tab.DtEjra_Calc,tab.DtEjra)),5,2) *30 "
            ._StrSql &= "+SUBSTRING(CONVERT(NVARCHAR(10),coalesce(Tb37.DtEjra_Calc,'" & _Date_End & "')) ,7,2) "
            ._StrSql &= "-SUBSTRING(CONVERT(NVARCHAR(10),coalesce(tab.DtEjra_Calc,tab.DtEjra)),7,2)  as  Per"
            ._StrSql &= " From "
            ' For each main-timeline row, this level keeps the smallest later Serial of the same
            ' person and tag as Serial_Next. The following decree is therefore chosen by Serial
            ' order, not by date.
            ._StrSql &= "(select ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",_Calc"
            ._StrSql &= ",DtEjra_Calc"
            ._StrSql &= ",min(Serial_Next) as Serial_Next from("
            ._StrSql &= " select Tb37.ID_TbPrs"
            ._StrSql &= ",convert(numeric(18,0),Tb37.Serial)Serial"
            ._StrSql &= ",Tb37.DtEjra"
            ._StrSql &= ",Tb37._Calc"
            ._StrSql &= ",Tb37.DtEjra_Calc"
            ._StrSql &= ",convert(numeric(18,0),tab.Serial) as Serial_Next"
            ._StrSql &= " from "
            ' In the current-decree set, rows dated on the 31st of months 1 to 6 use DtEjra-1 as
            ' DtEjra_Calc, and all others use their own DtEjra. For 13990131 followed by 13990201,
            ' Per becomes (2-1)*30 + 1 - 30 = 1, where the unadjusted date would give 30 + 1 - 31
            ' = 0.
            ._StrSql &= " (select ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",convert(numeric(18,0),DtEjra)-1 as DtEjra_Calc"
            ._StrSql &= ",_Calc"
            ._StrSql &= " from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ._StrSql &= " where "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
            ._StrSql &= " And "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31 "
            ._StrSql &= " union "
            ._StrSql &= " select ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",DtEjra as DtEjra_Calc"
            ._StrSql &= ",_Calc"
            ._StrSql &= " from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ._StrSql &= " where "
            ._StrSql &= " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
            ._StrSql &= " And "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31) "

            ._StrSql &= " ) as Tb37"

            ._StrSql &= " left outer join  "

            ' Only Serial is read from this set, as Serial_Next, so its DtEjra_Calc values never
            ' reach the result.
            ._StrSql &= " (select ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",convert(numeric(18,0),DtEjra)-1 as DtEjra_Calc"
            ._StrSql &= ",_Calc"
            ._StrSql &= " from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ._StrSql &= " where "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
            ._StrSql &= " And "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31 "
            ._StrSql &= " union "
            ._StrSql &= " select ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",DtEjra-1 as DtEjra_Calc"
            ._StrSql &= ",_Calc"
            ._StrSql &= " from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ._StrSql &= " where "
            ._StrSql &= " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
            ._StrSql &= " And "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31) "
            ._StrSql &= ") as tab on "
            ._StrSql &= "Tb37.ID_TbPrs"
            ._StrSql &= "=TAB.ID_TbPrs"
            ' Only later Serials of the same person are candidates. The _Calc tests sit in the ON
            ' clause of a left join, so rows with other tags stay in the result with a null
            ' Serial_Next rather than being removed. The outermost join leaves them out later.
            ._StrSql &= " And Convert(numeric(18, 0), Tb37.Serial) < "
            ._StrSql &= " Convert(numeric(18, 0), TAB.Serial) "
            ._StrSql &= " And TAB._Calc = 1" & ClsGlobal._CurrentMantaghe
            ._StrSql &= " And Tb37._Calc = 1" & ClsGlobal._CurrentMantaghe

            ._StrSql &= ")as tab group by ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",_Calc"
            ._StrSql &= ",DtEjra"
            ' The next decree's row is joined back by person, tag and Serial_Next to get its
            ' DtEjra and DtEjra_Calc. When there is no next decree these are null, and the
            ' coalesces fall back to _Var_DtEnd and _Date_End.
            ._StrSql &= ",DtEjra_Calc) as tab left outer join "
            ._StrSql &= " (select ID_TbInputHeaderAllHokm"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",Type_TbInputHeaderAllHokm"
            ._StrSql &= ",DtEjra-1 as DtEjra_Calc"
            ._StrSql &= ",_Calc"
            ._StrSql &= " from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ._StrSql &= " where "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
            ._StrSql &= " And "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31 "
            ._StrSql &= " union "
            ._StrSql &= " select ID_TbInputHeaderAllHokm"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",Type_TbInputHeaderAllHokm"
            ._StrSql &= ",DtEjra as DtEjra_Calc"
            ._StrSql &= ",_Calc"
            ._StrSql &= " from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ._StrSql &= " where "
            ._StrSql &= " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
            ._StrSql &= " And "
            ._StrSql &= "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31) "
            ._StrSql &= ") as Tb37 on "
            ._StrSql &= "Tb37.ID_TbPrs"
            ._StrSql &= "=TAB.ID_TbPrs"
            ._StrSql &= " And "
            ._StrSql &= "Tb37._Calc"
            ._StrSql &= "=TAB._Calc"
            ._StrSql &= " And "
            ._StrSql &= "Tb37.Serial"
            ._StrSql &= "=TAB.Serial_Next"
            ._StrSql &= ")as tab "
            ' The derived rows attach to Temp_ Tb37 only under the main timeline tag. The
            ' unqualified ID_TbPrs, Serial and _Calc here refer to the Temp_ Tb37 row, because the
            ' derived table exposes its own as Tab_ID_TbPrs, Tab_Serial and Tab__Calc.
            ._StrSql &= " on "
            ._StrSql &= "ID_TbPrs=Tab_ID_TbPrs"
            ._StrSql &= " And "
            ._StrSql &= "Serial=Tab_Serial"
            ._StrSql &= " And "
            ._StrSql &= "_Calc=Tab__Calc"
            ._StrSql &= " And "
            ._StrSql &= "_Calc=1" & ClsGlobal._CurrentMantaghe
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)
            ''''''''''''''''''''''''' For Parameter_Tb37

            _Dt = New DataTable("fhfgh")
            ._StrSql = "Select * from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._ReadData(_Dt, _TypeDataBase.FromTemp, "", False)
            ._StrSql = " Select 1 From _None_Hoghogh"
            ' _None_Hoghogh also has a fixed name and is dropped and rebuilt on every call.
            _FlgExist = ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            If _FlgExist = True Then
                ._StrSql = " Drop Table _None_Hoghogh"
                ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            End If
            ._StrSql = " Create Table _None_Hoghogh("
            ._StrSql &= "ID_TbPrs numeric(18,0) Null,"
            ._StrSql &= "Serial numeric(18,0) Null,"
            ._StrSql &= "Type_TbInputDetailAllHokm numeric(18,0) Null)"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            ' _None_Hoghogh lists each person, Serial and detail type that has at least one
            ' non-zero CodePardakht. Grouping by CodePardakht as well gives one row per such code,
            ' which does not change the result of the NOT IN test in the second branch of the
            ' returned query.
            ._StrSql = " insert into _None_Hoghogh("
            ._StrSql &= "ID_TbPrs,"
            ._StrSql &= "Serial,"
            ._StrSql &= "Type_TbInputDetailAllHokm)"
            ._StrSql &= " Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= " ,Serial"
            ._StrSql &= " ,Type_TbInputDetailAllHokm"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= " ,Type_TbInputDetailAllHokm"
            ._StrSql &= " ,CodePardakht"
            ._StrSql &= " having "
            ._StrSql &= "coalesce(CodePardakht,0)<>0"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            Dim Max_Score_Tadil As Double
            Dim Last_Fi_Tadil As Integer
            Dim Year_Last_Fi_Tadil As Integer
            Dim Tb_Last_Tadil As DataTable
            Tb_Last_Tadil = New DataTable("Tb_Last_Tadil")

            ' Serial_Last_Tadil is the highest Serial with a non-zero Fi for pay code 116 or 115,
            ' limited to @ID_TbPrs when that parameter is listed. If serial 30 has a 116 Fi of 100
            ' and serial 35 has only zero Fi, the result is 30.
            ._StrSql = "Select max(Serial) From "

            ._StrSql &= "(Select max(Serial)  as Serial From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Tab "
            ._StrSql &= " group by CodePardakht"
            ._StrSql &= " , ID_TbPrs"
            ._StrSql &= " , Fi"
            ._StrSql &= " having (coalesce(CodePardakht ,0)= " & 116
            ._StrSql &= " or coalesce(CodePardakht ,0)= " & 115 & ")"
            ._StrSql &= " and coalesce(Fi ,0)<> 0 "
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " and ID_TbPrs=@ID_TbPrs"
            End If

            ._StrSql &= ") as tab "
            ._ReadData(Tb_Last_Tadil, _TypeDataBase.FromTemp, "", False)
            Dim Serial_Last_Tadil As Long = 0
            ' An aggregate without GROUP BY returns one row holding NULL when nothing matches, and
            ' that NULL becomes 0 here. The Serial=0 tests below then match only rows stored with
            ' Serial 0.
            If Tb_Last_Tadil.Rows.Count <> 0 Then
                Serial_Last_Tadil = IIf(IsDBNull(Tb_Last_Tadil(0)(0)), 0, Tb_Last_Tadil(0)(0))
            End If

            ' For code 116 at Serial_Last_Tadil, this takes the largest Fi per person and year
            ' (Sal_TbInputDetailAllHokm) and joins it to the person's largest 116 Score. The
            ' result has one row for each year found.
            ._StrSql = " Select "
            ._StrSql &= "tab_Max_Score_Tadil.ID_TbPrs"
            ._StrSql &= " ,coalesce(Score,0) as Max_Score_Tadil"
            ._StrSql &= " ,coalesce(Fi,0) as Last_Fi_Tadil"
            ._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Year_Last_Fi_Tadil"
            ._StrSql &= " From ("
            ._StrSql &= " Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= " ,coalesce(max(Fi),0) as Fi"
            ._StrSql &= " ,Sal_TbInputDetailAllHokm"
            ._StrSql &= " From ("
            ._StrSql &= " Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= " ,coalesce(max(Fi),0) as Fi"
            ._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Sal_TbInputDetailAllHokm"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",CodePardakht"
            ._StrSql &= ",Serial"
            ._StrSql &= ",Sal_TbInputDetailAllHokm"
            ._StrSql &= " having "
            ._StrSql &= "CodePardakht=" & 116
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " and ID_TbPrs=@ID_TbPrs"
            End If
            ' Serial_Last_Tadil is written into the text as a number, so the Fi side sees only
            ' that decree's 116 rows.
            ._StrSql &= " and Serial=" & Serial_Last_Tadil
            ._StrSql &= ") as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",Sal_TbInputDetailAllHokm"
            ._StrSql &= ") as tab_Last_Fi_Tadil"

            ' The Score side is not tied to Serial_Last_Tadil. It is the largest 116 Score the
            ' person has in Temp_ Tb77, including Scores recomputed from Fi above.
            ._StrSql &= " inner join ("
            ._StrSql &= " Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= " ,coalesce(max(Score),0) as Score"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",CodePardakht"
            ._StrSql &= " having "
            ._StrSql &= "CodePardakht=" & 116
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " and ID_TbPrs=@ID_TbPrs"
            End If

            ._StrSql &= ") as tab_Max_Score_Tadil on "
            ._StrSql &= "tab_Max_Score_Tadil.ID_TbPrs"
            ._StrSql &= "=tab_Last_Fi_Tadil.ID_TbPrs"
            Tb_Last_Tadil = New DataTable("Tb_Last_Tadil")
            ._ReadData(Tb_Last_Tadil, _TypeDataBase.FromTemp, "", False)
            ' These defaults remain when the query returns no row or more than one: amount 0,
            ' Score 0 and year 1388.
            Max_Score_Tadil = 0
            Last_Fi_Tadil = 0
            Year_Last_Fi_Tadil = 1388

            ' Values are taken only when exactly one row comes back. Last_Fi_Tadil and the year
            ' are Integer variables, so the Fi read here must fit in a 32-bit integer.
            If Tb_Last_Tadil.Rows.Count = 1 Then
                Max_Score_Tadil = IIf(IsDBNull(Tb_Last_Tadil.Rows(0).Item("Max_Score_Tadil")), 0, Tb_Last_Tadil.Rows(0).Item("Max_Score_Tadil"))
                Last_Fi_Tadil = IIf(IsDBNull(Tb_Last_Tadil.Rows(0).Item("Last_Fi_Tadil")), 0, Tb_Last_Tadil.Rows(0).Item("Last_Fi_Tadil"))
                Year_Last_Fi_Tadil = IIf(IsDBNull(Tb_Last_Tadil.Rows(0).Item("Year_Last_Fi_Tadil")), 0, Tb_Last_Tadil.Rows(0).Item("Year_Last_Fi_Tadil"))
            End If

            ' The same lookup for pay code 115 fills the TafavotBandYe98 values, keyed to the same
            ' Serial_Last_Tadil.
            ._StrSql = " Select "
            ._StrSql &= "tab_Max_Score_TafavotBandYe98.ID_TbPrs"
            ._StrSql &= " ,coalesce(Score,0) as Max_Score_TafavotBandYe98"
            ._StrSql &= " ,coalesce(Fi,0) as Last_Fi_TafavotBandYe98"
            ._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Year_Last_Fi_TafavotBandYe98"
            ._StrSql &= " From ("
            ._StrSql &= " Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= " ,coalesce(max(Fi),0) as Fi"
            ._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Sal_TbInputDetailAllHokm"
            ._StrSql &= " From ( "
            ._StrSql &= " Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= " ,coalesce(max(Fi),0) as Fi"
            ._StrSql &= " ,coalesce(Sal_TbInputDetailAllHokm,0) as Sal_TbInputDetailAllHokm"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",CodePardakht"
            ._StrSql &= ",Serial"
            ._StrSql &= ",Sal_TbInputDetailAllHokm"
            ._StrSql &= " having "
            ._StrSql &= "CodePardakht=" & 115
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " and ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= " and Serial=" & Serial_Last_Tadil
            ._StrSql &= ") as tab "
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",Sal_TbInputDetailAllHokm"

            ._StrSql &= ") as tab_Last_Fi_TafavotBandYe98"

            ._StrSql &= " inner join ("
            ._StrSql &= " Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= " ,coalesce(max(Score),0) as Score"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= " group by ID_TbPrs"
            ._StrSql &= ",CodePardakht"
            ._StrSql &= " having "
            ._StrSql &= "CodePardakht=" & 115
            If ._lstParameterName.Contains("@ID_TbPrs") Then
                ._StrSql &= " and ID_TbPrs=@ID_TbPrs"
            End If
            ._StrSql &= ") as tab_Max_Score_TafavotBandYe98 on "
            ._StrSql &= "tab_Max_Score_TafavotBandYe98.ID_TbPrs"
            ._StrSql &= "=tab_Last_Fi_TafavotBandYe98.ID_TbPrs"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            Dim Max_Score_TafavotBandYe98 As Double
            Dim Last_Fi_TafavotBandYe98 As Integer
            Dim Year_Last_Fi_TafavotBandYe98 As Integer
            Dim tab_Tb_Last_TafavotBandYe98 As DataTable
            tab_Tb_Last_TafavotBandYe98 = New DataTable("tab_Tb_Last_TafavotBandYe98")
            ._ReadData(tab_Tb_Last_TafavotBandYe98, _TypeDataBase.FromTemp, "", False)
            Max_Score_TafavotBandYe98 = 0
            Last_Fi_TafavotBandYe98 = 0
            ' The one-row rule and the defaults of 0, 0 and 1388 match those of the Tadil values.
            Year_Last_Fi_TafavotBandYe98 = 1388
            If tab_Tb_Last_TafavotBandYe98.Rows.Count = 1 Then
                Max_Score_TafavotBandYe98 = IIf(IsDBNull(tab_Tb_Last_TafavotBandYe98.Rows(0).Item("Max_Score_TafavotBandYe98")), 0, tab_Tb_Last_TafavotBandYe98.Rows(0).Item("Max_Score_TafavotBandYe98"))
                Last_Fi_TafavotBandYe98 = IIf(IsDBNull(tab_Tb_Last_TafavotBandYe98.Rows(0).Item("Last_Fi_TafavotBandYe98")), 0, tab_Tb_Last_TafavotBandYe98.Rows(0).Item("Last_Fi_TafavotBandYe98"))
                Year_Last_Fi_TafavotBandYe98 = IIf(IsDBNull(tab_Tb_Last_TafavotBandYe98.Rows(0).Item("Year_Last_Fi_TafavotBandYe98")), 0, tab_Tb_Last_TafavotBandYe98.Rows(0).Item("Year_Last_Fi_TafavotBandYe98"))
            End If

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''Tafavot Tatbigh'
            ._StrSql = " Select 1 From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88"
            ' Temp_..._Tb_TafavotTatbigh_88 is dropped and rebuilt like the other Temp_ tables.
            _FlgExist = ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            If _FlgExist = True Then
                ._StrSql = " Drop Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88"
                ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
            End If
            ._StrSql = " Create Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88("
            ._StrSql &= "ID_TbPrs numeric(18,0) Null,"
            ._StrSql &= "Serial numeric(18,0) Null,"
            ._StrSql &= "_Calc numeric(18,0) Null,"
            ._StrSql &= "Type_TbInputHeaderAllHokm numeric(18,0) Null,"
            ._StrSql &= "DtEjra nvarchar(1000) Null,"
            ._StrSql &= "Fi_TafavotTatbigh_88 numeric(18,0) Null,"
            ._StrSql &= "Fi_TafavotTatbigh_All numeric(18,0) Null,"
            ._StrSql &= "Zarib_Year numeric(18,2) Null)"
            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            ' A row is written for each Temp_ Tb37 row that is the latest decree of its person and
            ' type dated from 880101 up to before 901201 (six- or eight-digit form), is not
            ' GovahiPayan and has a non-zero Serial. A decree stored under several _Calc tags
            ' yields one row per tag.
            ._StrSql = " insert into Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88("
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",_Calc"
            ._StrSql &= ",Type_TbInputHeaderAllHokm"
            ._StrSql &= ",DtEjra"
            ._StrSql &= ",Fi_TafavotTatbigh_88"
            ._StrSql &= ",Zarib_Year)"
            ._StrSql &= "  Select "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",_Calc"
            ._StrSql &= ",Type_TbInputHeaderAllHokm"
            ._StrSql &= ",DtEjra"
            ' A null Fi is stored as 0 and a null Zarib_Year as 1.
            ._StrSql &= " ,coalesce( Fi,0) as  Fi_TafavotTatbigh_88"
            ._StrSql &= " ,coalesce( Zarib_Year,1) as  Zarib_Year"
            ._StrSql &= " From "

            ._StrSql &= " ( Select "
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Serial as Serial"
            ._StrSql &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm as Type_TbInputHeaderAllHokm"
            ._StrSql &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra as DtEjra"
            ._StrSql &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37._Calc as _Calc"
            ' Fi_TafavotTatbigh_88 = summed Fi / ((code-86 Fi / code-86 Score) / year
            ' coefficient). With a sum of 900,000, a code-86 Fi of 3,000,000 with Score 1,500, and
            ' a coefficient of 1,000, this is 900,000 / (2,000 / 1,000) = 450,000. Without a
            ' code-86 row the divisor reduces to Zarib/Zarib = 1, so Fi is the plain sum. nullif
            ' makes a Score of 0 count as 1.
            ._StrSql &= ",(Tb77.Fi"
            ._StrSql &= "/((coalesce(Tb_Shoghl.Fi,Tab_Zarib.Zarib)/coalesce(nullif(Tb_Shoghl.Score,0),1))/Tab_Zarib.Zarib)) as Fi"
            ' Zarib_Year is the code-86 amount per point, 2,000 in the example above, or 0 when
            ' there is no code-86 row.
            ._StrSql &= ",coalesce(Tb_Shoghl.Fi,0)/coalesce(nullif(Tb_Shoghl.Score,0),1) as Zarib_Year"
            ._StrSql &= ",(coalesce(Tb_Shoghl.Fi,0)/coalesce(nullif(Tb_Shoghl.Score,0),1))/Tab_Zarib.Year as Value "
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"

            ._StrSql &= " inner Join "
            ._StrSql &= "(Select ID_TbPrs"
            ._StrSql &= ",Type_TbInputHeaderAllHokm"
            ._StrSql &= ",max(Serial) as Serial From "
            ._StrSql &= "(Select ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",Type_TbInputHeaderAllHokm"

            ._StrSql &= " from Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 where "
            ._StrSql &= "ID_TbPrs=@ID_TbPrs and "
            ._StrSql &= "((convert(numeric(18,0),DtEjra)>=880101 and "
            ._StrSql &= "convert(numeric(18,0),DtEjra)< 901201 ) "
            ._StrSql &= " or "
            ._StrSql &= "(convert(numeric(18,0),DtEjra)>=13880101 and "
            ._StrSql &= " convert(numeric(18,0),DtEjra)< 13901201 )) "
            ._StrSql &= " and "
            ._StrSql &= "EventCode"
            ._StrSql &= "<>" & ClsGlobal.TypeDate.GovahiPayan
            ._StrSql &= " and "
            ._StrSql &= "Serial <> 0 "
            ._StrSql &= " ) as tab "
            ._StrSql &= " group by tab.ID_TbPrs"
            ._StrSql &= ",tab.Type_TbInputHeaderAllHokm"
            ._StrSql &= " ) as tab on "
            ._StrSql &= "Tab.ID_TbPrs="
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
            ._StrSql &= " and "
            ._StrSql &= "Tab.Serial="
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Serial"
            ._StrSql &= " and "
            ._StrSql &= "Tab.Type_TbInputHeaderAllHokm="
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"

            ' The summed Fi adds pay codes 90, 22 and 23 per person, Serial and detail type. The
            ' inner level sums per code and the outer level adds the codes together.
            ._StrSql &= " left outer join "
            ._StrSql &= "( Select sum(Fi) as Fi"
            ._StrSql &= ",ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",Type_TbInputDetailAllHokm"
            ._StrSql &= " From "
            ._StrSql &= "( Select sum(Fi) as Fi"
            ._StrSql &= ",ID_TbPrs as ID_TbPrs"
            ._StrSql &= ",Serial as Serial"
            ._StrSql &= ",Type_TbInputDetailAllHokm as Type_TbInputDetailAllHokm"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= " group by "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",CodePardakht"
            ._StrSql &= ",Type_TbInputDetailAllHokm"
            ._StrSql &= " Having "
            ._StrSql &= "ID_TbPrs=@ID_TbPrs"
            ._StrSql &= " and "
            ._StrSql &= "CodePardakht in ( "
            ._StrSql &= 90
            ._StrSql &= "," & 22
            ._StrSql &= "," & 23 & ")"

            ._StrSql &= ") as tab "
            ._StrSql &= " group by "
            ._StrSql &= "ID_TbPrs"
            ._StrSql &= ",Serial"
            ._StrSql &= ",Type_TbInputDetailAllHokm"
            ._StrSql &= ") as Tb77"
            ._StrSql &= " on Tab.ID_TbPrs"
            ._StrSql &= " = Tb77.ID_TbPrs"
            ._StrSql &= " and Tab.Serial"
            ._StrSql &= " = Tb77.Serial"
            ._StrSql &= " and Tab.Type_TbInputHeaderAllHokm"
            ._StrSql &= " = Tb77.Type_TbInputDetailAllHokm"

            ' Tb_Shoghl is the Temp_ Tb77 row with pay code 86 for the same decree.
            ._StrSql &= " left outer join "
            ._StrSql &= " Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as Tb_Shoghl "
            ._StrSql &= " on Tab.ID_TbPrs"
            ._StrSql &= " = Tb_Shoghl.ID_TbPrs"
            ._StrSql &= " and Tab.Serial"
            ._StrSql &= " = Tb_Shoghl.Serial"
            ._StrSql &= " and Tab.Type_TbInputHeaderAllHokm"
            ._StrSql &= " = Tb_Shoghl.Type_TbInputDetailAllHokm"
            ._StrSql &= " and Tb_Shoghl.CodePardakht=" & 86

            ._StrSql &= " left outer join (  "

            ' The year coefficients come from ClsGlobal.Calc_Zarib for 1388, 1389 and 1390. The Do
            ' loop tests after its body, so it runs three times here.
            _Ri = 1388
            Do
                ._StrSql &= " Select " & _Ri & " as Year "
                ._StrSql &= "," & ClsGlobal.Calc_Zarib(_Ri, 0) & " as Zarib "
                ._StrSql &= " union "
                _Ri = _Ri + 1
            Loop While _Ri <= 1390

            ' Remove starts one character before the trailing " union " and takes seven
            ' characters. This drops the final space of " as Zarib " and the word "union" but
            ' keeps one space, so the UNION list ends with a SELECT.
            ._StrSql = ._StrSql.Remove(._StrSql.Length - " union ".Length - 1, " union ".Length)
            ._StrSql &= " ) as Tab_Zarib on "
            ' The coefficient is matched on the first four characters of DtEjra. An eight-digit
            ' 13890105 gives 1389, while a six-digit 890105 gives 8901 and finds no match, which
            ' leaves Fi null and so stored as 0.
            ._StrSql &= "substring(Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra,1,4)"
            ._StrSql &= "=Tab_Zarib.Year"
            ._StrSql &= ") as Tab1 "

            ._ExecuteData(_TypeDataBase.FromTemp, "", False)

            Dim _S_Value_Hoghogh As String = String.Empty


            Dim _S_Value_Zarib As String = String.Empty
            Dim _TablesName As String = String.Empty
            Dim _StrCodePardakht1 As String = String.Empty
            Dim _Fi As String = String.Empty
            Dim _Score As String = String.Empty
            Dim _S_Create_Table_Value_Hoghogh As String = String.Empty
            Dim _S_Create_Table_Value_Hoghogh_For_Insert As String = String.Empty
            Dim _S_Create_Table_Value_Hoghogh_For_Select As String = String.Empty

            Dim _S_Join_RightTb37_LeftTb77_Hoghogh As String = String.Empty
            Dim _S_Join_RightTb77_LeftTb37_Hoghogh As String = String.Empty
            ' Pay-code positions run from 1 to the position of CodePardakht._None minus 1. They
            ' are spread over block tables of _Count_Code positions each, and each block table is
            ' named with the position it starts at.
            Dim _Count_Code As Integer = 5
            Dim _st As Integer = 1
            Dim _nd As Integer = (_GetPosition_For_CodePardakht_All(CodePardakht._None) - 1)
            For I = _st To _nd Step _Count_Code
                ' Each block table's name is recorded in _lst_Tables_Temp.
                _lst_Tables_Temp.Add("Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I)

                ' Each block table starts with the decree keys and gains five columns per
                ' position, each suffixed with the position number, such as Fi8 and Score8.
                _S_Create_Table_Value_Hoghogh = " Create Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & "("
                _S_Create_Table_Value_Hoghogh &= "Code numeric(18,0) Null"
                _S_Create_Table_Value_Hoghogh &= ",ID_TbPrs numeric(18,0) Null"
                _S_Create_Table_Value_Hoghogh &= ",Serial numeric(18,0) Null"
                _S_Create_Table_Value_Hoghogh &= ",Sal_TbInputDetailAllHokm numeric(18,0) Null"
                _S_Create_Table_Value_Hoghogh &= ",Type_TbInputDetailAllHokm numeric(18,0) Null"

                _S_Create_Table_Value_Hoghogh_For_Insert = " Insert into Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & "("
                _S_Create_Table_Value_Hoghogh_For_Insert &= "ID_TbPrs"
                _S_Create_Table_Value_Hoghogh_For_Insert &= ",Serial"
                _S_Create_Table_Value_Hoghogh_For_Insert &= ",Code"
                _S_Create_Table_Value_Hoghogh_For_Insert &= ",Sal_TbInputDetailAllHokm"
                _S_Create_Table_Value_Hoghogh_For_Insert &= ",Type_TbInputDetailAllHokm"

                ' The fourth selected value fills Sal_TbInputDetailAllHokm with the first four
                ' characters of DtEjra, for example 1399 from 13990105.
                _S_Create_Table_Value_Hoghogh_For_Select = " Select Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
                _S_Create_Table_Value_Hoghogh_For_Select &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Serial"
                _S_Create_Table_Value_Hoghogh_For_Select &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Code"
                _S_Create_Table_Value_Hoghogh_For_Select &= ",Substring(DtEjra,1,4)"
                _S_Create_Table_Value_Hoghogh_For_Select &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"

                _StrCodePardakht1 = " Delete From  Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 where CodePardakht in (0"
                _S_Value_Hoghogh = String.Empty
                _TablesName = String.Empty

                ' Rows come from Temp_ Tb37 without RamzaniUse decrees. The subquery is aliased
                ' back to the Temp_ Tb37 name so that join conditions written with that name still
                ' resolve.
                _S_Join_RightTb37_LeftTb77_Hoghogh = " From ( Select * From  Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"

                _S_Join_RightTb37_LeftTb77_Hoghogh &= " where Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse
                _S_Join_RightTb37_LeftTb77_Hoghogh &= ") as Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"

                Dim J As Integer = 1
                ' J counts up from 1 while the position I+J-1 is below _None and J is not a
                ' multiple of 6. One block therefore takes at most five positions, J from 1 to 5.
                While (J + (I - 1)) < _GetPosition_For_CodePardakht_All(CodePardakht._None) And Not (J Mod (_Count_Code + 1) = 0)

                    ' _TablesName is the alias under which Temp_ Tb77 is joined for this position.
                    ' _Fi and _Score are the report names that the position's Fi and Score take in
                    ' the final query.
                    _TablesName = _GetNamesItem_For_Position((I + (J - 1)), "TablesName", False)
                    _Fi = _GetNamesItem_For_Position((I + (J - 1)), "Fi", True)
                    _Score = _GetNamesItem_For_Position((I + (J - 1)), "Score", True)
                    _S_Create_Table_Value_Hoghogh &= ",ID_TbInputDetailAllHokm" & (I + (J - 1)) & " numeric(18,0) Null"
                    _S_Create_Table_Value_Hoghogh &= ",CodePardakht" & (I + (J - 1)) & " numeric(18,0) Null"
                    _S_Create_Table_Value_Hoghogh &= ",Fi" & (I + (J - 1)) & " numeric(18,0) Null"
                    _S_Create_Table_Value_Hoghogh &= ",Score" & (I + (J - 1)) & " numeric(18,11) Null"
                    _S_Create_Table_Value_Hoghogh &= ",DtTimeModified" & (I + (J - 1)) & " numeric(18,0) Null"

                    _S_Create_Table_Value_Hoghogh_For_Insert &= ",ID_TbInputDetailAllHokm" & (I + (J - 1))
                    _S_Create_Table_Value_Hoghogh_For_Insert &= ",CodePardakht" & (I + (J - 1))
                    _S_Create_Table_Value_Hoghogh_For_Insert &= ",Fi" & (I + (J - 1))
                    _S_Create_Table_Value_Hoghogh_For_Insert &= ",Score" & (I + (J - 1))
                    _S_Create_Table_Value_Hoghogh_For_Insert &= ",DtTimeModified" & (I + (J - 1))

                    _S_Create_Table_Value_Hoghogh_For_Select &= "," & _TablesName & ".ID_TbInputDetailAllHokm"
                    _S_Create_Table_Value_Hoghogh_For_Select &= "," & _TablesName & ".CodePardakht"
                    _S_Create_Table_Value_Hoghogh_For_Select &= "," & _TablesName & ".Fi"
                    _S_Create_Table_Value_Hoghogh_For_Select &= "," & _TablesName & ".Score"
                    _S_Create_Table_Value_Hoghogh_For_Select &= "," & _TablesName & ".DtTimeModified"

                    _StrCodePardakht1 &= "," & _GetCodePardakht_For_Position_Contain_All((I + (J - 1)), _YearHDataMin)


                    _S_Join_RightTb37_LeftTb77_Hoghogh &= " left outer join " _
                                                       & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & " as " & _TablesName & " on "
                    ' The code match for the position comes from
                    ' _GetCondition_ValueCodePardakht_For_Position, applied to the alias's
                    ' CodePardakht. Person, Serial and type are compared through coalesce(…,0), so
                    ' null keys on both sides compare as equal zeros.
                    _S_Join_RightTb37_LeftTb77_Hoghogh &= _GetCondition_ValueCodePardakht_For_Position((I + (J - 1)), "", _TablesName & ".CodePardakht", False, True, True)
                    _S_Join_RightTb37_LeftTb77_Hoghogh &= " and coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".ID_TbPrs,0)="
                    _S_Join_RightTb37_LeftTb77_Hoghogh &= " coalesce(" & _TablesName & ".ID_TbPrs,0)"
                    _S_Join_RightTb37_LeftTb77_Hoghogh &= " and coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Serial,0)="
                    _S_Join_RightTb37_LeftTb77_Hoghogh &= " coalesce(" & _TablesName & ".Serial,0)"
                    _S_Join_RightTb37_LeftTb77_Hoghogh &= " and coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Type_TbInputHeaderAllHokm,0)="
                    _S_Join_RightTb37_LeftTb77_Hoghogh &= " coalesce(" & _TablesName & ".Type_TbInputDetailAllHokm,0)"

                    ' _S_Value_Zarib is not reset between blocks. It collects, for every position
                    ' in every block, the final SELECT columns read from that block table, such as
                    ' Temp_..._Tb776.Fi8 under the position's Fi name.
                    _S_Value_Zarib &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".ID_TbInputDetailAllHokm" & (I + (J - 1))
                    _S_Value_Zarib &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".CodePardakht" & (I + (J - 1))
                    _S_Value_Zarib &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Fi" & (I + (J - 1)) & " as " & _Fi
                    _S_Value_Zarib &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Score" & (I + (J - 1)) & " as " & _Score
                    _S_Value_Zarib &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".DtTimeModified" & (I + (J - 1))

                    J += 1
                End While

                ' Any earlier block table with this name is dropped before the new CREATE runs.
                ._StrSql = " Select 1 From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I
                _FlgExist = ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
                If _FlgExist = True Then
                    ._StrSql = " Drop Table Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I
                    ._ExecuteDatabase(_TypeDataBase.FromTemp, "", False)
                End If

                _S_Create_Table_Value_Hoghogh &= ")"
                ._StrSql = _S_Create_Table_Value_Hoghogh
                ._ExecuteData(_TypeDataBase.FromTemp, "", False)

                _S_Create_Table_Value_Hoghogh_For_Insert &= ")"
                ' The block INSERT is the column list, the select list and the FROM/join text
                ' joined together. The two lists follow the same order: the keys, then five
                ' columns per position.
                _S_Join_RightTb37_LeftTb77_Hoghogh = _S_Create_Table_Value_Hoghogh_For_Insert & _S_Create_Table_Value_Hoghogh_For_Select & _S_Join_RightTb37_LeftTb77_Hoghogh
                ._StrSql = _S_Join_RightTb37_LeftTb77_Hoghogh
                ._ExecuteData(_TypeDataBase.FromTemp, "", False)

                _StrCodePardakht1 &= ")"


                ._StrSql = _StrCodePardakht1
                ' Each block table also gets a left join in the final query, matched to the decree
                ' by person, Serial and type under the same coalesce rule.
                _S_Join_RightTb77_LeftTb37_Hoghogh &= " left outer join Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & " on " & _
                      " coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".ID_TbPrs,0)=" & _
                       " coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".ID_TbPrs,0)" & _
                       " and coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Serial,0)=" & _
                       " coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Serial,0)" & _
                       " and coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Type_TbInputHeaderAllHokm,0)=" & _
                       " coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77" & I & ".Type_TbInputDetailAllHokm,0)"


            Next
            '''''''''''''''''End For'''

            ._StrSql = " Select "

            ' This is the main branch of the report. Each Temp_ Tb37 decree that has a
            ' Parameter_Tb37 row gets its header columns under report names (Code as EmpID, Post
            ' as SazPostDescription and so on). Nulls become 0 or empty text, and each pay-code
            ' position adds one Fi and one Score column from the block tables.
            ._StrSql &= " coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Serial,0) as Serial"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".ID_TbPrs,0) as ID_TbPrs"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".DtEjra,0) as DtEjra"

            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".DtEjra,0) as StartDate"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".EndDate,Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".DtEjra) as EndDate"
            ' A missing _Calc falls back to the main timeline tag, "1" joined to _CurrentMantaghe.
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & "._Calc,1" & _CurrentMantaghe & ") as _Calc"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Per,0" _
                                     & ") as Per"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Code,0) as EmpID"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Post,'') as SazPostDescription"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".EventCode,0) as EventCode"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".CodePost,0) as SazPostCode"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".RotbehShoghli,0) as RotbehShoghli"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".PerfectTalent,0) as PerfectTalent"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Tabaghe,0) as Tabageh"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Raste_TbInputHeaderAllHokm,0) as RasteType"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".TypeEstekhdam_TbInputHeaderAllHokm,0) as EmployeeServiceType"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".TypeIsar_TbInputHeaderAllHokm,'') as IsargarType"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".RotbeHerfei,0) as RotbehShoghliHerfe"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".GradeRotbe,0) as Rotbe"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Rank,0) as Rank"
            ' Course holds the group number from tab_Course rather than the stored value, and 0
            ' when the stored value has no match.
            ._StrSql &= ",coalesce(tab_Course.Course,0) as Course"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".ChildNo,0) as ChildNo"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".YearGov,0) as YearGov"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".MonthGov,0) as MonthGov"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".DayGov,0) as DayGov"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".YearErfaghi,0) as YearErfaghi"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".MonthErfaghi,0) as MonthErfaghi"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".DayErfaghi,0) as DayErfaghi"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Yearbaz,0) as Yearbaz"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Monthbaz,0) as Monthbaz"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Daybaz,0) as Daybaz"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".NoSodor,'0') as NoSodor"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".DtSodor,0) as DtSodor"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".ReshteShoghli,0) as MainJobBranchDescription"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".ReshteMadrak, '') as EducationMajorDescription"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".Madrak,0) as Madrak"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".StatusTaahol,0) as MarriageStatus"

            ' The Tadil and TafavotBandYe98 values are written into the text as literals, so every
            ' row of the query carries the same numbers.
            ._StrSql &= "," & Last_Fi_Tadil & " as Last_Fi_Tadil"
            ._StrSql &= "," & Max_Score_Tadil & " as Max_Score_Tadil"
            ._StrSql &= "," & Year_Last_Fi_Tadil & " as Year_Last_Fi_Tadil"

            ._StrSql &= "," & Last_Fi_TafavotBandYe98 & " as Last_Fi_TafavotBandYe98"
            ._StrSql &= "," & Max_Score_TafavotBandYe98 & " as Max_Score_TafavotBandYe98"
            ._StrSql &= "," & Year_Last_Fi_TafavotBandYe98 & " as Year_Last_Fi_TafavotBandYe98"

            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".BandZ_TbInputHeaderAllHokm,0) as BandZ"
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37" & ".FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm,0) as FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

            ' Fi_TafavotTatbigh_88 is 0 for decrees whose person and type have no TafavotTatbigh
            ' row.
            ._StrSql &= ",coalesce(" & "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88" & ".Fi_TafavotTatbigh_88 ,0) as Fi_TafavotTatbigh_88"

            ._StrSql &= _S_Value_Zarib
            ' The inner query joins Temp_ Tb37 to Parameter_Tb37 on all four keys to add EndDate
            ' and Per. It then takes the Temp_ Tb37 name as its alias, which the block joins and
            ' the select list refer to.
            ._StrSql &= " From ( Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Header)
            ._StrSql &= " ,Parameter_Tb37._Calc as _Calc"
            ._StrSql &= " ,Parameter_Tb37.EndDate as EndDate"
            ._StrSql &= " ,Parameter_Tb37.Per as Per"
            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"

            ._StrSql &= " inner join Parameter_Tb37 on "
            ._StrSql &= "Tb37.ID_TbPrs"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37.ID_TbPrs"
            ._StrSql &= " and "
            ._StrSql &= "Tb37.Serial"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37.Serial"
            ._StrSql &= " and "
            ._StrSql &= "Tb37.Type_TbInputHeaderAllHokm"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37.Type_TbInputHeaderAllHokm"
            ._StrSql &= " and "
            ._StrSql &= "Tb37._Calc"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37._Calc"

            ._StrSql &= ") as Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"

            ' One left join is added here for each block table.
            ._StrSql &= _S_Join_RightTb77_LeftTb37_Hoghogh

            ._StrSql &= " Left Outer join "
            ' Joined on the person and the decree type, so each report row picks up the
            ' Tb_TafavotTatbigh_88 row of its own type.
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88"
            ._StrSql &= " on "
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
            ._StrSql &= "=Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88.ID_TbPrs"
            ._StrSql &= " and Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"
            ._StrSql &= "=Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb_TafavotTatbigh_88.Type_TbInputHeaderAllHokm"

            Dim _str_Tab_Course As String = String.Empty
            ' tab_Course maps each ClsGlobal._All_Course value to a group. The value 20 gives 1;
            ' 3, 15, 16, 31, 46 and 47 give 2; the eighteen values in the second list give 3;
            ' every other value gives 0.
            For Each X As Integer In [Enum].GetValues(GetType(ClsGlobal._All_Course))
                _str_Tab_Course &= " Select " & X & " as Col963"

                If X = 3 Or X = 15 Or X = 46 Or X = 16 Or X = 47 Or X = 31 Or X = 31 Then
                    _str_Tab_Course &= "," & 2 & " as Course"
                ElseIf X = 12 Or X = 7 Or X = 34 Or X = 6 Or X = 25 Or X = 37 Or X = 30 Or X = 5 Or X = 19 Or
                        X = 48 Or X = 49 Or X = 35 Or X = 33 Or X = 26 Or X = 36 Or X = 4 Or X = 32 Or X = 45 Then
                    _str_Tab_Course &= "," & 3 & " as Course"
                ElseIf X = 20 Then
                    _str_Tab_Course &= "," & 1 & " as Course"
                Else
                    _str_Tab_Course &= ", 0 as Course"
                End If
                _str_Tab_Course &= " union "
            Next
            ' The last " union " is cut off so the derived table ends with a SELECT.
            _str_Tab_Course = _str_Tab_Course.Remove(_str_Tab_Course.Length - " union ".Length, " union ".Length)
            ._StrSql &= " left outer join "
            ._StrSql &= "(" & _str_Tab_Course & ") as tab_Course on "
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Course"
            ._StrSql &= " = "
            ._StrSql &= "tab_Course.Col963"
            ' Only rows with a non-zero Fi at the HaghShoghl position are kept. The table suffix
            ' and the column suffix are both that position number, and coalesce makes an unmatched
            ' position count as 0.
            ._StrSql &= " where "
            ._StrSql &= "Coalesce(Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77"
            ._StrSql &= _GetPosition_For_CodePardakht_All(CodePardakht.HaghShoghl)
            ._StrSql &= ".Fi"
            ._StrSql &= _GetPosition_For_CodePardakht_All(CodePardakht.HaghShoghl)
            ._StrSql &= ",0)" & "<>0"

            ' The branch above is wrapped in a SELECT whose column list comes from
            ' ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand, then combined
            ' with a second branch by UNION. UNION requires both sides to produce the same number
            ' of columns in the same order.
            ._StrSql = "Select * from (  Select " & ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand(True, False, False) & " from (" & ._StrSql & ") as Tab "

            ._StrSql &= " union "

            ' The second branch adds decrees that have no non-zero pay code in _None_Hoghogh.
            ' Their header values are shown with amounts, scores, coefficients and Per set to 0.
            ._StrSql &= "Select Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Serial"
            ._StrSql &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
            ._StrSql &= ",Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra"
            ' StartDate splits DtEjra into characters 1-4, 5-6 and 7-8 and puts
            ' ClsGlobal._Dt_Seplator between them. With "/" as the separator, 13990105 becomes
            ' 1399/01/05. EndDate is formatted the same way from Parameter_Tb37.
            ._StrSql &= ",substring(convert(nvarchar(10),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra),1,4)+'" & ClsGlobal._Dt_Seplator _
                     & "'+substring(convert(nvarchar(10),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra),5,2)+'" & ClsGlobal._Dt_Seplator _
                     & "'+substring(convert(nvarchar(10),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra),7,2) as StartDate"
            ._StrSql &= ",substring(convert(nvarchar(10),Parameter_Tb37.EndDate),1,4)+'" & ClsGlobal._Dt_Seplator _
                     & "'+substring(convert(nvarchar(10),Parameter_Tb37.EndDate),5,2)+'" & ClsGlobal._Dt_Seplator _
                     & "'+substring(convert(nvarchar(10),Parameter_Tb37.EndDate),7,2) as EndDate"
            ._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37._Calc,1" & _CurrentMantaghe & ") as _Calc"
            ' Per is 0 in this branch instead of the Parameter_Tb37 value.
            ._StrSql &= ",0 as Per"
            ._StrSql &= ",Coalesce(Code,0) as Code"
            ._StrSql &= ",Post"
            ._StrSql &= ",EventCode"
            ._StrSql &= ",CodePost"
            ._StrSql &= ",RotbehShoghli"
            ._StrSql &= ",Coalesce(PerfectTalent,0) as PerfectTalent"
            ._StrSql &= ",Tabaghe"
            ._StrSql &= ",Raste_TbInputHeaderAllHokm"
            ._StrSql &= ",TypeEstekhdam_TbInputHeaderAllHokm"
            ._StrSql &= ",TypeIsar_TbInputHeaderAllHokm"
            ._StrSql &= ",RotbeHerfei"
            ._StrSql &= ",GradeRotbe"
            ._StrSql &= ",Rank"
            ._StrSql &= ",0 as Course"
            ._StrSql &= ",Coalesce(ChildNo,0) as ChildNo"
            ._StrSql &= ",Coalesce(YearGov,0) as YearGov"
            ._StrSql &= ",Coalesce(MonthGov,0) as MonthGov"
            ._StrSql &= ",Coalesce(DayGov,0) as DayGov"
            ._StrSql &= ",Coalesce(YearErfaghi,0) as YearErfaghi"
            ._StrSql &= ",Coalesce(MonthErfaghi,0) as MonthErfaghi"
            ._StrSql &= ",Coalesce(DayErfaghi,0) as DayErfaghi"
            ._StrSql &= ",Coalesce(Yearbaz,0) as Yearbaz"
            ._StrSql &= ",Coalesce(Monthbaz,0) as Monthbaz"
            ._StrSql &= ",Coalesce(Daybaz,0) as Daybaz"
            ._StrSql &= ",NoSodor"
            ._StrSql &= ",DtSodor"
            ._StrSql &= ",ReshteShoghli"
            ._StrSql &= ",ReshteMadrak"
            ._StrSql &= ",0 as Madrak"
            ._StrSql &= ",Coalesce(StatusTaahol,0) as StatusTaahol"

            ._StrSql &= "," & Last_Fi_Tadil & " as Last_Fi_Tadil"
            ._StrSql &= "," & Max_Score_Tadil & " as Max_Score_Tadil"
            ._StrSql &= "," & Year_Last_Fi_Tadil & " as Year_Last_Fi_Tadil"

            ._StrSql &= "," & Last_Fi_TafavotBandYe98 & " as Last_Fi_TafavotBandYe98"
            ._StrSql &= "," & Max_Score_TafavotBandYe98 & " as Max_Score_TafavotBandYe98"
            ._StrSql &= "," & Year_Last_Fi_TafavotBandYe98 & " as Year_Last_Fi_TafavotBandYe98"

            ._StrSql &= ",BandZ_TbInputHeaderAllHokm"
            ._StrSql &= ",FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
            ._StrSql &= ",0 as Fi_TafavotTatbigh_88"

            ' For each pay-code position that has a Fi name, a zero Fi column and a zero Score
            ' column are added in position order. These columns and the fixed ones around them
            ' must stay in the order of the view column list used by the first branch.
            For Ri = 1 To (_GetPosition_For_CodePardakht_All(CodePardakht._None) - 1)
                _Fi = _GetNamesItem_For_Position(Ri, "Fi", True)
                _Score = _GetNamesItem_For_Position(Ri, "Score", True)

                If Not IsNothing(_Fi) Then
                    ._StrSql &= ",0 as " & _Fi
                    ._StrSql &= ",0 as " & _Score
                End If

            Next

            ' The summary and coefficient columns are all written as 0 in this branch.
            ._StrSql &= ",0 as Sum_Fi_All"
            ._StrSql &= ",0 As Sum_Score_All"
            ._StrSql &= ",0 As Fi_TafavotTatbigh_All"
            ._StrSql &= ",0 as Sum_Fi_Vige"
            ._StrSql &= ",0 As Sum_Score_Vige"
            ._StrSql &= ",0 As Sum_Score_Tarmim"
            ._StrSql &= ",0 as Zarib_Vige"
            ._StrSql &= ",0 as Zarib_RotbrBandi"
            ._StrSql &= ",0 as Zarib_Year"

            ._StrSql &= " From Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
            ._StrSql &= " inner join Parameter_Tb37"
            ' The ON clause also carries the RamzaniUse exclusion and the date bounds. The key
            ' match to Parameter_Tb37 comes last and includes _Calc.
            ._StrSql &= " on Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse

            ' NOT IN against _None_Hoghogh, matched on person and type, keeps only decrees whose
            ' Serial has no non-zero pay code.
            ._StrSql &= " and Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Serial not in ( "
            ._StrSql &= " Select Serial From _None_Hoghogh "
            ._StrSql &= " where _None_Hoghogh.ID_TbPrs"
            ._StrSql &= " = Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
            ._StrSql &= " and _None_Hoghogh.Type_TbInputDetailAllHokm"
            ._StrSql &= " = Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"
            ._StrSql &= " and _None_Hoghogh.Type_TbInputDetailAllHokm<>" & ClsGlobal.TypeHokm.RamzaniUse & ")"

            ' These are the same six/eight-digit date bounds as in branch 1 of the Temp_ Tb37
            ' insert, but here DtEjra is converted to a number before the comparison. The start
            ' bound is skipped only when the text is exactly "0".
            If _Var_DtEjra <> "0" Then
                ._StrSql &= " and  ((" & "convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & ") > " & IIf(_Var_DtEjra.Length > 6, _Var_DtEjra.Substring(_Var_DtEjra.Length - 6), _Var_DtEjra) _
                                & " and " & "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & "))<7)" _
                                & " or ( " & _
                                "convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & ") > " & _Var_DtEjra _
                                & " and " & "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & "))>6))"
            End If

            ' The end bound is inclusive and is skipped when _Var_DtEnd converts to 0.
            If _Var_DtEnd <> 0 Then
                ._StrSql &= " and  ((" & "convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & ") <= " & IIf(_Var_DtEnd.Length > 6, _Var_DtEnd.Substring(_Var_DtEnd.Length - 6), _Var_DtEnd) _
                                & " and " & "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & "))<7)" _
                                & " or ( " & _
                                "convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & ") <= " & _Var_DtEnd _
                                & " and " & "len(convert(numeric(18,0),Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.DtEjra" & "))>6))"
            End If
            ._StrSql &= " and "
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37.ID_TbPrs"
            ._StrSql &= " and "
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Serial"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37.Serial"
            ._StrSql &= " and "
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37.Type_TbInputHeaderAllHokm"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37.Type_TbInputHeaderAllHokm"
            ._StrSql &= " and "
            ._StrSql &= "Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37._Calc"
            ._StrSql &= " = "
            ._StrSql &= "Parameter_Tb37._Calc"
            ._StrSql &= ") as tab "

            ' The union is sorted by _Calc ascending, then by newest DtEjra and highest Serial.
            ' Rows with the same tag therefore stay together, newest decree first.
            ._StrSql &= " order by _Calc asc "
            ._StrSql &= ",DtEjra Desc "
            ._StrSql &= ",Serial Desc "

            ' The SQL text is returned without being run. It reads the Temp_ tables,
            ' Parameter_Tb37 and _None_Hoghogh built above, so it must run against the FromTemp
            ' database before another call rebuilds them.
            Return (._StrSql)
        End With

    End Function

#End Region

End Class
