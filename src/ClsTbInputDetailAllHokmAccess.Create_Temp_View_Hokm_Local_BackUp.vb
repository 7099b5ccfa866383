' Copies selected rows from Tb37 and Tb77 into two scratch tables in the temp database, then
' returns the text of a query that joins those tables into one wide row per copied header row. Any
' leftover tables are dropped first. The header table is then created and filled, then the detail
' table, and the query string is composed last. The returned text reads from the scratch tables
' and uses @ID_TbPrs, so the caller must run it while both tables exist and while that parameter
' is still held by objClsDataBase. _ToSqlNumber turns each date bound into an integer literal
' before it is placed in SQL text.
Partial Public Class ClsTbInputDetailAllHokmAccess

#Region "Local"
    ''' <summary>
    ''' The scratch table names are built from _Nserial and the machine name, so each pair of serial
    ''' and machine gets its own tables. For example, serial "12" on machine "PC-01" gives
    ''' Temp_12_PC_01_Tb37 and Temp_12_PC_01_Tb77. Hyphens are replaced so the name is valid as an
    ''' unquoted SQL identifier. The function runs the drop, create and insert statements itself,
    ''' but only returns the final SELECT without running it.
    ''' </summary>
    Public Shared Function _Create_Temp_View_Hokm_Local_BackUp(ByVal _Nserial As String, ByRef objClsDataBase As ClsDataBase, ByVal _Var_DtEjra As String, ByVal _Var_DtEnd As String, Optional ByVal _lst As List(Of Long) = Nothing) As String
        ' This is the caption-based list of Tb37 source columns. The first union branch of the
        ' header fill selects it, and the second branch asks for the same list again, so both
        ' branches yield the same columns.
        Dim _Select_Input_Details As String = ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
        Dim _CalcFi_ As String = String.Empty
        Dim _blnIsExist As Boolean = False
        Dim _strJoinPrs As String
        Const _intFirstPos As Integer = 5
        Dim _strWhere As String = String.Empty

        Dim _strJoinTemp As String
        Dim _strSelectFi, _strSelectScore, _strSelectRowKeshvari, _strSelectCodePardakht As String
        Dim i, intPosition As Integer
        ' The probe selects from the detail table. Its result decides whether the drop below runs,
        ' so a table left by an earlier call does not make the later CREATE fail.
        objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        _blnIsExist = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _blnIsExist = True Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If
        ' Both scratch tables are probed and dropped before either is created, so the two CREATE
        ' statements that follow never meet an existing table.
        objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        _blnIsExist = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        If _blnIsExist = True Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.FromTemp, "", False)
        End If
        ' Every column is nullable because the fill copies whatever the caption-based select
        ' yields. The column names must match the header names produced at the insert below, or
        ' that insert fails.
        objClsDataBase._StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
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

        objClsDataBase._StrSql &= "GradeRotbe numeric(18,0) null,"
        objClsDataBase._StrSql &= "Course numeric(18,0) null,"
        objClsDataBase._StrSql &= "Rank nvarchar(1000) null,"
        objClsDataBase._StrSql &= "EventCode numeric(18,0) null,"
        objClsDataBase._StrSql &= "Tabaghe nvarchar(100) null,"
        objClsDataBase._StrSql &= "ReshteShoghli nvarchar(1000) null,"
        objClsDataBase._StrSql &= "StatusTaahol nvarchar(1000) null,"
        objClsDataBase._StrSql &= "CodePost nvarchar(1000) null,"
        objClsDataBase._StrSql &= "DtTimeModified_TbInputHeaderAllHokm numeric(18,0) null,"
        ' _Calc stores the tag of the pick that brought the row in. It is 0 for rows taken from
        ' the date window, or 971, 972, 973, 981 or 992 for the fixed-range picks in the unions
        ' below.
        objClsDataBase._StrSql &= " _Calc numeric(18,0) null)"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        ' The insert column list is the Tb37 header list with the "Tb37." prefix removed and then
        ' lower-cased, followed by _Calc. Each of these names must exist in the table created just
        ' above.
        objClsDataBase._StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
        objClsDataBase._StrSql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb37.", "").ToLower

        objClsDataBase._StrSql &= ",_Calc)"
        ' Tb37 is inner-joined to a derived table Tab of (ID_TbPrs, Serial, _Calc) triples. A Tb37
        ' row is copied only when it matches a triple, and each copy carries that triple's _Calc.
        objClsDataBase._StrSql &= "Select " & _Select_Input_Details & " , Tab._Calc as _Calc From Tb37"
        objClsDataBase._StrSql &= " inner join "
        objClsDataBase._StrSql &= "( Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",Col606 as Serial"
        objClsDataBase._StrSql &= ", 0 as _Calc From "
        ' The first part of Tab takes every row of the requested person where Col1063 is not 1,
        ' tagged 0. It can be narrowed by the optional lower and upper bounds below.
        objClsDataBase._StrSql &= "Tb37 where Col381"
        objClsDataBase._StrSql &= "=@ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col1063"
        objClsDataBase._StrSql &= "<>" & 1
        ' A _Var_DtEjra of "0" means no lower bound. The bound is exclusive (">").
        If _Var_DtEjra <> "0" Then
            objClsDataBase._StrSql &= " and  (("
            objClsDataBase._StrSql &= "Tb37.Col378"
            ' Stored values of up to six digits are compared with the last six characters of the
            ' bound, and longer values with the full bound. For example, a bound of "13990101"
            ' becomes 990101 for short values and stays 13990101 for long ones. The length test in
            ' each branch keeps a value from being judged against the wrong form.
            objClsDataBase._StrSql += " > " + _ToSqlNumber(CStr(IIf(_Var_DtEjra.Length > 6, _Var_DtEjra.Substring(_Var_DtEjra.Length - 6), _Var_DtEjra)))
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= "Tb37.Col378"
            ' Decimal.Parse inside _ToSqlNumber throws on text that is not an integer. A malformed
            ' bound therefore stops the method here, after the header table has been created but
            ' before it is filled.
            objClsDataBase._StrSql &= " > " & _ToSqlNumber(_Var_DtEjra)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))>6))"
            ' DtEjra is added to the parameter lists here, while its value is also written into
            ' the SQL text as a literal in both branches above.
            objClsDataBase._lstParameterName.Add("DtEjra")
            objClsDataBase._lstParameterValue.Add(_Var_DtEjra)
        End If


        ' A _Var_DtEnd of zero means no upper bound. This bound is inclusive ("<="), and it uses
        ' the same six-digit versus longer split as the lower bound.
        If _Var_DtEnd <> 0 Then
            objClsDataBase._StrSql &= " and  (("
            objClsDataBase._StrSql &= "Tb37.Col378"
            objClsDataBase._StrSql += " <= " + _ToSqlNumber(CStr(IIf(_Var_DtEnd.Length > 6, _Var_DtEnd.Substring(_Var_DtEnd.Length - 6), _Var_DtEnd)))
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= "Tb37.Col378"
            objClsDataBase._StrSql &= " <= " & _ToSqlNumber(_Var_DtEnd)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))>6))"
        End If
        ' Each of the following union parts picks one Serial per person inside a fixed Col378
        ' range, excluding rows with Col1063 equal to 1. min takes the smallest serial and max the
        ' largest. If a person has serials 5 and 8 in the 970101 to 980101 range, the 971 pick
        ' takes 5 and the 973 pick takes 8. If only serial 5 exists, both picks take 5, and the
        ' header table receives that row twice, tagged 971 and 973.
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",min(Col606) as Serial"
        objClsDataBase._StrSql &= ", 971 as _Calc From "
        objClsDataBase._StrSql &= "( Select Col381"
        objClsDataBase._StrSql &= ",Col606"
        objClsDataBase._StrSql &= " from Tb37 where Col381"
        objClsDataBase._StrSql &= "=@ID_TbPrs"
        objClsDataBase._StrSql &= " and ("
        ' Each range is written in both the six-digit form and the eight-digit form of Col378, so
        ' rows stored either way are matched. The lower end is inclusive and the upper end
        ' exclusive.
        objClsDataBase._StrSql &= "(Col378<980101 and Col378>=970101)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Col378<13980101 and Col378>=13970101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col1063"
        objClsDataBase._StrSql &= "<>" & 1
        objClsDataBase._StrSql &= ")as tab "
        objClsDataBase._StrSql &= " Group by Col381"
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",max(Col606) as Serial"
        objClsDataBase._StrSql &= ", 972 as _Calc From "
        objClsDataBase._StrSql &= "( Select Col381"
        objClsDataBase._StrSql &= ",Col606"
        objClsDataBase._StrSql &= " from Tb37 where Col381"
        objClsDataBase._StrSql &= "=@ID_TbPrs"
        objClsDataBase._StrSql &= " and ("
        ' The 972 pick uses exact equality instead of a range. It takes the largest serial among
        ' the person's rows whose Col378 equals one of these two values.
        objClsDataBase._StrSql &= "(Col378=970102)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Col378=13970102))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col1063"
        objClsDataBase._StrSql &= "<>" & 1
        objClsDataBase._StrSql &= ")as tab "
        objClsDataBase._StrSql &= " Group by Col381"
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",max(Col606) as Serial"
        objClsDataBase._StrSql &= ", 973 as _Calc From "
        objClsDataBase._StrSql &= "( Select Col381"
        objClsDataBase._StrSql &= ",Col606"
        objClsDataBase._StrSql &= " from Tb37 where Col381"
        objClsDataBase._StrSql &= "=@ID_TbPrs"
        objClsDataBase._StrSql &= " and ("
        objClsDataBase._StrSql &= "(Col378<980101 and Col378>=970101)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Col378<13980101 and Col378>=13970101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col1063"
        objClsDataBase._StrSql &= "<>" & 1
        objClsDataBase._StrSql &= ")as tab "
        objClsDataBase._StrSql &= " Group by Col381"

        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",min(Col606) as Serial"
        objClsDataBase._StrSql &= ", 981 as _Calc From "
        objClsDataBase._StrSql &= "( Select Col381"
        objClsDataBase._StrSql &= ",Col606"
        objClsDataBase._StrSql &= " from Tb37 where Col381"
        objClsDataBase._StrSql &= "=@ID_TbPrs"
        objClsDataBase._StrSql &= " and ("
        ' This range starts where the 971 and 973 range ends, so no single Col378 value falls in
        ' both.
        objClsDataBase._StrSql &= "(Col378<990101 and Col378>=980101)"
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(Col378<13990101 and Col378>=13980101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col1063"
        objClsDataBase._StrSql &= "<>" & 1
        objClsDataBase._StrSql &= ")as tab "
        objClsDataBase._StrSql &= " Group by Col381"
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= " Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",max(Col606) as Serial"
        objClsDataBase._StrSql &= ", 992 as _Calc From "
        objClsDataBase._StrSql &= "( Select Col381"
        objClsDataBase._StrSql &= ",Col606"
        objClsDataBase._StrSql &= " from Tb37 where Col381"
        objClsDataBase._StrSql &= "=@ID_TbPrs"
        objClsDataBase._StrSql &= " and ("
        ' Unlike the other picks, the 992 pick tests only the eight-digit form. Six-digit Col378
        ' values never qualify here.
        objClsDataBase._StrSql &= "(Col378<14000101 and Col378>=13990101))"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col1063"
        objClsDataBase._StrSql &= "<>" & 1
        objClsDataBase._StrSql &= ")as tab "

        objClsDataBase._StrSql &= " Group by Col381"
        ' The join needs both person and serial to match, so each triple selects only the Tb37
        ' rows with exactly that ID_TbPrs and Col606.
        objClsDataBase._StrSql &= ") as Tab "
        objClsDataBase._StrSql &= " on "
        objClsDataBase._StrSql &= "Tb37.Col381"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col606"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Tab.Serial"
        ' This second branch repeats the tag-0 window selection with two extra constant columns
        ' inside Tab. The outer union compares only the selected Tb37 columns and _Calc, and it
        ' removes identical rows, so a header row matched by both branches is inserted once.
        objClsDataBase._StrSql &= " union "
        objClsDataBase._StrSql &= "Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " , Tab._Calc as _Calc From Tb37"
        objClsDataBase._StrSql &= " inner join "
        objClsDataBase._StrSql &= " ( Select Col381 as ID_TbPrs"
        objClsDataBase._StrSql &= ",Col606 as Serial"
        objClsDataBase._StrSql &= " , 0 as Zarib_Vige"
        objClsDataBase._StrSql &= " , 0 as Zarib_Year"
        objClsDataBase._StrSql &= ", 0 as _Calc From "
        objClsDataBase._StrSql &= "Tb37 where Col381"
        objClsDataBase._StrSql &= "=@ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col1063"
        objClsDataBase._StrSql &= "<>" & 1
        If _Var_DtEjra <> "0" Then
            objClsDataBase._StrSql &= " and  (("
            objClsDataBase._StrSql &= "Tb37.Col378"
            objClsDataBase._StrSql += " > " + _ToSqlNumber(CStr(IIf(_Var_DtEjra.Length > 6, _Var_DtEjra.Substring(_Var_DtEjra.Length - 6), _Var_DtEjra)))
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= "Tb37.Col378"
            objClsDataBase._StrSql &= " > " & _ToSqlNumber(_Var_DtEjra)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))>6))"
        End If

        If _Var_DtEnd <> 0 Then
            objClsDataBase._StrSql &= " and  (("
            objClsDataBase._StrSql &= "Tb37.Col378"
            objClsDataBase._StrSql += " <= " + _ToSqlNumber(CStr(IIf(_Var_DtEnd.Length > 6, _Var_DtEnd.Substring(_Var_DtEnd.Length - 6), _Var_DtEnd)))
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))<7)"
            objClsDataBase._StrSql &= " or ( "
            objClsDataBase._StrSql &= "Tb37.Col378"
            objClsDataBase._StrSql &= " <= " & _ToSqlNumber(_Var_DtEnd)
            objClsDataBase._StrSql &= " and "
            objClsDataBase._StrSql &= "len(convert(numeric(18,0),Tb37.Col378))>6))"
        End If
        objClsDataBase._StrSql &= ") as Tab "
        objClsDataBase._StrSql &= " on "
        objClsDataBase._StrSql &= "Tb37.Col381"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tb37.Col606"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Tab.Serial"
        ' The header insert runs now. This fills the header table before the detail table is
        ' created and filled.
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)



        ' Score keeps eleven decimal places, while every other column holds a whole number. This
        ' table is joined once per payment position in the final query, and also feeds the derived
        ' aggregates.
        objClsDataBase._StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77("
        objClsDataBase._StrSql &= "ID_TbInputDetailAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Code numeric(18,0) Null,"
        objClsDataBase._StrSql &= "CodePardakht numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbPrs numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Score numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Serial numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Sal_TbInputDetailAllHokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DtTimeModified numeric(18,0) Null)"
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)
        ' As with the header insert, the Tb77 header list has its "Tb77." prefix removed and is
        ' lower-cased, so it must match the column names created just above.
        objClsDataBase._StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77(" & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).Replace("Tb77.", "").ToLower & ")"
        objClsDataBase._StrSql &= " Select " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
        objClsDataBase._StrSql &= " From Tb77"
        ' The person filter is added only when "@ID_TbPrs" has been registered. The check matches
        ' the name with its @ prefix.
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _strWhere += IIf(_strWhere = String.Empty, "", " AND ") + "Tb77" + "." + "Col1059" + "=@" + "ID_TbPrs"
        End If

        ' A non-empty _lst adds an IN list of its values. For example, [7, 9, 12] gives
        ' "Tb77.Col1059 in (7,9,12)". This ANDs with the person filter when both apply. A Nothing
        ' or empty list adds no condition.
        If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
            _strWhere += IIf(_strWhere = String.Empty, "", " AND ") + "Tb77" + "." + "Col1059" + " in (" + CStr(_lst(0))
            For intPosition = 1 To _lst.Count - 1
                _strWhere &= "," & _lst(intPosition)
            Next
            _strWhere &= ")"
        End If

        ' WHERE is written only when at least one filter was built. With neither filter, every
        ' Tb77 row is copied into the detail table.
        objClsDataBase._StrSql += IIf(_strWhere = String.Empty, "", " where ") + _strWhere
        objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.FromTemp, "", False)

        ' From here the final query is composed. Each header column is wrapped in coalesce so null
        ' values come out as 0. The text columns Post and ReshteMadrak come out as '' instead, and
        ' NoSodor as '0'.
        objClsDataBase._StrSql = " Select "
        objClsDataBase._StrSql &= " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial,0) as Serial"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs,0) as ID_TbPrs"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37._Calc,0) as _Calc"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Code,0) as EmpID"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Post,'') as SazPostDescription"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.EventCode,0) as EventCode"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.CodePost,0) as SazPostCode"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.RotbehShoghli,0) as RotbehShoghli"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.PerfectTalent,0) as PerfectTalent"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Tabaghe,0) as Tabageh"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.DtEjra,0) as StartDate"


        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Raste_TbInputHeaderAllHokm,0) as RasteType"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.TypeEstekhdam_TbInputHeaderAllHokm,0) as EmployeeServiceType"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.TypeIsar_TbInputHeaderAllHokm,0) as IsargarType"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.RotbeHerfei,0) as RotbehShoghliHerfe"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.GradeRotbe,0) as Rotbe"
        objClsDataBase._StrSql &= ",coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Rank,0) as Rank"
        ' Course is taken from the tab_Course mapping built further down, not from the header's
        ' own Course value. A header row whose Course has no mapping row gets 0.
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
        ' These five values come from the per-person aggregate tables that are left-joined after
        ' the position loop.
        objClsDataBase._StrSql &= ",coalesce( Tb_Last_Tadil.Last_Fi_Tadil ,0) as Last_Fi_Tadil"
        objClsDataBase._StrSql &= ",coalesce( Tb_Last_Tadil.Max_Score_Tadil ,0) as Max_Score_Tadil"
        objClsDataBase._StrSql &= ",coalesce( Tb_Last_TafavotBandYe98.Last_Fi_TafavotBandYe98 ,0) as Last_Fi_TafavotBandYe98"
        objClsDataBase._StrSql &= ",coalesce( Tb_Last_TafavotBandYe98.Max_Score_TafavotBandYe98 ,0) as Max_Score_TafavotBandYe98"
        objClsDataBase._StrSql &= ",coalesce( Tb_TafavotTatbigh_88.Fi_TafavotTatbigh_88 ,0) as Fi_TafavotTatbigh_88"
        ' The header temp table is the driving table. Every detail column reaches the result
        ' through the join conditions built in the loop.
        _strJoinTemp = " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        intPosition = _intFirstPos
        ' For each payment position from 1 up to, but not including, the position of _None, the
        ' detail table is left-joined again under that position's alias. A row joins when its
        ' CodePardakht meets the position's condition and its person and serial equal the header
        ' row's. Each alias adds Fi, Score and ID_TbInputDetailAllHokm_i columns to the select
        ' list. If more than one detail row meets one position's condition, the header row is
        ' repeated once per match.
        For i = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
            _strJoinPrs = String.Empty
            _strSelectRowKeshvari = String.Empty
            ' The alias comes from the position's TablesName entry. Every position must yield a
            ' distinct alias, or the repeated joins clash.
            _strSelectCodePardakht = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
            _strSelectFi = ClsGlobal._GetNamesItem_For_Position(i, "Fi", True)
            _strSelectScore = ClsGlobal._GetNamesItem_For_Position(i, "Score", True)
            _strJoinTemp &= " left outer join Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as " & _strSelectCodePardakht & " on "
            _strJoinTemp &= ClsGlobal._GetCondition_ValueCodePardakht_For_Position(i, "", _strSelectCodePardakht & ".CodePardakht", False, True, True)
            ' Both sides are coalesced to 0, so a null on either side still matches a 0 or a null
            ' on the other. A plain equality would never match null to null.
            _strJoinTemp &= " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs,0)="
            _strJoinTemp &= " coalesce(" & _strSelectCodePardakht & "." & "ID_TbPrs" & ",0)"
            _strJoinTemp &= " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial,0)="
            _strJoinTemp &= " coalesce(" & _strSelectCodePardakht & "." & "Serial" & ",0)"
            ' Select columns are appended to the query right away, while the join clauses are
            ' collected in _strJoinTemp and appended only after the loop. This keeps every column
            ' ahead of the FROM clause.
            objClsDataBase._StrSql &= "," & _strSelectCodePardakht & ".Fi as " & _strSelectFi
            objClsDataBase._StrSql &= "," & _strSelectCodePardakht & ".Score as " & _strSelectScore
            objClsDataBase._StrSql &= "," & _strSelectCodePardakht & ".ID_TbInputDetailAllHokm as ID_TbInputDetailAllHokm_" & i
        Next
        objClsDataBase._StrSql &= _strJoinTemp
        ' Tb_TafavotTatbigh_88 takes, per person, the header row with the largest Serial among
        ' rows whose DtEjra is in [880101, 901201) or the eight-digit equivalent, whose EventCode
        ' is not 1 and whose Serial is not 0. It then attaches the summed Fi of that serial's
        ' detail rows for three payment codes.
        objClsDataBase._StrSql &= " Left Outer join "
        objClsDataBase._StrSql &= " ( Select "

        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"

        ' The detail sum is left-joined, so a qualifying header row with no matching detail rows
        ' gets a null Fi. That null is reported as 0.
        objClsDataBase._StrSql &= " ,coalesce( Fi   , 0 ) as  Fi_TafavotTatbigh_88"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= " ( Select "

        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial as Serial"

        objClsDataBase._StrSql &= ",Fi"

        objClsDataBase._StrSql &= " From Temp_"
        objClsDataBase._StrSql &= _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"
        objClsDataBase._StrSql &= " inner Join "
        objClsDataBase._StrSql &= "(Select ID_TbPrs"
        objClsDataBase._StrSql &= ",max(Serial) as Serial From "
        objClsDataBase._StrSql &= "(Select ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial as Serial"

        objClsDataBase._StrSql &= " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 where "
        objClsDataBase._StrSql &= "ID_TbPrs=@ID_TbPrs and "
        objClsDataBase._StrSql &= "((DtEjra>=880101 and "
        objClsDataBase._StrSql &= "DtEjra< 901201 ) "
        objClsDataBase._StrSql &= " or "
        objClsDataBase._StrSql &= "(DtEjra>=13880101 and "
        objClsDataBase._StrSql &= "DtEjra< 13901201 )) "
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "EventCode"
        objClsDataBase._StrSql &= "<>" & 1
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Serial <> 0 ) as tab "
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= " ) as tab on "
        objClsDataBase._StrSql &= "Tab.ID_TbPrs="
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "Tab.Serial="
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Serial"

        objClsDataBase._StrSql &= " left outer join "
        ' The inner query groups by person, serial, Fi and code, so two rows with Fi 100 under one
        ' code give 200. The outer query then adds those group totals per person and serial, so
        ' the result is the plain total of Fi across the three codes.
        objClsDataBase._StrSql &= "( Select sum(Fi) as Fi"
        objClsDataBase._StrSql &= ",ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= " From "
        objClsDataBase._StrSql &= "( Select sum(Fi) as Fi"
        objClsDataBase._StrSql &= ",ID_TbPrs as ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial as Serial"
        objClsDataBase._StrSql &= " From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ",Fi"
        objClsDataBase._StrSql &= ",CodePardakht"
        ' This HAVING clause always references @ID_TbPrs, unlike the two aggregates below, which
        ' add it only when the parameter is registered.
        objClsDataBase._StrSql &= " Having "
        objClsDataBase._StrSql &= "ID_TbPrs=@ID_TbPrs"
        objClsDataBase._StrSql &= " and "
        objClsDataBase._StrSql &= "CodePardakht in ( "
        objClsDataBase._StrSql &= ClsGlobal.CodePardakht._KosoratImal_Code
        objClsDataBase._StrSql &= "," & ClsGlobal.CodePardakht._EzafeKar_Code
        objClsDataBase._StrSql &= "," & ClsGlobal.CodePardakht._EyabZahab_Code & "))" & " as tab "
        objClsDataBase._StrSql &= " group by "
        objClsDataBase._StrSql &= "ID_TbPrs"
        objClsDataBase._StrSql &= ",Serial"
        objClsDataBase._StrSql &= ") as Tb77"
        objClsDataBase._StrSql &= " on Tab.ID_TbPrs"
        objClsDataBase._StrSql &= " = Tb77.ID_TbPrs"
        objClsDataBase._StrSql &= " and Tab.Serial"
        objClsDataBase._StrSql &= " = Tb77.Serial"
        objClsDataBase._StrSql &= ") as Tab1 "
        objClsDataBase._StrSql &= ") as Tb_TafavotTatbigh_88"
        ' The join uses only ID_TbPrs, so the same summed value appears on every header row of
        ' that person, whatever its Serial.
        objClsDataBase._StrSql &= " on "
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "Tb_TafavotTatbigh_88.ID_TbPrs"


        ' Grouping by person and CodePardakht, with HAVING on code 116, gives one row per person.
        ' Max_Score_Tadil is the largest Score and Last_Fi_Tadil the largest Fi among that
        ' person's code-116 detail rows, across all serials. The two maxima may come from
        ' different rows.
        objClsDataBase._StrSql &= " left outer join "
        objClsDataBase._StrSql &= " ( Select "

        objClsDataBase._StrSql &= "ID_TbPrs AS ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Score),0) as Max_Score_Tadil"
        objClsDataBase._StrSql &= " ,coalesce(max(Fi),0) as Last_Fi_Tadil"
        objClsDataBase._StrSql &= " From Temp_"
        objClsDataBase._StrSql &= _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",CodePardakht"
        objClsDataBase._StrSql &= " having "
        objClsDataBase._StrSql &= "CodePardakht=" & 116
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " and ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " )  as Tb_Last_Tadil"
        objClsDataBase._StrSql &= " on Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " = Tb_Last_Tadil.ID_TbPrs"

        ' This is the same per-person aggregate as above, taken over detail rows with CodePardakht
        ' 115.
        objClsDataBase._StrSql &= " left outer join "
        objClsDataBase._StrSql &= " ( Select "

        objClsDataBase._StrSql &= "ID_TbPrs AS ID_TbPrs"
        objClsDataBase._StrSql &= " ,coalesce(max(Score),0) as Max_Score_TafavotBandYe98"
        objClsDataBase._StrSql &= " ,coalesce(max(Fi),0) as Last_Fi_TafavotBandYe98"
        objClsDataBase._StrSql &= " From Temp_"
        objClsDataBase._StrSql &= _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77"
        objClsDataBase._StrSql &= " group by ID_TbPrs"
        objClsDataBase._StrSql &= ",CodePardakht"
        objClsDataBase._StrSql &= " having "
        objClsDataBase._StrSql &= "CodePardakht=" & 115
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            objClsDataBase._StrSql &= " and ID_TbPrs=@ID_TbPrs"
        End If
        objClsDataBase._StrSql &= " )  as Tb_Last_TafavotBandYe98"
        objClsDataBase._StrSql &= " on Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.ID_TbPrs"
        objClsDataBase._StrSql &= " = Tb_Last_TafavotBandYe98.ID_TbPrs"

        ' This builds an inline table with one row per member of _All_Course, mapping its value in
        ' Col963 to a Course group of 2, 3 or 1. For example, the member _Arshad yields "Select
        ' <value> as Col963,2 as Course". Members not named in either test fall into group 1.
        _CalcFi_ = String.Empty
        For Each intNumCourse As Integer In [Enum].GetValues(GetType(ClsGlobal._All_Course))
            _CalcFi_ &= " Select " & intNumCourse & " as Col963"
            If intNumCourse = ClsGlobal._All_Course._Arshad Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Arshad Or intNumCourse = ClsGlobal._All_Course._Modir_Arshad Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Arshad Or intNumCourse = ClsGlobal._All_Course._Modir_Arshad_Sepah Or intNumCourse = ClsGlobal._All_Course._Arshad_Sepah Or intNumCourse = ClsGlobal._All_Course._Arshad_Sepah Then
                _CalcFi_ &= "," & 2 & " as Course"
            ElseIf intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Grohban_Darjehdar Or intNumCourse = ClsGlobal._All_Course._Grohban_Darjehdar Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Daraje_Yek Or intNumCourse = ClsGlobal._All_Course._Modir_Daraje_Yek Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Padegan_Mavaradlar Or intNumCourse = ClsGlobal._All_Course._Padegan_Mavaradlar Or intNumCourse = ClsGlobal._All_Course._Modir_Daraje_Do Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Daraje_Do Or intNumCourse = ClsGlobal._All_Course._Modir_Daraje_Do_Sepah Or intNumCourse = ClsGlobal._All_Course._Modir_Daraje_Se Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Daraje_Se Or intNumCourse = ClsGlobal._All_Course._Modir_Daraje_Yek_Sepah Or intNumCourse = ClsGlobal._All_Course._Modir_Daraje_Se_Sepah Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Daraje_Se_Sepah Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Daraje_Yek_Sepah Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Daraje_Do_Sepah Or intNumCourse = ClsGlobal._All_Course._Modir_Daraje_Do_Daften Or intNumCourse = ClsGlobal._All_Course._Mutakhaselin_Modir_Daraje_Do_Daften Then
                _CalcFi_ &= "," & 3 & " as Course"
            Else
                _CalcFi_ &= "," & 1 & " as Course"
            End If
            _CalcFi_ &= " union "
        Next
        ' Each loop pass ends with " union ", so the last one is cut off here. This leaves a valid
        ' chain of SELECTs joined by UNION.
        _CalcFi_ = _CalcFi_.Remove(_CalcFi_.Length - " union ".Length, " union ".Length)

        objClsDataBase._StrSql &= " left outer join "
        objClsDataBase._StrSql &= "(" & _CalcFi_ & ") as tab_Course on "

        ' The header's stored Course is matched against Col963 to look up its group.
        objClsDataBase._StrSql &= "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37.Course"
        objClsDataBase._StrSql &= " = "
        objClsDataBase._StrSql &= "tab_Course.Col963"

        ' The whole query becomes a derived table Tab, and the outer SELECT takes the column list
        ' supplied by the view class. Every name in that list must be one of the aliases produced
        ' above. Rows are sorted with the highest Serial first.
        objClsDataBase._StrSql = " Select " & ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand(True, False, False) & " from (" & objClsDataBase._StrSql & ") as Tab "
        objClsDataBase._StrSql &= " order by Serial Desc "
        ' Only the text is returned. Running it later needs both scratch tables still in place and
        ' @ID_TbPrs still registered in objClsDataBase.
        Return objClsDataBase._StrSql
    End Function

    ''' <summary>
    ''' Parses the trimmed text as an integer-style decimal in the invariant culture and writes it
    ''' back, so only a signed run of digits passes into SQL. Leading zeros are dropped, so
    ''' "00990101" becomes "990101". Text with letters, separators or a decimal point throws
    ''' FormatException, and digits beyond Decimal's range throw OverflowException.
    ''' </summary>
    Private Shared Function _ToSqlNumber(ByVal _Value As String) As String
        Return Decimal.Parse(_Value.Trim(), Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

#End Region

End Class
