' Builds, but does not run, one T-SQL batch that copies decrypted header rows from Tb37 and detail
' rows from Tb77 into two table variables, then picks header serials per person and returns them
' joined to their details. Which filters are added depends on the parameter names already
' registered in objClsDataBase._lstParameterName, so the caller must register them before the call
' and bind their values when the batch runs. Up to four serials are chosen for each person, and
' each is tagged with a Type constant from 1 to 4. _IsIdentifierText and _GetDigitsOnly check the
' serial and date before they are pasted into the SQL text.
Imports misarel.ClsGlobal

Partial Public Class ClsTbInputDetailAllHokmAccess

    ''' <summary>
    ''' create a temp table for Select Hokm and Edghaiat for Bedhi
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function _Create_Temp_View_Hokm_For_BedhiKosor(ByVal _Nserial As String,
                                      ByRef objClsDataBase As ClsDataBase,
                                      ByVal _var_Dt_Ejra As String, Optional _lst As List(Of Long) = Nothing) As String
        Dim _Sql As String = String.Empty
        Dim _Sql_Where As String = String.Empty

        ' The serial becomes part of the table variable names, so only letters, digits and _ $ # @
        ' are accepted. Nothing and an empty string both pass, and the name then has nothing
        ' between "Temp_" and the next underscore.
        If Not _IsIdentifierText(_Nserial) Then
            Throw New ArgumentException("Invalid serial.", "_Nserial")
        End If

        ' Table variables only exist within the batch that declares them, so the returned string
        ' must be executed as a whole. The machine name's hyphens are replaced because a hyphen
        ' cannot appear in an unquoted identifier. Every column is nvarchar(max), so later
        ' comparisons on Serial or DtEjra depend on SQL Server's implicit conversion.
        _Sql &= " Declare @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 Table ("
        _Sql &= "Code nvarchar(max) Null,"
        _Sql &= "DtEjra nvarchar(max) Null,"
        _Sql &= "Serial nvarchar(max) Null,"
        _Sql &= "RotbehShoghli nvarchar(max) Null,"
        _Sql &= "PerfectTalent nvarchar(max) Null,"
        _Sql &= "Tabaghe nvarchar(max) Null,"
        _Sql &= "ID_TbInputHeaderAllHokm nvarchar(max) Null,"
        _Sql &= "ID_TbPrs nvarchar(max) Null,"
        _Sql &= "RotbeHerfei nvarchar(max) Null,"
        _Sql &= "Raste_TbInputHeaderAllHokm nvarchar(max) Null,"
        _Sql &= "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(max) Null,"
        _Sql &= "TypeIsar_TbInputHeaderAllHokm nvarchar(max) Null,"
        _Sql &= "Course nvarchar(max) Null,"
        _Sql &= "GradeRotbe nvarchar(max) Null,"
        _Sql &= "ChildNo nvarchar(max) Null,"
        _Sql &= "YearGov nvarchar(max) Null,"
        _Sql &= "MonthGov nvarchar(max) Null,"
        _Sql &= "DayGov nvarchar(max) Null,"
        _Sql &= "YearErfaghi nvarchar(max) Null,"
        _Sql &= "MonthErfaghi nvarchar(max) Null,"
        _Sql &= "DayErfaghi nvarchar(max) Null,"
        _Sql &= "Yearbaz nvarchar(max) Null,"
        _Sql &= "Monthbaz nvarchar(max) Null,"
        _Sql &= "Daybaz nvarchar(max) Null,"
        _Sql &= "Rank nvarchar(max) Null,"
        _Sql &= "EventCode nvarchar(max) Null,"
        _Sql &= "DtTimeModified_TbInputHeaderAllHokm nvarchar(max) Null,"
        _Sql &= "DtSodor nvarchar(max) Null,"
        _Sql &= "NoSodor nvarchar(max) Null,"
        _Sql &= "ReshteMadrak nvarchar(max) Null,"
        _Sql &= "Madrak nvarchar(max) Null,"
        _Sql &= "Post nvarchar(max) Null,"
        _Sql &= "CodePost nvarchar(max) Null,"
        _Sql &= "ReshteShoghli nvarchar(max) Null,"
        _Sql &= "StatusTaahol nvarchar(max) Null,"
        _Sql &= "BandZ_TbInputHeaderAllHokm nvarchar(max) Null,"
        _Sql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm nvarchar(max) Null,"
        _Sql &= "Type_TbInputHeaderAllHokm nvarchar(max) Null)"

        ' This is the detail-side buffer. It shares ID_TbPrs and Serial with the header buffer,
        ' and the final joins match on those two columns.
        _Sql &= " Declare @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 Table ("
        _Sql &= "CodePardakht nvarchar(max) Null,"
        _Sql &= "Code nvarchar(max) Null,"
        _Sql &= "Fi nvarchar(max) Null,"
        _Sql &= "Score nvarchar(max) Null,"
        _Sql &= "Serial nvarchar(max) Null,"
        _Sql &= "ID_TbInputDetailAllHokm nvarchar(max) Null,"
        _Sql &= "ID_TbPrs nvarchar(max) Null,"
        _Sql &= "DtTimeModified nvarchar(max) Null,"
        _Sql &= "Sal_TbInputDetailAllHokm nvarchar(max) Null,"
        _Sql &= "Type_TbInputDetailAllHokm nvarchar(max) Null)"


        ' This filter is always present, so _Sql_Where is never empty after this line.
        _Sql_Where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2130))=" & 2

        If objClsDataBase._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") Then
            _Sql_Where &= " and Col382=@ID_TbInputHeaderAllHokm"
            objClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
        End If

        If objClsDataBase._lstParameterName.Contains("@Serial") Then
            ' _GetString_DecryptByPassPhrase supplies the condition that ties Col606 to the Serial
            ' parameter.
            _Sql_Where &= " and " & _GetString_DecryptByPassPhrase("Col606", "Serial", _TypeItem._Select_Condition, False, "", False)
            objClsDataBase._lstParameterName.Add("@Serial")
        End If

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _Sql_Where &= " and " & _GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
        End If
        If objClsDataBase._lstParameterName.Contains("@Code") Then
            _Sql_Where &= " and " & _GetString_DecryptByPassPhrase("Col383", "Code", _TypeItem._Select_Condition, False, "", False)
        End If

        _Sql &= " insert into @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37("
        ' The inserts are positional. The header list from _Select_Header and the source list from
        ' _Select_Source_By_DecryptByPassPhrase must match each other in count and order.
        _Sql &= ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Header) & ")"
        _Sql &= "Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) &
                                " From Tb37"

        If _Sql_Where <> String.Empty Then
            _Sql &= " Where " & _Sql_Where
        End If

        ' _Sql_Where is never empty at this point, so " and " is the text that is actually
        ' appended.
        _Sql += IIf(_Sql_Where <> String.Empty, " and ", " Where ")


        ' Header rows whose decrypted Col1063 equals 1 are excluded from the buffer.
        _Sql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063"
        _Sql &= "))<>" & 1

        ' When @ID_TbPrs is registered, the person filter is applied a second time by decrypting
        ' Tb37.Col381 directly.
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _Sql &= " AND convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col381))=@ID_TbPrs"
        End If


        _Sql &= " insert into @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77("
        _Sql &= ClsTbInputDetailAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Header) & ")"

        _Sql &= " Select " & ClsTbInputDetailAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
        _Sql &= " From Tb77"


        ' Plain assignment discards the header conditions, so Tb77 gets its own filter set, built
        ' on its own column names.
        _Sql_Where = " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb77.Col2129))=" & 2

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _Sql_Where &= " and " & _GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
        End If

        If objClsDataBase._lstParameterName.Contains("@Serial") Then
            _Sql_Where &= " and " & _GetString_DecryptByPassPhrase("Col1061", "Serial", _TypeItem._Select_Condition, False, "", False)
        End If


        ' The detail filter always starts with the Col2129 condition, so the WHERE keyword can be
        ' added without a check.
        _Sql &= " where " & _Sql_Where

        ' The outer select renames several header columns. Tab.Type is exposed as
        ' Selected_Hokm_For_Bedehi, which tells callers which of the four picks produced the row.
        _Sql &= " Select "
        _Sql &= "DtEjra as StartDate ,"
        _Sql &= " Tab.Serial ,"
        _Sql &= "RotbehShoghli as RotbehShoghli ,"
        _Sql &= "PerfectTalent as ExpertPersonel ,"
        _Sql &= "Tabaghe as Tabageh ,"
        _Sql &= "ID_TbInputHeaderAllHokm ,"
        _Sql &= " Tab.ID_TbPrs ,"
        _Sql &= "RotbeHerfei ,"
        _Sql &= "Raste_TbInputHeaderAllHokm as RasteType ,"
        _Sql &= "TypeEstekhdam_TbInputHeaderAllHokm as EmployeeServiceType ,"
        _Sql &= "TypeIsar_TbInputHeaderAllHokm ,"
        _Sql &= "Course ,"
        _Sql &= "GradeRotbe ,"
        _Sql &= "ChildNo ,"
        _Sql &= "YearGov ,"
        _Sql &= "MonthGov ,"
        _Sql &= "DayGov ,"
        _Sql &= "YearErfaghi ,"
        _Sql &= "MonthErfaghi ,"
        _Sql &= "DayErfaghi ,"
        _Sql &= "Yearbaz ,"
        _Sql &= "Monthbaz,"
        _Sql &= "Daybaz,"
        _Sql &= "Rank ,"
        _Sql &= "EventCode ,"
        _Sql &= "DtTimeModified_TbInputHeaderAllHokm ,"
        _Sql &= "DtSodor as IssueDate ,"
        _Sql &= "NoSodor as HokmNo ,"
        _Sql &= "ReshteMadrak as EducationMajorDescription ,"
        _Sql &= "Madrak as EducationDocCode ,"
        _Sql &= "Post as SazPostDescription ,"
        _Sql &= "CodePost as SazPostCode ,"
        _Sql &= "ReshteShoghli as MainJobBranchCode ,"
        _Sql &= "StatusTaahol as MarriageStatus ,"
        _Sql &= "Type_TbInputHeaderAllHokm , "
        _Sql &= "BandZ_TbInputHeaderAllHokm , "
        _Sql &= "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm , "

        _Sql &= "CodePardakht ,"
        _Sql &= "Fi ,"
        _Sql &= "Score ,"
        _Sql &= "ID_TbInputDetailAllHokm ,"
        _Sql &= "DtTimeModified ,"
        _Sql &= "Sal_TbInputDetailAllHokm ,"
        _Sql &= "Type_TbInputDetailAllHokm ,"
        _Sql &= "tab.Type as Selected_Hokm_For_Bedehi"
        _Sql &= " From ( "
        'Last Posting Hokm or HokmSim
        _Sql &= " Select max(convert(numeric(18,0),Serial)) as Serial"
        _Sql &= " ,ID_TbPrs"
        ' Type 3 is the highest numeric serial for each person, with no other condition.
        _Sql &= "," & 3 & " as Type From @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
        _Sql &= " group by ID_TbPrs"
        _Sql &= " union "

        'Resume
        _Sql &= " Select max(convert(numeric(18,0),Serial)) as Serial"
        _Sql &= ",ID_TbPrs"
        ' For Type 4, the inner query takes the maximum serial per person and DtEjra, and keeps
        ' only DtEjra values up to the cut-off. The outer max then keeps the latest of those
        ' serials.
        _Sql &= "," & 4 & " as Type From ("
        _Sql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        _Sql &= " ,ID_TbPrs From @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
        _Sql &= " group by ID_TbPrs"
        _Sql &= ",DtEjra"
        _Sql &= " Having  DtEjra<= "
        ' Both an empty string and Nothing compare equal to String.Empty, so either one falls back
        ' to "1000/01/01".
        Dim _Dt_Ejra_Value As String = CStr(IIf(_var_Dt_Ejra = String.Empty, "1000/01/01", _var_Dt_Ejra))
        ' The year, month and day are read at fixed positions, so the separators at positions 4
        ' and 7 can be any character. For example, "1402/05/17" becomes DtEjra<=14020517. Input
        ' shorter than ten characters makes Substring throw.
        _Sql &= _GetDigitsOnly(_Dt_Ejra_Value.Substring(0, 4))
        _Sql &= _GetDigitsOnly(_Dt_Ejra_Value.Substring(5, 2))
        _Sql &= _GetDigitsOnly(_Dt_Ejra_Value.Substring(8, 2))
        _Sql &= ") as tab "

        _Sql &= " group by ID_TbPrs"

        _Sql &= " union "
        'Dismissal 
        _Sql &= " Select min(convert(numeric(18,0),Serial)) as Serial"
        _Sql &= ",ID_TbPrs"
        _Sql &= "," & 1 & " as Type From ("
        ' For Type 1, the highest serial for event 74 and the highest for event 75 are found
        ' separately. The outer min then keeps the smaller of the two.
        _Sql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        _Sql &= " ,ID_TbPrs From @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
        _Sql &= " group by ID_TbPrs"
        _Sql &= ",EventCode"
        _Sql &= " Having  EventCode=" & 74
        _Sql &= " union "
        _Sql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        _Sql &= " ,ID_TbPrs From @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
        _Sql &= " group by ID_TbPrs"
        _Sql &= ",EventCode"
        _Sql &= " Having  EventCode=" & 75

        _Sql &= ") as tab "
        _Sql &= " group by ID_TbPrs"

        _Sql &= " union "
        'new   
        _Sql &= " Select  max(convert(numeric(18,0),Serial)) as Serial"
        _Sql &= " ,ID_TbPrs"
        ' Type 2 is the highest serial among rows with EventCode 211.
        _Sql &= "," & 2 & " as Type From @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37"
        _Sql &= " group by ID_TbPrs"
        _Sql &= ",EventCode"
        _Sql &= " Having  EventCode=" & 211

        ' The union yields (Serial, ID_TbPrs, Type) rows. Rows with different Type values stay
        ' separate even when they name the same serial, so one header can come back under several
        ' types. The numeric Serial is compared with the nvarchar Tab1.Serial by implicit
        ' conversion.
        _Sql &= ") as tab  inner join @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb37 as Tab1 on "
        _Sql &= "tab.ID_TbPrs="
        _Sql &= "Tab1.ID_TbPrs"
        _Sql &= " and tab.Serial="
        _Sql &= "Tab1.Serial"

        ' Each selected header is repeated once for every matching detail row. A header with no
        ' detail row under the same serial drops out because this is an inner join.
        _Sql &= " inner join @Temp_" & _Nserial & "_" & _MyComputerName.Replace("-", "_") & "_Tb77 as tab2 on "
        _Sql &= "tab.ID_TbPrs="
        _Sql &= "Tab2.ID_TbPrs"
        _Sql &= " and tab.Serial="
        _Sql &= "Tab2.Serial"


        ' Sorting by the type constant groups the rows as Type 1, 2, 3 and then 4.
        _Sql &= " order by Selected_Hokm_For_Bedehi"


        Return _Sql
    End Function

    ''' <summary>
    ''' Returns the text unchanged if every character is an ASCII digit, and otherwise throws
    ''' FormatException. An empty string passes.
    ''' </summary>
    Private Shared Function _GetDigitsOnly(ByVal _Value As String) As String
        For Each _Ch As Char In _Value
            If _Ch < "0"c OrElse _Ch > "9"c Then
                Throw New FormatException("Invalid date.")
            End If
        Next
        Return _Value
    End Function

    Private Shared Function _IsIdentifierText(ByVal _Value As String) As Boolean
        ' Nothing is treated as valid, in the same way as an empty string.
        If _Value Is Nothing Then Return True
        For Each _Ch As Char In _Value
            If Not (Char.IsLetterOrDigit(_Ch) OrElse _Ch = "_"c OrElse _Ch = "$"c OrElse _Ch = "#"c OrElse _Ch = "@"c) Then
                Return False
            End If
        Next
        Return True
    End Function

End Class
