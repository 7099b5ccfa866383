''' <summary>
''' Data access for Tb05 detail rows, together with the combined view of Tb85 header rows and their
''' details. Each method has two paths chosen by ClsGlobal._Current_DataBase. Network and
''' Local_SqlExperss store values through EncryptByPassPhrase and compare them after
''' DecryptByPassPhrase. Any other database stores and compares plain columns. A change to one path
''' usually needs the same change in the other.
''' </summary>
Public Class ClsTbDetailHokm580Access
    ''' <summary>
    ''' ایجاد فرم و حکم تشکیل شده
    ''' </summary>
    Public Shared Function _Create_Temp_View_Hokm(ByRef objClsDataBase As ClsDataBase, Optional ByVal _lst_One As List(Of Long) = Nothing, Optional ByVal _ValueList_One As String = "", Optional ByVal _lst_Two As List(Of Long) = Nothing, Optional ByVal _ValueList_Two As String = "") As String
        Dim I As Integer
        ' str_sql gathers one T-SQL batch: two table variable declarations, two inserts, and one
        ' Update for each group of five positions. Nothing is executed here. The text is returned
        ' for the caller to run, and every @ parameter it names must be supplied when that text
        ' runs.
        Dim str_sql As String = String.Empty

        ' Every column is nvarchar(max) because the values arrive through
        ' convert(nvarchar(MAX),DecryptByPassPhrase(...)). The server view therefore returns them
        ' as text, not as numbers.
        str_sql &= " Declare @Temp_Tb85 Table ("
        ' The fixed header columns come first. Their names must include every name that
        ' ClsTbHeaderHokm580Data._GetSqlCommand returns for _Select_Header once the MSum_Hokm item
        ' is removed, because the insert below targets those names. Declaration order does not
        ' matter to that insert, since it lists its columns by name.
        str_sql &= "ID_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "DtEnd_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Dtstart_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "MSum_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Per_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Post_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "RotbeShoghli_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "PerfectTalent_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "ID_TbPrs nvarchar(max) Null,"
        str_sql &= "ID_TbH580 nvarchar(max) Null,"
        str_sql &= "Tabaghe_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Sal_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Raste_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Type_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "TypeEstekhdam_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "TypeIsar_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "RotbeHerfei_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "ID_TbUser nvarchar(max) null,"
        str_sql &= "ID_TbHeaderHokm580_Transfer nvarchar(max) Null,"
        str_sql &= "Score_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "GradeRotbe_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "ChildNo_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Show_None_Calc_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Course_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "Tabaghe_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "RotbeShoghli_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "PerfectTalent_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "RotbeHerfei_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "GradeRotbe_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "DarsadZarib_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Course_Hokm_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "Raste_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Load_From_Personli_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "Post_Maghamat_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Post_Maghamat_Hokm_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "Calculated_Parameter_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Current_Parameter_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "Rank_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Rank_Hokm_TbHeaderHokm580 nvarchar(max) Null,"

        str_sql &= "_Last_Tadil_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Last_TafavotBandYe98_Hokm_TbHeaderHokm580 nvarchar(max) Null,"

        ' The last fixed column ends with a comma like the others. The comma removal after the
        ' loop therefore always has a comma to remove, even when no position adds a column.
        str_sql &= "Max_Score_Tadil_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 nvarchar(max) Null,"
        ' Adds one group of five columns per pay-item position, from 1 to one less than the count
        ' returned by _GetPosition_For_CodePardakht_All. A position whose Fi name is Nothing gets
        ' no columns. The names come from _GetNamesItem_For_Position, and the Update passes below
        ' build the same names, so both places must stay in step. For example, position 3 adds its
        ' Fi and Score names, the same two with _Hokm appended, and ID_TbDetailHokm580_3.
        For I = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
            ' Only the Fi and Score names become column names in the declaration. Score is fetched
            ' with True as the third argument both here and in the Update passes below. Both
            ' places therefore produce the same Score column names, which the Set items of those
            ' passes rely on.
            Dim FiName As String = ClsGlobal._GetNamesItem_For_Position(I, "TablesName", False)
            Dim Fi As String = ClsGlobal._GetNamesItem_For_Position(I, "Fi", False)
            Dim Score As String = ClsGlobal._GetNamesItem_For_Position(I, "Score", True)
            ' Only the Fi name is tested. When it is present, the Score name is also written
            ' without a test of its own, so a position that has a Fi name is expected to have a
            ' Score name too.
            If Not IsNothing(Fi) Then
                str_sql &= Fi & " nvarchar(max) Null,"
                str_sql &= Score & " nvarchar(max) Null,"
                str_sql &= Fi & "_Hokm nvarchar(max) Null,"
                str_sql &= Score & "_Hokm nvarchar(max) Null,"
                ' The ID column carries the position number after an underscore and does not
                ' depend on any lookup. The Update pass for the same position builds the identical
                ' name from J + I - 1. For position 7 both give ID_TbDetailHokm580_7.
                str_sql &= "ID_TbDetailHokm580_" & I & " nvarchar(max) Null,"
            End If
        Next
        ' Drops the comma left after the last column definition. If the loop added nothing, this
        ' removes the comma after Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580, so the
        ' declaration is valid either way.
        str_sql = str_sql.Remove(str_sql.Length - 1, 1)
        ' This closes the @Temp_Tb85 declaration. The width of the table variable depends on how
        ' many positions had a Fi name, at five columns each. For example, eleven such positions
        ' add fifty-five columns to the fixed header columns.
        str_sql &= ")"

        ' @Temp_Tb05 holds decrypted detail rows, one for each Tb05 row that passes the filter
        ' below. Its column names must cover the list that ClsTbDetailHokm580Data._GetSqlCommand
        ' returns for _Select_Header, because the insert below uses that list as its target.
        str_sql &= " Declare @Temp_Tb05 Table ("
        str_sql &= "ID_TbDetailHokm580 nvarchar(max) Null,"
        str_sql &= "ID_TbDetailHokm580_Transfer nvarchar(max) Null,"
        str_sql &= "CodePardakht nvarchar(max) Null,"
        str_sql &= "Fi_Form580 nvarchar(max) Null,"
        str_sql &= "Fi_Hokm nvarchar(max) Null,"
        str_sql &= "Score_Form580 nvarchar(max) Null,"
        str_sql &= "Score_Hokm nvarchar(max) Null,"
        str_sql &= "ID_TbHeaderHokm580 nvarchar(max) Null,"
        str_sql &= "ID_TbPrs nvarchar(max) Null,"
        str_sql &= "Sal_TbDetailHokm580 nvarchar(max) Null )"


        ' This loads the header rows, decrypted, into @Temp_Tb85. The item columns added in the
        ' loop above are not part of this insert. They start as null and are filled only by the
        ' Update passes at the end of the batch.
        str_sql &= " insert into @Temp_Tb85("
        ' The same Replace is applied to the insert column list and to the select list. Both drop
        ' the constant MSum_Hokm_TbHeaderHokm580 item and keep the same length and order. Changing
        ' one list without the other breaks the insert.
        str_sql &= ClsTbHeaderHokm580Data._GetSqlCommand(_Type_Value_Return._Select_Header).Replace(", 0 As MSum_Hokm_TbHeaderHokm580", "") & ")"
        str_sql &= " Select " & ClsTbHeaderHokm580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase).Replace(", 0 As MSum_Hokm_TbHeaderHokm580", "")
        ' The source is the stored table Tb85. The select list supplied by the helper does the
        ' decrypting. Filters on columns that are stored encrypted must therefore compare
        ' decrypted values, which the helper calls and the DecryptByPassPhrase text below do.
        str_sql &= " From Tb85"
        ' strWhere is built from up to five parts joined with AND: three single-value parameter
        ' filters and two list filters. Each part checks whether strWhere is still empty to decide
        ' whether an AND goes in front. The first part that is written therefore never starts with
        ' AND.
        Dim strWhere As String = String.Empty
        ' Each equality filter is written only when the caller has already put the matching
        ' parameter name in _lstParameterName. The condition text refers to that parameter, so the
        ' name and its value must both be present before this method runs.
        If objClsDataBase._lstParameterName.Contains("@ID_TbHeaderHokm580") Then
            ' This condition compares Tb85.Col1454 with the parameter as stored, without
            ' DecryptByPassPhrase. The person and ID_TbH580 conditions below go through
            ' _GetString_DecryptByPassPhrase instead. The delete methods of this class also use
            ' Col1454 as stored.
            strWhere &= "Tb85.Col1454=@ID_TbHeaderHokm580"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            ' The helper builds the condition text from the qualified column Tb85.Col1455 and the
            ' parameter name ID_TbPrs. This method passes True as the fourth argument in every
            ' filter. The search and delete methods pass False.
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1455", "ID_TbPrs", _TypeItem._Select_Condition, True, "", False)
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbH580") Then
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & ClsGlobal._GetString_DecryptByPassPhrase("Tb85.Col1456", "ID_TbH580", _TypeItem._Select_Condition, True, "", False)
        End If
        ' A list filter for a column is taken from _lst_One when _ValueList_One names that column,
        ' and otherwise from _lst_Two. Only one list applies per column. A list that is Nothing or
        ' empty adds no condition. The Long values are written into the text as an in list, for
        ' example 4, 9 and 12 give "in (4,9,12)".
        If _ValueList_One = "ID_TbH580" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    ' The list is written into the SQL text rather than passed as parameters. Each
                    ' item is a Long and is written as its digits, so 4 and 9 give an in list of
                    ' (4,9) after the decrypted Col1456. The column here is left unqualified,
                    ' unlike Tb85.Col1456 above. Tb85 is the only source of this statement, so
                    ' both refer to the same column.
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & "Col1456" & ")) in (" & _lst_One(0)
                    ' The first item is written before the loop with no comma. The loop therefore
                    ' starts at index 1 and puts a comma before each later item. A list with one
                    ' item gives a single value in parentheses.
                    For I = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbH580" Then
            ' AndAlso stops before Count is read when the list is Nothing. The nested Ifs of the
            ' _lst_One branch give the same protection in two steps.
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & "Col1456" & ")) in (" & _lst_Two(0)
                For I = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I)
                Next
                strWhere &= ")"
            End If

        End If
        ' The person list filter is tested separately from the ID_TbH580 filter above. One call
        ' can therefore filter by an ID_TbH580 list from one argument pair and by a person list
        ' from the other. For example, _ValueList_One = "ID_TbH580" and _ValueList_Two =
        ' "ID_TbPrs" apply both filters.
        If _ValueList_One = "ID_TbPrs" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & "Col1455" & ")) in (" & _lst_One(0)
                    For I = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbPrs" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & "Col1455" & ")) in (" & _lst_Two(0)
                For I = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I)
                Next
                strWhere &= ")"
            End If
        End If
        ' With no filter at all, every row of Tb85 is loaded.
        str_sql &= IIf(strWhere = String.Empty, "", " where ") & strWhere
        ' This loads the detail rows into @Temp_Tb05. It pairs the two modes of the same helper,
        ' as the header insert does, but no Replace is needed because both lists come back
        ' unchanged.
        str_sql &= " insert into @Temp_Tb05("
        ' The insert column list and the decrypting select list come from the same helper with two
        ' modes, so their order matches by construction.
        str_sql &= ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Select_Header) & ")"
        str_sql &= " Select " & ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
        str_sql &= " From Tb05"
        ' Detail rows are filtered only by header and person here, not by ID_TbH580. Details of
        ' headers that were not loaded stay in @Temp_Tb05 but never reach the result, because
        ' every join below matches on the header id.
        strWhere = String.Empty
        ' The header parameter is reused for the detail rows, this time against Col1501. A single
        ' @ID_TbHeaderHokm580 value therefore limits both table variables to the same header.
        If objClsDataBase._lstParameterName.Contains("@ID_TbHeaderHokm580") Then
            ' No AND test is needed here because strWhere was just cleared and is always empty at
            ' this point.
            strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1501", "ID_TbHeaderHokm580", _TypeItem._Select_Condition, True, "", False)
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            ' Col1505 of Tb05 holds the person id, matching Tb85.Col1455 above. A single @ID_TbPrs
            ' value therefore filters both tables to one person.
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & ClsGlobal._GetString_DecryptByPassPhrase("Col1505", "ID_TbPrs", _TypeItem._Select_Condition, True, "", False)
        End If

        ' Only the person list applies to detail rows. An ID_TbH580 list in either argument leaves
        ' @Temp_Tb05 unfiltered by that column.
        If _ValueList_One = "ID_TbPrs" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & "Col1505" & ")) in (" & _lst_One(0)
                    For I = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbPrs" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "'," & "Col1505" & ")) in (" & _lst_Two(0)
                For I = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I)
                Next
                strWhere &= ")"
            End If

        End If

        ' With no filter, every Tb05 row is loaded into @Temp_Tb05, even when @Temp_Tb85 was
        ' narrowed by an ID_TbH580 list.
        str_sql &= IIf(strWhere = String.Empty, "", " where ") & strWhere


        ' Positions are handled five at a time. Each pass appends one Update of @Temp_Tb85 whose
        ' source is a derived table with up to five left outer joins of @Temp_Tb05, one join per
        ' position. For example, with positions 1 to 12, J takes the values 1, 6 and 11, and the
        ' last pass covers only positions 11 and 12.
        Dim intStep As Integer = 5
        ' The position count is read from ClsGlobal here and again in every While test below. The
        ' chunk bounds assume each read returns the same value. For 13 positions, J takes the
        ' values 1, 6 and 11.
        For J As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(CodePardakht._None) - 1 Step intStep
            ' The three string builders are reset at the start of each pass. Every Update
            ' statement therefore names only the columns of its own positions and does not depend
            ' on earlier passes.
            strWhere = String.Empty
            Dim str_update_Field As String = String.Empty
            Dim str_Field_Select As String = String.Empty
            Dim str_Select As String = String.Empty
            str_Select &= " From @Temp_Tb85 as Tb85"
            ' The derived table exposes the header id under the name Col1454, so it does not clash
            ' with the ID_TbHeaderHokm580 column of the Update target. The final Where relies on
            ' this to tell the two apart.
            str_Field_Select = "Tb85.ID_TbHeaderHokm580 as Col1454"
            I = 1
            ' I Mod 6 = 0 first holds at I = 6, which limits each pass to five positions. The
            ' first part of the test stops at the last position. For J = 11 and a count of 13: I =
            ' 1 gives position 11, I = 2 gives position 12, and I = 3 fails because 13 < 13 is
            ' false.
            While I + J - 1 < ClsGlobal._GetPosition_For_CodePardakht_All(CodePardakht._None) And Not (I Mod (intStep + 1) = 0)
                Dim TB05_Name As String = ""
                Dim FiName As String = ""
                Dim Score As String = ""
                ' Each position reached here is expected to have TablesName, Fi and Score names,
                ' because all three are written into the statement without a test.
                TB05_Name = ClsGlobal._GetNamesItem_For_Position(J + I - 1, "TablesName", False)
                FiName = ClsGlobal._GetNamesItem_For_Position(J + I - 1, "Fi", False)
                Score = ClsGlobal._GetNamesItem_For_Position(J + I - 1, "Score", True)
                ' Each position gets its own alias of @Temp_Tb05, named by its TablesName item.
                ' These names must be distinct among the positions of one pass.
                str_Select &= " left outer join @Temp_Tb05 as " & TB05_Name & " on "
                ' The condition for this position is built from the given Sal_TbDetailHokm580 and
                ' CodePardakht column names of the alias.
                str_Select &= ClsGlobal._GetCondition_ValueCodePardakht_For_Position(J + I - 1, TB05_Name & ".Sal_TbDetailHokm580", TB05_Name & ".CodePardakht", False, True, True)
                ' Both sides use coalesce to 0, so a header with a null id matches detail rows
                ' whose header id is also null.
                str_Select &= " and coalesce(Tb85.ID_TbHeaderHokm580,0)="
                str_Select &= " coalesce(" & TB05_Name & ".ID_TbHeaderHokm580,0)"
                ' Each Set item reads a column of the derived table by the alias given to it in
                ' str_Field_Select, for example Fi=Tab.Fi. The two lists must therefore build
                ' identical names for each position.
                str_update_Field &= FiName & "=Tab." & FiName & ","
                str_update_Field &= Score & "=Tab." & Score & ","
                str_update_Field &= FiName & "_Hokm=Tab." & FiName & "_Hokm,"
                str_update_Field &= Score & "_Hokm=Tab." & Score & "_Hokm,"
                ' J + I - 1 is evaluated before the joining, because + binds tighter than & in
                ' Visual Basic. For J = 6 and I = 2 the text is
                ' ID_TbDetailHokm580_7=Tab.ID_TbDetailHokm580_7.
                str_update_Field &= "ID_TbDetailHokm580_" & J + I - 1 & "=Tab.ID_TbDetailHokm580_" & J + I - 1 & ","
                ' The select list pairs each @Temp_Tb05 column with the name of the matching
                ' @Temp_Tb85 column. Fi_Form580 feeds the Fi name, Score_Form580 feeds the Score
                ' name, and the two Hokm columns feed the same names with _Hokm.
                str_Field_Select &= "," & TB05_Name & "." & "Fi_Form580 as " & FiName
                str_Field_Select &= "," & TB05_Name & "." & "Score_Form580 as " & Score
                str_Field_Select &= "," & TB05_Name & "." & "Fi_Hokm as " & FiName & "_Hokm"
                str_Field_Select &= "," & TB05_Name & "." & "Score_Hokm as " & Score & "_Hokm"
                str_Field_Select &= "," & TB05_Name & "." & "ID_TbDetailHokm580 as ID_TbDetailHokm580_" & J + I - 1

                I += 1
            End While
            ' The field list and the From clause were built separately so that each position could
            ' add to both. Here they are joined into one derived-table query, with the field list
            ' first.
            str_Select = " Select " & str_Field_Select & str_Select
            ' Removes the trailing comma of the Set list. A pass always handles at least one
            ' position, so the list is never empty at this point.
            str_update_Field = str_update_Field.Remove(str_update_Field.Length - 1, 1)
            ' Each pass appends its own Update to the same batch. For 12 positions the batch ends
            ' with three Updates, which run in order against @Temp_Tb85.
            str_sql &= " Update @Temp_Tb85"
            str_sql &= " Set " & str_update_Field & " From "
            str_sql &= "(" & str_Select & ") as tab "
            ' The derived table carries the header id under the alias Col1454. When a join yields
            ' more than one row for a header, SQL Server's Update ... From takes one of them with
            ' no set order.
            str_sql &= " where ID_TbHeaderHokm580"
            ' The unqualified ID_TbHeaderHokm580 can only mean the @Temp_Tb85 column, because the
            ' derived table names its copy Col1454. This is plain equality, so a @Temp_Tb85 row
            ' whose header id is null is not matched and keeps null item columns.
            str_sql &= "=tab.Col1454"

        Next
        ' The whole batch is returned. Table variables exist only inside the batch that declares
        ' them, so the caller must append its final Select to this text and send both together.
        Return str_sql
    End Function
    ''' <summary>
    ''' ایجاد فرم و حکم تشکیل شده
    ''' </summary>
    Public Shared Function _Create_Temp_View_Hokm_Local(ByRef objClsDataBase As ClsDataBase, Optional ByVal _lst_One As List(Of Long) = Nothing, Optional ByVal _ValueList_One As String = "", Optional ByVal _lst_Two As List(Of Long) = Nothing, Optional ByVal _ValueList_Two As String = "") As String
        Dim str_sql As String = String.Empty
        ' _Bool holds the result of each existence probe. The probes go through _ExecuteDatabase,
        ' and only a True result leads to a Drop.
        Dim _Bool As Boolean = False
        ' strFrom first holds the join list of one pass. Later in the same pass it is reused to
        ' hold that pass's complete Insert statement.
        Dim strFrom As String = String.Empty
        Dim strWhere As String
        ' strUpdate_Field and strUpdate_From grow across every pass. At the end they become the
        ' column list and the From clause of the returned Select.
        Dim strUpdate_Field As String
        Dim strUpdate As String
        Dim strUpdate_From As String

        Dim J As Integer
        Dim strCreate As String
        Dim strinsert_Tabel05 As String
        Dim strDelete As String
        Dim strSelect As String
        Dim FiName As String
        Dim Fi As String
        Dim Score As String
        Dim Tb05_Name As String

        ' I1 and I2 are the counters of the in-list loops, and I1 also counts positions within a
        ' pass. Each use sets them before reading them.
        Dim I1 As Integer
        Dim I2 As Integer
        Dim intStep As Integer

        ' The Select 1 probe checks whether a Temp_Tb85 left by an earlier call exists. The table
        ' is dropped only when the probe reports success, so that the Create below does not meet
        ' an existing name.
        objClsDataBase._StrSql = " Select 1 From Temp_Tb85"
        _Bool = objClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)

        If _Bool Then
            objClsDataBase._StrSql = " Drop Table Temp_Tb85"
            objClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
        End If

        ' Temp_Tb05 is probed and dropped the same way as Temp_Tb85. Both base tables are cleared
        ' before either is created, so neither Create below meets a table left by an earlier call.
        objClsDataBase._StrSql = " Select 1 From Temp_Tb05"
        _Bool = objClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)

        If _Bool Then
            objClsDataBase._StrSql = " Drop Table Temp_Tb05"
            objClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
        End If



        ' The columns are typed here, unlike the server form, because the local tables hold plain
        ' values.
        objClsDataBase._StrSql = "Create Table Temp_Tb85("
        ' Unlike the server form, Temp_Tb85 has no per-position columns. The item values go into
        ' separate chunk tables that are joined in at the end, so this table keeps only header
        ' fields.
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580_Transfer numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbPrs numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbUser numeric(18,0) Null,"
        ' The two date fields are text of up to ten characters. The chunk inserts below take the
        ' first four characters of Dtstart_TbHeaderHokm580 as the year.
        objClsDataBase._StrSql &= "DtEnd_TbHeaderHokm580 nvarchar(10) Null,"
        objClsDataBase._StrSql &= "Dtstart_TbHeaderHokm580 nvarchar(10) Null,"
        objClsDataBase._StrSql &= "MSum_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Per_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Post_TbHeaderHokm580 nvarchar(1000) Null,"
        objClsDataBase._StrSql &= "RotbeShoghli_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "PerfectTalent_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Sal_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Raste_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Tabaghe_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Post_Maghamat_TbHeaderHokm580 numeric(4,0) Null,"
        objClsDataBase._StrSql &= "Post_Maghamat_Hokm_TbHeaderHokm580 numeric(4,0) Null,"
        objClsDataBase._StrSql &= "Type_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "TypeIsar_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbH580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "RotbeHerfei_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Score_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "Load_From_Personli_TbHeaderHokm580 numeric(1,0) null,"
        objClsDataBase._StrSql &= "GradeRotbe_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "Course_TbHeaderHokm580 numeric(5,0) null,"
        objClsDataBase._StrSql &= "ChildNo_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "Show_None_Calc_TbHeaderHokm580 numeric(5,0) null,"
        objClsDataBase._StrSql &= "Tabaghe_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "RotbeShoghli_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "PerfectTalent_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "RotbeHerfei_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "GradeRotbe_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "DarsadZarib_TbHeaderHokm580 numeric(9,4) null,"
        objClsDataBase._StrSql &= "Course_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "Calculated_Parameter_TbHeaderHokm580 nvarchar(4000) Null,"
        objClsDataBase._StrSql &= "Current_Parameter_TbHeaderHokm580 nvarchar(4000) Null,"
        objClsDataBase._StrSql &= "Rank_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "Rank_Hokm_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "_Last_Tadil_Hokm_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Last_TafavotBandYe98_Hokm_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Max_Score_Tadil_Hokm_TbHeaderHokm580 numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Raste_Hokm_TbHeaderHokm580 numeric(18,0) null ) "
        ' The result of _ExecuteData is not checked here or in the other setup steps. The
        ' following statements are sent whatever it returns.
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)


        ' Target columns are paired with the Select list below by position, not by name. For
        ' example, the third target, ID_TbPrs, takes Col1455, the column that the person filter
        ' also tests. The last target, Raste_Hokm_TbHeaderHokm580, takes Col1483. A new column
        ' must be added at the same place in both lists.
        objClsDataBase._StrSql = "insert into Temp_Tb85("
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580_Transfer,"
        objClsDataBase._StrSql &= "ID_TbPrs,"
        objClsDataBase._StrSql &= "ID_TbUser,"
        objClsDataBase._StrSql &= "DtEnd_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Dtstart_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "MSum_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Per_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Post_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "RotbeShoghli_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "PerfectTalent_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Sal_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Raste_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Tabaghe_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Post_Maghamat_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Post_Maghamat_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Type_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "TypeIsar_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "ID_TbH580,"
        objClsDataBase._StrSql &= "RotbeHerfei_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Score_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Load_From_Personli_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "GradeRotbe_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Course_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "ChildNo_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Show_None_Calc_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Tabaghe_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "RotbeShoghli_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "PerfectTalent_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "RotbeHerfei_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "GradeRotbe_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "DarsadZarib_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Course_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Calculated_Parameter_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Current_Parameter_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Rank_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Rank_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "_Last_Tadil_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Last_TafavotBandYe98_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Max_Score_Tadil_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Raste_Hokm_TbHeaderHokm580)"

        ' Distinct keeps only one of any header rows that are equal in every selected column.
        objClsDataBase._StrSql &= " Select Distinct "
        ' The Tb85 columns are read as stored, with no DecryptByPassPhrase, because this path
        ' stores and compares plain columns.
        objClsDataBase._StrSql &= "Col1454,"
        objClsDataBase._StrSql &= "Col1458,"
        objClsDataBase._StrSql &= "Col1455,"
        objClsDataBase._StrSql &= "Col1457,"
        objClsDataBase._StrSql &= "Col1460,"
        objClsDataBase._StrSql &= "Col1459,"
        objClsDataBase._StrSql &= "Col1465,"
        objClsDataBase._StrSql &= "Col1461,"
        objClsDataBase._StrSql &= "Col1464,"
        objClsDataBase._StrSql &= "Col1463,"
        objClsDataBase._StrSql &= "Col2132,"
        objClsDataBase._StrSql &= "Col1466,"
        objClsDataBase._StrSql &= "Col1467,"
        objClsDataBase._StrSql &= "Col1462,"
        objClsDataBase._StrSql &= "Col1485,"
        objClsDataBase._StrSql &= "Col1486,"
        objClsDataBase._StrSql &= "Col1468,"
        objClsDataBase._StrSql &= "Col1472,"
        objClsDataBase._StrSql &= "Col1473,"
        objClsDataBase._StrSql &= "Col1456,"
        objClsDataBase._StrSql &= "Col1474,"
        objClsDataBase._StrSql &= "Col1475,"
        objClsDataBase._StrSql &= "Col1484,"
        objClsDataBase._StrSql &= "Col1476,"
        objClsDataBase._StrSql &= "Col1471,"
        objClsDataBase._StrSql &= "Col1469,"
        objClsDataBase._StrSql &= "Col1470,"
        objClsDataBase._StrSql &= "Col1477,"
        objClsDataBase._StrSql &= "Col1478,"
        objClsDataBase._StrSql &= "Col2133,"
        objClsDataBase._StrSql &= "Col1479,"
        objClsDataBase._StrSql &= "Col1480,"
        objClsDataBase._StrSql &= "Col1481,"
        objClsDataBase._StrSql &= "Col1482,"
        objClsDataBase._StrSql &= "Col1488,"
        objClsDataBase._StrSql &= "Col1489,"
        objClsDataBase._StrSql &= "Col1490,"
        objClsDataBase._StrSql &= "Col1491,"
        objClsDataBase._StrSql &= "Col1492,"
        objClsDataBase._StrSql &= "Col1493,"
        objClsDataBase._StrSql &= "Col1494,"
        objClsDataBase._StrSql &= "Col1495,"
        objClsDataBase._StrSql &= "Col2142,"
        objClsDataBase._StrSql &= "Col2143,"
        objClsDataBase._StrSql &= "Col1483"
        objClsDataBase._StrSql &= " from Tb85"
        ' strWhere is declared without a value, so it is set to empty before the first condition
        ' is added.
        strWhere = String.Empty
        If objClsDataBase._lstParameterName.Contains("@ID_TbHeaderHokm580") Then
            ' Plain column comparisons. The parameter names in these conditions must match those
            ' checked in _lstParameterName.
            strWhere &= "Tb85.Col1454=@ID_TbHeaderHokm580"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            ' Assembled from pieces, the text reads Tb85.Col1455=@ID_TbPrs.
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1455" & "=@" & "ID_TbPrs"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbH580") Then
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1456" & "=@" & "ID_TbH580"
        End If
        ' The list filters make the same choice as the server form: _lst_One when _ValueList_One
        ' names the column, otherwise _lst_Two, and nothing for a list that is Nothing or empty.
        ' The values are compared with the plain column, so 4 and 9 give Tb85.Col1456 in (4,9).
        If _ValueList_One = "ID_TbH580" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1456" & " in (" & _lst_One(0)
                    ' I1 serves the ID_TbH580 lists and I2 the person lists. Each For loop sets
                    ' its counter as it starts.
                    For I1 = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I1)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbH580" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1456" & " in (" & _lst_Two(0)
                For I1 = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I1)
                Next
                strWhere &= ")"
            End If
        End If
        If _ValueList_One = "ID_TbPrs" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1455" & " in (" & _lst_One(0)
                    For I2 = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I2)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbPrs" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1455" & " in (" & _lst_Two(0)
                For I2 = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I2)
                Next
                strWhere &= ")"
            End If
        End If

        objClsDataBase._StrSql &= IIf(strWhere = String.Empty, "", " where ") & strWhere
        ' The header insert runs now, during the call, with the filters above. Every later step
        ' reads Temp_Tb85, so these filters decide which header rows appear in the final result.
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)

        Dim strTemp_Tb85 As New DataTable("fhfgh")
        objClsDataBase._StrSql = "Select * from Temp_Tb85"
        objClsDataBase._ReadData(strTemp_Tb85, _TypeDataBase.None, "", False)

        ' This Temp_Tb05 also carries ID_TbPrs, because the joins below match on person as well as
        ' on header.
        objClsDataBase._StrSql = "Create Table Temp_Tb05("
        objClsDataBase._StrSql &= "ID_TbDetailHokm580 Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbPrs Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "CodePardakht Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi_Form580 Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi_Hokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Score_Form580 numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Score_Hokm numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Sal_TbDetailHokm580 Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580 Numeric(18,0) Null)"
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)


        ' This fills Temp_Tb05 from Tb05 with plain values, paired by position. Col1502 gives
        ' ID_TbDetailHokm580, Col1505 gives ID_TbPrs and Col1496 gives CodePardakht. The four Fi
        ' and Score columns follow in order, then Col1504 gives the year and Col1501 the header
        ' id.
        objClsDataBase._StrSql = " insert into Temp_Tb05("
        objClsDataBase._StrSql &= "ID_TbDetailHokm580,"
        objClsDataBase._StrSql &= "ID_TbPrs,"
        objClsDataBase._StrSql &= "CodePardakht,"
        objClsDataBase._StrSql &= "Fi_Form580,"
        objClsDataBase._StrSql &= "Fi_Hokm,"
        objClsDataBase._StrSql &= "Score_Form580,"
        objClsDataBase._StrSql &= "Score_Hokm,"
        objClsDataBase._StrSql &= "Sal_TbDetailHokm580,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580)"
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "Col1502,"
        objClsDataBase._StrSql &= "Col1505,"
        objClsDataBase._StrSql &= "Col1496,"
        objClsDataBase._StrSql &= "Col1497,"
        objClsDataBase._StrSql &= "Col1498,"
        objClsDataBase._StrSql &= "Col1499,"
        objClsDataBase._StrSql &= "Col1500,"
        objClsDataBase._StrSql &= "Col1504,"
        objClsDataBase._StrSql &= "Col1501"
        objClsDataBase._StrSql &= " From Tb05"
        strWhere = String.Empty
        ' Detail rows are limited by header and person, and by a person list, but not by
        ' ID_TbH580. Detail rows of headers that were not loaded take part in no join, because
        ' every join below matches on the header id.
        If objClsDataBase._lstParameterName.Contains("@ID_TbHeaderHokm580") Then
            strWhere &= "Tb05.Col1501=@ID_TbHeaderHokm580"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb05" & "." & "Col1505" & "=@" & "ID_TbPrs"
        End If
        If _ValueList_One = "ID_TbPrs" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb05" & "." & "Col1505" & " in (" & _lst_One(0)
                    For I1 = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I1)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbPrs" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb05" & "." & "Col1505" & " in (" & _lst_Two(0)
                For I1 = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I1)
                Next
                strWhere &= ")"
            End If
        End If
        objClsDataBase._StrSql &= IIf(strWhere = String.Empty, "", " where ") & strWhere
        ' Temp_Tb05 now holds every detail row the passes can use. Each pass deletes the codes it
        ' has consumed, so the table shrinks as the passes go on.
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)

        strTemp_Tb85 = New DataTable("fhfgh")
        objClsDataBase._StrSql = "Select * from Temp_Tb85"
        objClsDataBase._ReadData(strTemp_Tb85, _TypeDataBase.None, "", False)
        strFrom = String.Empty
        strUpdate_Field = String.Empty
        ' The returned query starts from Temp_Tb85. It gains one left outer join per chunk table
        ' in the loop below, so it has exactly one join for each pass.
        strUpdate_From = " From Temp_Tb85"
        ' The same chunking by five as the server form is used here. Each pass builds its own
        ' table Temp_Tb05<J>, where J is the first position of the pass. The columns of a position
        ' carry the position number run straight onto the name, for example Fi_Form5803 for
        ' position 3.
        intStep = 5

        ' J is the first position of each chunk. For 12 positions it takes the values 1, 6 and 11,
        ' and each value also names one chunk table.
        For J = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(CodePardakht._None) - 1 Step intStep
            ' The table name depends on J, so positions 1 to 12 give Temp_Tb051, Temp_Tb056 and
            ' Temp_Tb0511.
            strCreate = " Create Table Temp_Tb05" & J & "("
            ' Every chunk table starts with the person id, header id and year, the values that
            ' identify a Temp_Tb85 row in the final joins. Six columns per position follow.
            strCreate &= "ID_TbPrs Numeric(18,0) Null"
            strCreate &= ",ID_TbHeaderHokm580 Numeric(18,0) Null"
            strCreate &= ",Sal_TbDetailHokm580 Numeric(18,0) Null"

            ' The Insert column list is built in step with the Create list. Both name the same
            ' numbered columns in the same order, because the Select below fills them by position.
            strinsert_Tabel05 = " Insert into Temp_Tb05" & J & "("
            strinsert_Tabel05 &= "ID_TbPrs"
            strinsert_Tabel05 &= ",ID_TbHeaderHokm580"
            strinsert_Tabel05 &= ",Sal_TbDetailHokm580"


            strSelect = " Select "
            ' The aliases have no effect on the Insert, which pairs by position. The first two
            ' values go into ID_TbPrs and ID_TbHeaderHokm580.
            strSelect &= "Tb85.ID_TbPrs as Col1455"
            strSelect &= ",Tb85.ID_TbHeaderHokm580 as Col1454"
            ' The third selected value fills Sal_TbDetailHokm580 with the first four characters of
            ' the header's Dtstart_TbHeaderHokm580 text.
            strSelect &= ",Substring(Dtstart_TbHeaderHokm580,1,4)"

            ' The in list starts with 0 so that it is well formed before any position adds its
            ' codes.
            strDelete = " Delete From  Temp_Tb05 where CodePardakht in (0"
            strWhere = String.Empty
            strUpdate = String.Empty
            ' Each pass starts its join list again from Temp_Tb85 under the alias Tb85. The Insert
            ' of a pass therefore joins only its own positions.
            strFrom = " From Temp_Tb85 as Tb85"

            I1 = 1
            ' Same bounds as the server loop: I1 runs from 1 to 5 and never passes the last
            ' position.
            While I1 + J - 1 < ClsGlobal._GetPosition_For_CodePardakht_All(CodePardakht._None) And Not (I1 Mod (intStep + 1) = 0)
                ' TablesName is used as the alias of Temp_Tb05 for this position inside the pass's
                ' Insert. Fi and Score are used only as output names in the final Select.
                Tb05_Name = ClsGlobal._GetNamesItem_For_Position(J + I1 - 1, "TablesName", False)
                FiName = ClsGlobal._GetNamesItem_For_Position(J + I1 - 1, "Fi", False)
                ' The Score item is fetched with False as the third argument here, whereas the
                ' server form passes True. The final aliases put their own Score_ prefix on
                ' whatever name comes back.
                Score = ClsGlobal._GetNamesItem_For_Position(J + I1 - 1, "Score", False)


                ' Column names carry the position number straight after the base name, for example
                ' ID_TbDetailHokm5807 for position 7. Position 1 and position 11 give Fi_Form5801
                ' and Fi_Form58011, so different positions always get different names.
                strCreate &= ",ID_TbDetailHokm580" & J + I1 - 1 & " Numeric(18,0) Null"
                strCreate &= ",CodePardakht" & J + I1 - 1 & " Numeric(18,0) Null"
                strCreate &= ",Fi_Form580" & J + I1 - 1 & " Numeric(18,0) Null"
                strCreate &= ",Fi_Hokm" & J + I1 - 1 & " numeric(18,0) Null"
                strCreate &= ",Score_Form580" & J + I1 - 1 & " numeric(18,11) Null"
                strCreate &= ",Score_Hokm" & J + I1 - 1 & " numeric(18,11) Null"


                strinsert_Tabel05 &= ",ID_TbDetailHokm580" & J + I1 - 1
                strinsert_Tabel05 &= ",CodePardakht" & J + I1 - 1
                strinsert_Tabel05 &= ",Fi_Form580" & J + I1 - 1
                strinsert_Tabel05 &= ",Fi_Hokm" & J + I1 - 1
                strinsert_Tabel05 &= ",Score_Form580" & J + I1 - 1
                strinsert_Tabel05 &= ",Score_Hokm" & J + I1 - 1


                ' Each position's six values come from its own alias of Temp_Tb05. Where the join
                ' finds no row, all six are null.
                strSelect &= "," & Tb05_Name & ".ID_TbDetailHokm580 as ID_TbDetailHokm580" & J + I1 - 1
                strSelect &= "," & Tb05_Name & ".CodePardakht as CodePardakht" & J + I1 - 1
                strSelect &= "," & Tb05_Name & ".Fi_Form580 as Fi_Form580" & J + I1 - 1
                strSelect &= "," & Tb05_Name & ".Fi_Hokm as Fi_Hokm" & J + I1 - 1
                strSelect &= "," & Tb05_Name & ".Score_Form580 as Score_Form580" & J + I1 - 1
                strSelect &= "," & Tb05_Name & ".Score_Hokm as Score_Hokm" & J + I1 - 1

                ' Each position adds its own codes to the Delete list. After the pass has stored
                ' its rows, Temp_Tb05 rows with these codes are removed, so later passes join over
                ' fewer rows. The Delete must therefore run after this pass's Insert and never
                ' before it.
                strDelete &= "," & ClsGlobal._GetCodePardakht_For_Position_Contain_All(J + I1 - 1, "1388")

                ' The alias comes from the TablesName item, so the aliases of the five positions
                ' in one pass must all differ.
                strFrom &= " left outer join Temp_Tb05 as " & Tb05_Name & " on "
                ' No year column is passed to the condition helper here, whereas the server form
                ' passes Sal_TbDetailHokm580.
                strFrom &= ClsGlobal._GetCondition_ValueCodePardakht_For_Position(J + I1 - 1, "", Tb05_Name & ".CodePardakht", False, True, True)
                ' Joins on person and on header, each wrapped in coalesce to 0, so nulls on both
                ' sides match each other.
                strFrom &= " and coalesce(Tb85.ID_TbPrs,0)="
                strFrom &= " coalesce(" & Tb05_Name & ".ID_TbPrs,0)"
                strFrom &= " and coalesce(Tb85.ID_TbHeaderHokm580,0)="
                strFrom &= " coalesce(" & Tb05_Name & ".ID_TbHeaderHokm580,0)"

                ' strUpdate_Field and strUpdate_From are set before the loop and keep growing
                ' across all passes. Together they become the select list and the From clause of
                ' the final query. Every item starts with a comma, so the list can follow " 0 as
                ' MSum_Hokm" directly.
                strUpdate_Field &= "," & "Temp_Tb05" & J & ".ID_TbDetailHokm580" & J + I1 - 1
                strUpdate_Field &= "," & "Temp_Tb05" & J & ".CodePardakht" & J + I1 - 1
                ' The Fi values are aliased by the Fi name and that name with _Hokm. The Score
                ' values get a "Score_" prefix. ID_TbDetailHokm580 and CodePardakht keep their
                ' numbered names. Readers of this view must use these names, which differ from the
                ' server form.
                strUpdate_Field &= "," & "Temp_Tb05" & J & ".Fi_Form580" & J + I1 - 1 & " as " & FiName
                strUpdate_Field &= "," & "Temp_Tb05" & J & ".Fi_Hokm" & J + I1 - 1 & " as " & FiName & "_Hokm"
                strUpdate_Field &= "," & "Temp_Tb05" & J & ".Score_Form580" & J + I1 - 1 & " as Score_" & Score
                strUpdate_Field &= "," & "Temp_Tb05" & J & ".Score_Hokm" & J + I1 - 1 & " as Score_" & Score & "_Hokm"

                I1 += 1
            End While
            ' A Temp_Tb05<J> left by an earlier call is dropped before it is created again.
            objClsDataBase._StrSql = " Select 1 From Temp_Tb05" & J
            _Bool = objClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)

            If _Bool Then
                objClsDataBase._StrSql = " Drop Table Temp_Tb05" & J
                objClsDataBase._ExecuteDatabase(_TypeDataBase.None, "", False)
            End If
            ' The Create text gets its closing parenthesis only now, after every position of the
            ' pass has added its six columns.
            strCreate &= ")"
            objClsDataBase._StrSql = strCreate
            ' The chunk table is created before its Insert runs, and both statements name the same
            ' numbered columns.
            objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)

            strinsert_Tabel05 &= ")"
            ' Runs Insert into Temp_Tb05<J> with one row per Temp_Tb85 row. The left joins leave
            ' nulls where a position has no detail row.
            strFrom = strinsert_Tabel05 & strSelect & strFrom
            objClsDataBase._StrSql = strFrom
            objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)

            ' This closes the code list that began with 0. The leading 0 keeps the list valid even
            ' if a position contributes nothing.
            strDelete &= ")"
            ' The Delete runs straight after the pass's Insert, so the next pass joins a smaller
            ' Temp_Tb05. The removed rows are not put back, and Temp_Tb05 ends the method with
            ' only the codes no pass consumed.
            objClsDataBase._StrSql = strDelete
            objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)

            ' The final query joins every Temp_Tb05<J> to Temp_Tb85 on person and header, with the
            ' same coalesce rule.
            strUpdate_From &= " left outer join Temp_Tb05" & J & " on "
            strUpdate_From &= " coalesce(Temp_Tb85.ID_TbPrs,0)="
            strUpdate_From &= " coalesce(" & "Temp_Tb05" & J & ".ID_TbPrs,0)"
            strUpdate_From &= " and coalesce(Temp_Tb85.ID_TbHeaderHokm580,0)="
            strUpdate_From &= " coalesce(" & "Temp_Tb05" & J & ".ID_TbHeaderHokm580,0)"


        Next


        ' This Select is built after all passes because it needs the columns of every chunk table.
        ' MSum_Hokm is always the constant 0.
        objClsDataBase._StrSql = " Select "
        objClsDataBase._StrSql &= "Temp_Tb85.DtEnd_TbHeaderHokm580 as DtEnd,"
        objClsDataBase._StrSql &= "Temp_Tb85.Dtstart_TbHeaderHokm580 as Dtstart,"
        objClsDataBase._StrSql &= "Temp_Tb85.MSum_TbHeaderHokm580 as MSum,"
        objClsDataBase._StrSql &= "Temp_Tb85.Per_TbHeaderHokm580 as Per,"
        objClsDataBase._StrSql &= "Temp_Tb85.Post_TbHeaderHokm580 as Post,"
        objClsDataBase._StrSql &= "Temp_Tb85.RotbeShoghli_TbHeaderHokm580 as RotbeShoghli,"
        objClsDataBase._StrSql &= "Temp_Tb85.PerfectTalent_TbHeaderHokm580 as PerfectTalent,"
        objClsDataBase._StrSql &= "Temp_Tb85.ID_TbHeaderHokm580 as Id_TbHokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.ID_TbPrs as Id_TbPrs,"
        objClsDataBase._StrSql &= "Temp_Tb85.Tabaghe_TbHeaderHokm580 as Tabaghe,"
        objClsDataBase._StrSql &= "Temp_Tb85.Sal_TbHeaderHokm580 as Sal,"
        objClsDataBase._StrSql &= "Temp_Tb85.Raste_TbHeaderHokm580 as Raste,"
        objClsDataBase._StrSql &= "Temp_Tb85.Type_TbHeaderHokm580 as Type,"
        objClsDataBase._StrSql &= "Temp_Tb85.TypeEstekhdam_TbHeaderHokm580 as TypeEstekhdam_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.TypeIsar_TbHeaderHokm580 as TypeIsar_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.ID_TbH580 as ID_TbH580,"
        objClsDataBase._StrSql &= "Temp_Tb85.RotbeHerfei_TbHeaderHokm580 as RotbeHerfei,"
        objClsDataBase._StrSql &= "Temp_Tb85.ID_TbUser as ID_TbUser,"
        objClsDataBase._StrSql &= "Temp_Tb85.ID_TbHeaderHokm580_Transfer as ID_TbHokm_Transfer,"
        objClsDataBase._StrSql &= "Temp_Tb85.Score_TbHeaderHokm580 as Score,"
        objClsDataBase._StrSql &= "Temp_Tb85.GradeRotbe_TbHeaderHokm580 as GradeRotbe,"
        objClsDataBase._StrSql &= "Temp_Tb85.ChildNo_TbHeaderHokm580 as ChildNo,"
        objClsDataBase._StrSql &= "Temp_Tb85.Show_None_Calc_TbHeaderHokm580 as Show,"
        objClsDataBase._StrSql &= "Temp_Tb85.Course_TbHeaderHokm580 as Course,"

        objClsDataBase._StrSql &= "Temp_Tb85.Tabaghe_Hokm_TbHeaderHokm580 as Tabaghe_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.RotbeShoghli_Hokm_TbHeaderHokm580 as Rotbe_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.PerfectTalent_Hokm_TbHeaderHokm580 as PerfectTalent_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.RotbeHerfei_Hokm_TbHeaderHokm580 as RotbeHerfei_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.GradeRotbe_Hokm_TbHeaderHokm580 as GradeRotbe_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.DarsadZarib_TbHeaderHokm580 as DarsadZarib,"
        objClsDataBase._StrSql &= "Temp_Tb85.Course_Hokm_TbHeaderHokm580 as Course_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.Raste_Hokm_TbHeaderHokm580 as Raste_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.Rank_TbHeaderHokm580 as Rank,"
        objClsDataBase._StrSql &= "Temp_Tb85.Rank_Hokm_TbHeaderHokm580 as Rank_Hokm,"

        objClsDataBase._StrSql &= "Temp_Tb85.Load_From_Personli_TbHeaderHokm580 as Load_From_Personli,"
        objClsDataBase._StrSql &= "Temp_Tb85.Post_Maghamat_TbHeaderHokm580 as Post_Maghamat,"
        objClsDataBase._StrSql &= "Temp_Tb85.Post_Maghamat_Hokm_TbHeaderHokm580 as Post_Maghamat_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.Calculated_Parameter_TbHeaderHokm580 as Calculated_Parameter,"
        objClsDataBase._StrSql &= "Temp_Tb85.Current_Parameter_TbHeaderHokm580 as Current_Parameter,"

        objClsDataBase._StrSql &= "Temp_Tb85._Last_Tadil_Hokm_TbHeaderHokm580 as Last_Tadil_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.Last_TafavotBandYe98_Hokm_TbHeaderHokm580 as Last_TafavotBandYe98_Hokm,"

        objClsDataBase._StrSql &= "Temp_Tb85.Max_Score_Tadil_Hokm_TbHeaderHokm580 as Max_Score_Tadil_Hokm,"
        objClsDataBase._StrSql &= "Temp_Tb85.Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 as Max_Score_TafavotBandYe98_Hokm,"

        ' This item has no comma after it because every item of strUpdate_Field starts with its
        ' own comma.
        objClsDataBase._StrSql &= " 0 as MSum_Hokm"
        ' With no positions, the field list and the joins are empty, and the query returns only
        ' the header columns of Temp_Tb85.
        objClsDataBase._StrSql &= strUpdate_Field
        objClsDataBase._StrSql &= strUpdate_From
        ' Only the text is returned; it is also left in objClsDataBase._StrSql. The chunk tables
        ' stay in the database until the next call drops them.
        Return objClsDataBase._StrSql

    End Function
    ''' <summary>
    ''' ایجاد فرم و حکم تشکیل شده
    ''' </summary>
    Public Shared Function _Create_Temp_View_Hokm_Local_BackUp(ByRef objClsDataBase As ClsDataBase, Optional ByVal _lst_One As List(Of Long) = Nothing, Optional ByVal _ValueList_One As String = "", Optional ByVal _lst_Two As List(Of Long) = Nothing, Optional ByVal _ValueList_Two As String = "") As String
        ' This method builds the same Temp_Tb85 and Temp_Tb05 tables as
        ' _Create_Temp_View_Hokm_Local. It returns one query that joins Temp_Tb05 once per
        ' position and builds no chunk tables.
        Dim str_sql As String = String.Empty
        Dim I As Integer
        Dim _Bool As Boolean = False
        objClsDataBase._StrSql = " Select 1 From Temp_Tb85"
        ' The existence probes here go through _ExecuteData, while _Create_Temp_View_Hokm_Local
        ' uses _ExecuteDatabase. In both methods a True result leads to the Drop.
        _Bool = objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        If _Bool Then
            objClsDataBase._StrSql = " Drop Table Temp_Tb85"
            objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        End If

        objClsDataBase._StrSql = " Select 1 From Temp_Tb05"
        _Bool = objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        If _Bool Then
            objClsDataBase._StrSql = " Drop Table Temp_Tb05"
            objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        End If

        ' Temp_Tb85 has the same layout as in _Create_Temp_View_Hokm_Local, so either method can
        ' drop and rebuild the table the other left.
        objClsDataBase._StrSql = "Create Table Temp_Tb85("
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580_Transfer numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbPrs numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbUser numeric(18,0) Null,"
        objClsDataBase._StrSql &= "DtEnd_TbHeaderHokm580 nvarchar(10) Null,"
        objClsDataBase._StrSql &= "Dtstart_TbHeaderHokm580 nvarchar(10) Null,"
        objClsDataBase._StrSql &= "MSum_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Per_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Post_TbHeaderHokm580 nvarchar(1000) Null,"
        objClsDataBase._StrSql &= "RotbeShoghli_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "PerfectTalent_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Sal_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Raste_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Tabaghe_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Post_Maghamat_TbHeaderHokm580 numeric(4,0) Null,"
        objClsDataBase._StrSql &= "Post_Maghamat_Hokm_TbHeaderHokm580 numeric(4,0) Null,"
        objClsDataBase._StrSql &= "Type_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "TypeIsar_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbH580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "RotbeHerfei_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Score_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "Load_From_Personli_TbHeaderHokm580 numeric(1,0) null,"
        objClsDataBase._StrSql &= "GradeRotbe_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "Course_TbHeaderHokm580 numeric(5,0) null,"
        objClsDataBase._StrSql &= "ChildNo_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "Show_None_Calc_TbHeaderHokm580 numeric(5,0) null,"
        objClsDataBase._StrSql &= "Tabaghe_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "RotbeShoghli_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "PerfectTalent_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "RotbeHerfei_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "GradeRotbe_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "DarsadZarib_TbHeaderHokm580 numeric(9,4) null,"
        objClsDataBase._StrSql &= "Course_Hokm_TbHeaderHokm580 numeric(18,0) null,"
        objClsDataBase._StrSql &= "Calculated_Parameter_TbHeaderHokm580 nvarchar(4000) Null,"
        objClsDataBase._StrSql &= "Current_Parameter_TbHeaderHokm580 nvarchar(4000) Null,"
        objClsDataBase._StrSql &= "Rank_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "Rank_Hokm_TbHeaderHokm580 numeric(2,0) null,"
        objClsDataBase._StrSql &= "_Last_Tadil_Hokm_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Last_TafavotBandYe98_Hokm_TbHeaderHokm580 numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Max_Score_Tadil_Hokm_TbHeaderHokm580 numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Raste_Hokm_TbHeaderHokm580 numeric(18,0) null ) "
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)


        objClsDataBase._StrSql = "insert into Temp_Tb85("
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580_Transfer,"
        objClsDataBase._StrSql &= "ID_TbPrs,"
        objClsDataBase._StrSql &= "ID_TbUser,"
        objClsDataBase._StrSql &= "DtEnd_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Dtstart_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "MSum_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Per_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Post_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "RotbeShoghli_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "PerfectTalent_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Sal_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Raste_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Tabaghe_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Post_Maghamat_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Post_Maghamat_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Type_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "TypeEstekhdam_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "TypeIsar_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "ID_TbH580,"
        objClsDataBase._StrSql &= "RotbeHerfei_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Score_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Load_From_Personli_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "GradeRotbe_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Course_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "ChildNo_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Show_None_Calc_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Tabaghe_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "RotbeShoghli_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "PerfectTalent_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "RotbeHerfei_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "GradeRotbe_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "DarsadZarib_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Course_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Calculated_Parameter_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Current_Parameter_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Rank_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Rank_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "_Last_Tadil_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Last_TafavotBandYe98_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Max_Score_Tadil_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580,"
        objClsDataBase._StrSql &= "Raste_Hokm_TbHeaderHokm580)"

        ' This Select has no Distinct, so header rows that are equal in every column are all
        ' copied.
        objClsDataBase._StrSql &= " Select "
        ' The pairing with the target list is positional and the same as in
        ' _Create_Temp_View_Hokm_Local. For example, Col1455 goes to ID_TbPrs.
        objClsDataBase._StrSql &= "Col1454,"
        objClsDataBase._StrSql &= "Col1458,"
        objClsDataBase._StrSql &= "Col1455,"
        objClsDataBase._StrSql &= "Col1457,"
        objClsDataBase._StrSql &= "Col1460,"
        objClsDataBase._StrSql &= "Col1459,"
        objClsDataBase._StrSql &= "Col1465,"
        objClsDataBase._StrSql &= "Col1461,"
        objClsDataBase._StrSql &= "Col1464,"
        objClsDataBase._StrSql &= "Col1463,"
        objClsDataBase._StrSql &= "Col2132,"
        objClsDataBase._StrSql &= "Col1466,"
        objClsDataBase._StrSql &= "Col1467,"
        objClsDataBase._StrSql &= "Col1462,"
        objClsDataBase._StrSql &= "Col1485,"
        objClsDataBase._StrSql &= "Col1486,"
        objClsDataBase._StrSql &= "Col1468,"
        objClsDataBase._StrSql &= "Col1472,"
        objClsDataBase._StrSql &= "Col1473,"
        objClsDataBase._StrSql &= "Col1456,"
        objClsDataBase._StrSql &= "Col1474,"
        objClsDataBase._StrSql &= "Col1475,"
        objClsDataBase._StrSql &= "Col1484,"
        objClsDataBase._StrSql &= "Col1476,"
        objClsDataBase._StrSql &= "Col1471,"
        objClsDataBase._StrSql &= "Col1469,"
        objClsDataBase._StrSql &= "Col1470,"
        objClsDataBase._StrSql &= "Col1477,"
        objClsDataBase._StrSql &= "Col1478,"
        objClsDataBase._StrSql &= "Col2133,"
        objClsDataBase._StrSql &= "Col1479,"
        objClsDataBase._StrSql &= "Col1480,"
        objClsDataBase._StrSql &= "Col1481,"
        objClsDataBase._StrSql &= "Col1482,"
        objClsDataBase._StrSql &= "Col1488,"
        objClsDataBase._StrSql &= "Col1489,"
        objClsDataBase._StrSql &= "Col1490,"
        objClsDataBase._StrSql &= "Col1491,"
        objClsDataBase._StrSql &= "Col1492,"
        objClsDataBase._StrSql &= "Col1493,"
        objClsDataBase._StrSql &= "Col1494,"
        objClsDataBase._StrSql &= "Col1495,"
        objClsDataBase._StrSql &= "Col2142,"
        objClsDataBase._StrSql &= "Col2143,"
        objClsDataBase._StrSql &= "Col1483"
        objClsDataBase._StrSql &= " from Tb85"
        Dim strWhere As String = String.Empty
        If objClsDataBase._lstParameterName.Contains("@ID_TbHeaderHokm580") Then
            strWhere &= "Tb85.Col1454=@ID_TbHeaderHokm580"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1455" & "=@" & "ID_TbPrs"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbH580") Then
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1456" & "=@" & "ID_TbH580"
        End If
        ' The list filters follow the same choice between _lst_One and _lst_Two as the other forms
        ' and compare the plain columns.
        If _ValueList_One = "ID_TbH580" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1456" & " in (" & _lst_One(0)
                    For I = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbH580" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1456" & " in (" & _lst_Two(0)
                For I = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I)
                Next
                strWhere &= ")"
            End If
        End If
        If _ValueList_One = "ID_TbPrs" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1455" & " in (" & _lst_One(0)
                    For I = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbPrs" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb85" & "." & "Col1455" & " in (" & _lst_Two(0)
                For I = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I)
                Next
                strWhere &= ")"
            End If
        End If

        objClsDataBase._StrSql &= IIf(strWhere = String.Empty, "", " where ") & strWhere
        ' The header insert runs during the call, with any filters above applied.
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)


        ' This Temp_Tb05 has no person column, so the joins of the returned query can match on the
        ' header id only.
        objClsDataBase._StrSql = "Create Table Temp_Tb05("
        objClsDataBase._StrSql &= "ID_TbDetailHokm580 Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "CodePardakht Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi_Form580 Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Fi_Hokm numeric(18,0) Null,"
        objClsDataBase._StrSql &= "Score_Form580 numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Score_Hokm numeric(18,11) Null,"
        objClsDataBase._StrSql &= "Sal_TbDetailHokm580 Numeric(18,0) Null,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580 Numeric(18,0) Null)"
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)


        ' The pairing is positional. Col1502 goes to ID_TbDetailHokm580 and Col1496 to
        ' CodePardakht. The four Fi and Score columns follow in order, then Col1504 goes to the
        ' year and Col1501 to the header id.
        objClsDataBase._StrSql = " insert into Temp_Tb05("
        objClsDataBase._StrSql &= "ID_TbDetailHokm580,"
        objClsDataBase._StrSql &= "CodePardakht,"
        objClsDataBase._StrSql &= "Fi_Form580,"
        objClsDataBase._StrSql &= "Fi_Hokm,"
        objClsDataBase._StrSql &= "Score_Form580,"
        objClsDataBase._StrSql &= "Score_Hokm,"
        objClsDataBase._StrSql &= "Sal_TbDetailHokm580,"
        objClsDataBase._StrSql &= "ID_TbHeaderHokm580)"
        objClsDataBase._StrSql &= " Select "
        objClsDataBase._StrSql &= "Col1502,"
        objClsDataBase._StrSql &= "Col1496,"
        objClsDataBase._StrSql &= "Col1497,"
        objClsDataBase._StrSql &= "Col1498,"
        objClsDataBase._StrSql &= "Col1499,"
        objClsDataBase._StrSql &= "Col1500,"
        objClsDataBase._StrSql &= "Col1504,"
        objClsDataBase._StrSql &= "Col1501"
        objClsDataBase._StrSql &= " From Tb05"
        strWhere = String.Empty
        ' Detail rows are filtered by header and person only. No ID_TbH580 filter reaches Tb05.
        If objClsDataBase._lstParameterName.Contains("@ID_TbHeaderHokm580") Then
            strWhere &= "Tb05.Col1501=@ID_TbHeaderHokm580"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb05" & "." & "Col1505" & "=@" & "ID_TbPrs"
        End If
        If _ValueList_One = "ID_TbPrs" Then
            If Not IsNothing(_lst_One) Then
                If _lst_One.Count <> 0 Then
                    strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb05" & "." & "Col1505" & " in (" & _lst_One(0)
                    For I = 1 To _lst_One.Count - 1
                        strWhere &= "," & _lst_One(I)
                    Next
                    strWhere &= ")"
                End If
            End If
        ElseIf _ValueList_Two = "ID_TbPrs" Then
            If Not IsNothing(_lst_Two) AndAlso _lst_Two.Count <> 0 Then
                strWhere &= IIf(strWhere = String.Empty, "", " AND ") & "Tb05" & "." & "Col1505" & " in (" & _lst_Two(0)
                For I = 1 To _lst_Two.Count - 1
                    strWhere &= "," & _lst_Two(I)
                Next
                strWhere &= ")"
            End If
        End If
        objClsDataBase._StrSql &= IIf(strWhere = String.Empty, "", " where ") & strWhere
        objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)


        ' From here on the method only builds text. The returned Select reads the two tables just
        ' filled.
        str_sql = " Select "
        str_sql &= "Temp_Tb85.DtEnd_TbHeaderHokm580 as DtEnd,"
        str_sql &= "Temp_Tb85.Dtstart_TbHeaderHokm580 as Dtstart,"
        str_sql &= "Temp_Tb85.MSum_TbHeaderHokm580 as MSum,"
        str_sql &= "Temp_Tb85.Per_TbHeaderHokm580 as Per,"
        str_sql &= "Temp_Tb85.Post_TbHeaderHokm580 as Post,"
        str_sql &= "Temp_Tb85.RotbeShoghli_TbHeaderHokm580 as RotbeShoghli,"
        str_sql &= "Temp_Tb85.PerfectTalent_TbHeaderHokm580 as PerfectTalent,"
        str_sql &= "Temp_Tb85.ID_TbHeaderHokm580 as Id_TbHokm,"
        str_sql &= "Temp_Tb85.ID_TbPrs as Id_TbPrs,"
        str_sql &= "Temp_Tb85.Tabaghe_TbHeaderHokm580 as Tabaghe,"
        str_sql &= "Temp_Tb85.Sal_TbHeaderHokm580 as Sal,"
        str_sql &= "Temp_Tb85.Raste_TbHeaderHokm580 as Raste,"
        str_sql &= "Temp_Tb85.Type_TbHeaderHokm580 as Type,"
        str_sql &= "Temp_Tb85.TypeEstekhdam_TbHeaderHokm580 as TypeEstekhdam_Hokm,"
        str_sql &= "Temp_Tb85.TypeIsar_TbHeaderHokm580 as TypeIsar_Hokm,"
        str_sql &= "Temp_Tb85.ID_TbH580 as ID_TbH580,"
        str_sql &= "Temp_Tb85.RotbeHerfei_TbHeaderHokm580 as RotbeHerfei,"
        str_sql &= "Temp_Tb85.ID_TbUser as ID_TbUser,"
        str_sql &= "Temp_Tb85.ID_TbHeaderHokm580_Transfer as ID_TbHokm_Transfer,"
        str_sql &= "Temp_Tb85.Score_TbHeaderHokm580 as Score,"
        str_sql &= "Temp_Tb85.GradeRotbe_TbHeaderHokm580 as GradeRotbe,"
        str_sql &= "Temp_Tb85.ChildNo_TbHeaderHokm580 as ChildNo,"
        str_sql &= "Temp_Tb85.Show_None_Calc_TbHeaderHokm580 as Show,"
        str_sql &= "Temp_Tb85.Course_TbHeaderHokm580 as Course,"

        str_sql &= "Temp_Tb85.Tabaghe_Hokm_TbHeaderHokm580 as Tabaghe_Hokm,"
        str_sql &= "Temp_Tb85.RotbeShoghli_Hokm_TbHeaderHokm580 as Rotbe_Hokm,"
        str_sql &= "Temp_Tb85.PerfectTalent_Hokm_TbHeaderHokm580 as PerfectTalent_Hokm,"
        str_sql &= "Temp_Tb85.RotbeHerfei_Hokm_TbHeaderHokm580 as RotbeHerfei_Hokm,"
        str_sql &= "Temp_Tb85.GradeRotbe_Hokm_TbHeaderHokm580 as GradeRotbe_Hokm,"
        str_sql &= "Temp_Tb85.DarsadZarib_TbHeaderHokm580 as DarsadZarib,"
        str_sql &= "Temp_Tb85.Course_Hokm_TbHeaderHokm580 as Course_Hokm,"
        str_sql &= "Temp_Tb85.Raste_Hokm_TbHeaderHokm580 as Raste_Hokm,"
        str_sql &= "Temp_Tb85.Rank_TbHeaderHokm580 as Rank,"
        str_sql &= "Temp_Tb85.Rank_Hokm_TbHeaderHokm580 as Rank_Hokm,"

        str_sql &= "Temp_Tb85.Load_From_Personli_TbHeaderHokm580 as Load_From_Personli,"
        str_sql &= "Temp_Tb85.Post_Maghamat_TbHeaderHokm580 as Post_Maghamat,"
        str_sql &= "Temp_Tb85.Post_Maghamat_Hokm_TbHeaderHokm580 as Post_Maghamat_Hokm,"
        str_sql &= "Temp_Tb85.Calculated_Parameter_TbHeaderHokm580 as Calculated_Parameter,"
        str_sql &= "Temp_Tb85.Current_Parameter_TbHeaderHokm580 as Current_Parameter,"

        str_sql &= "Temp_Tb85._Last_Tadil_Hokm_TbHeaderHokm580 as Last_Tadil_Hokm,"
        str_sql &= "Temp_Tb85.Last_TafavotBandYe98_Hokm_TbHeaderHokm580 as Last_TafavotBandYe98_Hokm,"

        str_sql &= "Temp_Tb85.Max_Score_Tadil_Hokm_TbHeaderHokm580 as Max_Score_Tadil_Hokm,"
        str_sql &= "Temp_Tb85.Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 as Max_Score_TafavotBandYe98_Hokm,"
        str_sql &= " 0 as MSum_Hokm"
        ' strWhere is reused to hold the From clause, because the filters were already applied
        ' when the tables were filled.
        strWhere = " From  Temp_Tb85"
        Dim Tb05_Name As String
        Dim FiName As String
        Dim Score As String
        ' There is one join per position, with no chunking. Each position uses its TablesName item
        ' as an alias of the same Temp_Tb05, so these aliases must differ across all positions.
        For I = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
            Tb05_Name = ClsGlobal._GetNamesItem_For_Position(I, "TablesName", False)
            FiName = ClsGlobal._GetNamesItem_For_Position(I, "Fi", False)
            ' Score is fetched with True, as in the server form, so the Score names here match
            ' those of @Temp_Tb85.
            Score = ClsGlobal._GetNamesItem_For_Position(I, "Score", True)
            ' A position without a Fi name adds no columns, but its join is still added below.
            If Not IsNothing(FiName) Then

                str_sql &= "," & Tb05_Name & "." & "Fi_Form580 as " & FiName
                str_sql &= "," & Tb05_Name & "." & "Score_Form580 as " & Score
                str_sql &= "," & Tb05_Name & "." & "Fi_Hokm as " & FiName & "_Hokm"
                str_sql &= "," & Tb05_Name & "." & "Score_Hokm as " & Score & "_Hokm"
                ' The ID alias puts an underscore before the position number, as the server form
                ' does, for example ID_TbDetailHokm580_4.
                str_sql &= "," & Tb05_Name & "." & "ID_TbDetailHokm580 as ID_TbDetailHokm580_" & I
            End If
            ' Joins each position on its CodePardakht and Sal condition and on the header id only,
            ' with null ids matching through coalesce.
            strWhere &= " Left Outer join " & " Temp_Tb05" & " as " & Tb05_Name & " on "
            strWhere &= ClsGlobal._GetCondition_ValueCodePardakht_For_Position(I, Tb05_Name & ".Sal_TbDetailHokm580", Tb05_Name & ".CodePardakht", False, True, True)
            strWhere &= " and coalesce(Temp_Tb85.ID_TbHeaderHokm580,0)="
            strWhere &= " coalesce(" & Tb05_Name & ".ID_TbHeaderHokm580,0)"
        Next
        ' The select list and the From clause are joined only after every position has added to
        ' both.
        str_sql &= strWhere
        Return str_sql
    End Function

    ''' <summary>
    ''' Returns the Tb05 rows that match every nonzero field of the InfoTable. A zero id,
    ''' CodePardakht or Sal_TbDetailHokm580 means no filter on that column. The Fi and Score fields
    ''' also filter when their _Update_ flag is _Updated._Yes, so an exact zero can be searched for.
    ''' </summary>
    Public Function _Search_ClsTbDetailHokm580Data(ByVal InfoClsTbDetailHokm580Data As ClsTbDetailHokm580Data.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbDetailHokm580Data
        Dim objClsDataBase As ClsDataBase
        Dim strWhere As String
        Try
            strWhere = String.Empty
            ' A new ClsDataBase holds the text and the parameter lists of this one query, so
            ' nothing from another call is carried in.
            objClsDataBase = New ClsDataBase
            With InfoClsTbDetailHokm580Data
                ' The Network and Local_SqlExperss paths compare decrypted text. Any other
                ' database compares the stored columns directly.
                If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The select list decrypts every column, so the conditions below must also
                    ' compare decrypted values.
                    objClsDataBase._StrSql &= " Select " & ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    ' Each filter follows one pattern. It tests the field, adds And when strWhere
                    ' already has a condition, appends the condition text, then adds the parameter
                    ' name and its value. The two lists grow in step, so the n-th name goes with
                    ' the n-th value.
                    If ._ID_TbDetailHokm580 <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1502", "ID_TbDetailHokm580", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580")
                        ' Values are passed as text through CStr. The name added here must equal
                        ' the parameter used inside the condition text.
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580))
                    End If
                    If ._ID_TbDetailHokm580_Transfer <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1503", "ID_TbDetailHokm580_Transfer", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580_Transfer")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580_Transfer))
                    End If
                    ' A CodePardakht of 0 means no filter, so rows with code 0 cannot be picked
                    ' out by code.
                    If ._CodePardakht <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1496", "CodePardakht", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@CodePardakht")
                        objClsDataBase._lstParameterValue.Add(CStr(._CodePardakht))
                    End If
                    If ._Sal_TbDetailHokm580 <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1504", "Sal_TbDetailHokm580", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@Sal_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Sal_TbDetailHokm580))
                    End If
                    ' Not binds more loosely than =, so this reads as Fi_Form580 <> 0 Or the
                    ' update flag is _Updated._Yes. The flag is what lets an exact zero be
                    ' searched for, written or set. The same pattern is used for every Fi and
                    ' Score field in this file.
                    If Not ._Fi_Form580 = 0 Or ._Update_Fi_Form580 = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1497", "Fi_Form580", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@Fi_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Form580))
                    End If
                    If Not ._Fi_Hokm = 0 Or ._Update_Fi_Hokm = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1498", "Fi_Hokm", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@Fi_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Hokm))
                    End If
                    If Not ._Score_Form580 = 0 Or ._Update_Score_Form580 = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1499", "Score_Form580", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@Score_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Form580))
                    End If
                    If Not ._Score_Hokm = 0 Or ._Update_Score_Hokm = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1500", "Score_Hokm", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@Score_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Hokm))
                    End If
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1501", "ID_TbHeaderHokm580", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1505", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                Else
                    ' Other databases use the caption form of the select list and plain Col=@Name
                    ' conditions, with the same parameter names as the server path.
                    objClsDataBase._StrSql &= " Select " & ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                    If ._ID_TbDetailHokm580 <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        ' Col1502 holds the detail id and is matched by equality with the value
                        ' passed as text.
                        strWhere &= "Col1502=@ID_TbDetailHokm580"
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580))
                    End If
                    If ._ID_TbDetailHokm580_Transfer <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1503=@ID_TbDetailHokm580_Transfer"
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580_Transfer")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580_Transfer))
                    End If
                    If ._CodePardakht <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1496=@CodePardakht"
                        objClsDataBase._lstParameterName.Add("@CodePardakht")
                        objClsDataBase._lstParameterValue.Add(CStr(._CodePardakht))
                    End If
                    If ._Sal_TbDetailHokm580 <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1504=@Sal_TbDetailHokm580"
                        objClsDataBase._lstParameterName.Add("@Sal_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Sal_TbDetailHokm580))
                    End If
                    If Not ._Fi_Form580 = 0 Or ._Update_Fi_Form580 = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1497=@Fi_Form580"
                        objClsDataBase._lstParameterName.Add("@Fi_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Form580))
                    End If
                    If Not ._Fi_Hokm = 0 Or ._Update_Fi_Hokm = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1498=@Fi_Hokm"
                        objClsDataBase._lstParameterName.Add("@Fi_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Hokm))
                    End If
                    If Not ._Score_Form580 = 0 Or ._Update_Score_Form580 = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1499=@Score_Form580"
                        objClsDataBase._lstParameterName.Add("@Score_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Form580))
                    End If
                    If Not ._Score_Hokm = 0 Or ._Update_Score_Hokm = _Updated._Yes Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1500=@Score_Hokm"
                        objClsDataBase._lstParameterName.Add("@Score_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Hokm))
                    End If
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1501=@ID_TbHeaderHokm580"
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1505=@ID_TbPrs"
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    If ._ID_TbDetailHokm580 <> 0 Then
                        If strWhere <> String.Empty Then
                            strWhere &= " And "
                        End If
                        strWhere &= "Col1502=@ID_TbDetailHokm580"
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580))
                    End If
                End If
            End With
            ' The From clause goes after the select list and before the Where on both paths, so
            ' the select list text must not include a From of its own.
            objClsDataBase._StrSql &= " From Tb05"
            ' With no condition, every row of Tb05 is read.
            If strWhere <> String.Empty Then
                objClsDataBase._StrSql &= " WHERE " & strWhere
            End If
            ' _ReadData fills a new ClsTbDetailHokm580Data with the rows, using the text and
            ' parameters set on objClsDataBase above.
            Return objClsDataBase._ReadData(New ClsTbDetailHokm580Data, _TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On any exception the user sees a message box and an empty ClsTbDetailHokm580Data is
            ' returned. An empty result can therefore mean either no match or a failure.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbDetailHokm580Data
        End Try
    End Function

    ''' <summary>
    ''' Returns the headers together with their detail values as one DataTable. It registers the
    ''' header, person and ID_TbH580 filters from the InfoTable, lets the builder for the current
    ''' database produce the query, and reads the result into a ClsHokm.
    ''' </summary>
    Public Function _Search_ClsTbDetailHokm580Veiw(ByVal InfoClsTbDetailHokm580_MatchBy_ClsHokmView As ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable) As DataTable
        Dim objClsDataBase As ClsDataBase
        Try
            With InfoClsTbDetailHokm580_MatchBy_ClsHokmView
                objClsDataBase = New ClsDataBase
                If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' These parameters must be registered before the builder is called, because it
                    ' reads _lstParameterName to decide which filters to write. A zero field adds
                    ' no filter. With all three fields zero, every header is read.
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    If ._ID_TbH580 <> 0 Then
                        objClsDataBase._lstParameterName.Add("@ID_TbH580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbH580))
                    End If
                    ' The returned text declares and fills @Temp_Tb85, and the Select is appended
                    ' to the same string so that both run as one batch. The table variable would
                    ' be gone if the Select were sent on its own.
                    objClsDataBase._StrSql = _Create_Temp_View_Hokm(objClsDataBase, Nothing, "", Nothing, "")
                    ' The header list of ClsTbDetailHokm580_MatchBy_ClsHokmView names the
                    ' @Temp_Tb85 columns that are returned. Each of those names must be declared
                    ' by the batch above.
                    objClsDataBase._StrSql &= " Select " & ClsTbDetailHokm580_MatchBy_ClsHokmView._GetSqlCommand(_Type_Value_Return._Select_Header)
                    objClsDataBase._StrSql &= " From  @Temp_Tb85"
                Else
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                    If ._ID_TbH580 <> 0 Then
                        objClsDataBase._lstParameterName.Add("@ID_TbH580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbH580))
                    End If
                    ' The local builder has already run its statements, so the returned Select
                    ' only reads the tables it left behind.
                    objClsDataBase._StrSql = _Create_Temp_View_Hokm_Local(objClsDataBase, Nothing, "", Nothing, "")
                End If
            End With
            ' On both paths the final text is in _StrSql and is read into a new ClsHokm. On the
            ' server, the batch fills the table variables and selects from them in the same round
            ' trip.
            Return objClsDataBase._ReadData(New ClsHokm, _TypeDataBase.None, "", False)
        Catch ex As Exception
            ' On failure a message box is shown and an empty ClsHokm is returned.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsHokm
        End Try
    End Function

    ''' <summary>
    ''' Adds one Tb05 row holding only the fields that are nonzero, plus the Fi and Score fields
    ''' whose _Update_ flag is Yes. Col1502 is never written here. Returns the value of _InsertData,
    ''' or -1 when no field qualifies or after an exception was shown.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbDetailHokm580Data As ClsTbDetailHokm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' _Bool stays False until the first qualifying field is added. It decides whether a
        ' separator goes in front of the next field and value.
        Dim _Bool As Boolean
        Dim objClsDataBase As ClsDataBase
        Dim strSeparator As String
        Dim strFields As String
        Dim strValues As String
        Dim str_sql As String
        Try
            _Bool = False
            strSeparator = ","
            objClsDataBase = New ClsDataBase
            strFields = String.Empty
            strValues = String.Empty
            With InfoClsTbDetailHokm580Data
                If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' _Bool places the separator before every item but the first, in strFields and
                    ' strValues alike, so the field and value lists stay aligned.
                    If ._ID_TbDetailHokm580_Transfer <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1503"
                        ' On the server the value text wraps the parameter in the encryption call.
                        ' The parameter added below must carry the same name.
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbDetailHokm580_Transfer", "ID_TbDetailHokm580_Transfer", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580_Transfer")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580_Transfer))
                    End If
                    If ._CodePardakht <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1496"
                        ' On the server the two name arguments are the same, so the value text
                        ' refers to the @CodePardakht parameter added just after.
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("CodePardakht", "CodePardakht", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@CodePardakht")
                        objClsDataBase._lstParameterValue.Add(CStr(._CodePardakht))
                    End If
                    If ._Sal_TbDetailHokm580 <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1504"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Sal_TbDetailHokm580", "Sal_TbDetailHokm580", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@Sal_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Sal_TbDetailHokm580))
                    End If
                    ' The Fi and Score fields follow the update-flag rule: a field set to 0 is
                    ' written only when its _Update_ flag is _Updated._Yes.
                    If Not ._Fi_Form580 = 0 Or ._Update_Fi_Form580 = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1497"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Fi_Form580", "Fi_Form580", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@Fi_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Form580))
                    End If
                    If Not ._Fi_Hokm = 0 Or ._Update_Fi_Hokm = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1498"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Fi_Hokm", "Fi_Hokm", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@Fi_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Hokm))
                    End If
                    If Not ._Score_Form580 = 0 Or ._Update_Score_Form580 = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1499"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Score_Form580", "Score_Form580", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@Score_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Form580))
                    End If
                    If Not ._Score_Hokm = 0 Or ._Update_Score_Hokm = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1500"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Score_Hokm", "Score_Hokm", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@Score_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Hokm))
                    End If
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1501"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHeaderHokm580", "ID_TbHeaderHokm580", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1505"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                Else
                    ' The local path writes the parameter names themselves as the values, so the
                    ' stored columns receive plain values.
                    If ._ID_TbDetailHokm580_Transfer <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1503"
                        strValues &= "@ID_TbDetailHokm580_Transfer"
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580_Transfer")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580_Transfer))
                    End If
                    If ._CodePardakht <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1496"
                        strValues &= "@CodePardakht"
                        objClsDataBase._lstParameterName.Add("@CodePardakht")
                        objClsDataBase._lstParameterValue.Add(CStr(._CodePardakht))
                    End If
                    If ._Sal_TbDetailHokm580 <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1504"
                        strValues &= "@Sal_TbDetailHokm580"
                        objClsDataBase._lstParameterName.Add("@Sal_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Sal_TbDetailHokm580))
                    End If
                    If Not ._Fi_Form580 = 0 Or ._Update_Fi_Form580 = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1497"
                        strValues &= "@Fi_Form580"
                        objClsDataBase._lstParameterName.Add("@Fi_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Form580))
                    End If
                    If Not ._Fi_Hokm = 0 Or ._Update_Fi_Hokm = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1498"
                        strValues &= "@Fi_Hokm"
                        objClsDataBase._lstParameterName.Add("@Fi_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Hokm))
                    End If
                    If Not ._Score_Form580 = 0 Or ._Update_Score_Form580 = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1499"
                        strValues &= "@Score_Form580"
                        objClsDataBase._lstParameterName.Add("@Score_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Form580))
                    End If
                    If Not ._Score_Hokm = 0 Or ._Update_Score_Hokm = _Updated._Yes Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1500"
                        strValues &= "@Score_Hokm"
                        objClsDataBase._lstParameterName.Add("@Score_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Hokm))
                    End If
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1501"
                        strValues &= "@ID_TbHeaderHokm580"
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1505"
                        strValues &= "@ID_TbPrs"
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                End If
            End With
            ' Returns -1 instead of sending an Insert with empty field and value lists.
            If strFields.Trim = String.Empty Or strValues.Trim = String.Empty Then
                Return -1
            End If
            str_sql = String.Empty
            str_sql &= " Insert into Tb05"
            ' For a row with only a code and a year set, the text reads Insert into Tb05 (
            ' Col1496,Col1504 ) values ( ... ). On the server path, each value wraps its parameter
            ' in the encryption text.
            str_sql &= " ( " & strFields & " ) values ( " & strValues & " )"
            objClsDataBase._StrSql = str_sql
            ' The Long that _InsertData returns is passed straight back to the caller.
            Return objClsDataBase._InsertData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Updates the row whose key Col1502 equals _ID_TbDetailHokm580, using the same field rules as
    ''' _Insert. A zero field is left unchanged, except that a Fi or Score field with its _Update_
    ''' flag Yes is written, even as 0. Returns the result of _ExecuteData, or False after showing
    ''' an exception.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbDetailHokm580Data As ClsTbDetailHokm580Data.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Bool As Boolean
        Dim objClsDataBase As ClsDataBase
        Dim strSeparator As String
        Try
            _Bool = False
            strSeparator = ","
            objClsDataBase = New ClsDataBase
            ' The Set list is appended straight onto _StrSql, and the key condition comes last. At
            ' least one field must qualify for the statement to have a Set list.
            objClsDataBase._StrSql &= " Update Tb05 Set "
            With InfoClsTbDetailHokm580Data
                If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    If ._ID_TbDetailHokm580_Transfer <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        ' In the update form the helper receives the target column, here Col1503,
                        ' and the parameter name. Its text goes straight into the Set list, so it
                        ' must be a complete assignment.
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1503", "ID_TbDetailHokm580_Transfer", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580_Transfer")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580_Transfer))
                    End If
                    If ._CodePardakht <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1496", "CodePardakht", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@CodePardakht")
                        objClsDataBase._lstParameterValue.Add(CStr(._CodePardakht))
                    End If
                    If ._Sal_TbDetailHokm580 <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1504", "Sal_TbDetailHokm580", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@Sal_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Sal_TbDetailHokm580))
                    End If
                    If Not ._Fi_Form580 = 0 Or ._Update_Fi_Form580 = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1497", "Fi_Form580", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@Fi_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Form580))
                    End If
                    If Not ._Fi_Hokm = 0 Or ._Update_Fi_Hokm = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1498", "Fi_Hokm", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@Fi_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Hokm))
                    End If
                    If Not ._Score_Form580 = 0 Or ._Update_Score_Form580 = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1499", "Score_Form580", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@Score_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Form580))
                    End If
                    If Not ._Score_Hokm = 0 Or ._Update_Score_Hokm = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1500", "Score_Hokm", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@Score_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Hokm))
                    End If
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1501", "ID_TbHeaderHokm580", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1505", "ID_TbPrs", _TypeItem._Update_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                Else
                    ' The plain path assigns each column directly from its parameter.
                    If ._ID_TbDetailHokm580_Transfer <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1503=@ID_TbDetailHokm580_Transfer"
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580_Transfer")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580_Transfer))
                    End If
                    If ._CodePardakht <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1496=@CodePardakht"
                        objClsDataBase._lstParameterName.Add("@CodePardakht")
                        objClsDataBase._lstParameterValue.Add(CStr(._CodePardakht))
                    End If
                    If ._Sal_TbDetailHokm580 <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1504=@Sal_TbDetailHokm580"
                        objClsDataBase._lstParameterName.Add("@Sal_TbDetailHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Sal_TbDetailHokm580))
                    End If
                    If Not ._Fi_Form580 = 0 Or ._Update_Fi_Form580 = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1497=@Fi_Form580"
                        objClsDataBase._lstParameterName.Add("@Fi_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Form580))
                    End If
                    If Not ._Fi_Hokm = 0 Or ._Update_Fi_Hokm = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1498=@Fi_Hokm"
                        objClsDataBase._lstParameterName.Add("@Fi_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Fi_Hokm))
                    End If
                    If Not ._Score_Form580 = 0 Or ._Update_Score_Form580 = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1499=@Score_Form580"
                        objClsDataBase._lstParameterName.Add("@Score_Form580")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Form580))
                    End If
                    If Not ._Score_Hokm = 0 Or ._Update_Score_Hokm = _Updated._Yes Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1500=@Score_Hokm"
                        objClsDataBase._lstParameterName.Add("@Score_Hokm")
                        objClsDataBase._lstParameterValue.Add(CStr(._Score_Hokm))
                    End If
                    If ._ID_TbHeaderHokm580 <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1501=@ID_TbHeaderHokm580"
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbHeaderHokm580))
                    End If
                    If ._ID_TbPrs <> 0 Then
                        If _Bool Then
                            objClsDataBase._StrSql &= strSeparator
                        End If
                        _Bool = True
                        objClsDataBase._StrSql &= "Col1505=@ID_TbPrs"
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                        objClsDataBase._lstParameterValue.Add(CStr(._ID_TbPrs))
                    End If
                End If
                ' The key is compared as stored, without DecryptByPassPhrase, on both database
                ' paths.
                objClsDataBase._StrSql &= " Where Col1502=@Col1502"
                ' The key parameter is named @Col1502, a name no field above uses, so it cannot
                ' clash with the field parameters.
                objClsDataBase._lstParameterName.Add("@Col1502")
                objClsDataBase._lstParameterValue.Add(CStr(._ID_TbDetailHokm580))
            End With
            ' Whatever _ExecuteData returns is passed back as the result.
            Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes one row by key Col1502, compared as stored on every database. NSerial is a Long, so
    ''' only digits enter the text.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long) As Boolean
        Try
            Dim objClsDataBase As New ClsDataBase
            objClsDataBase._StrSql = " Delete From Tb05 Where Col1502  = " & NSerial
            Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the detail rows of every header whose ID_TbH580 equals NSerial.
    ''' </summary>
    Public Function _Delete_TbH580(ByVal NSerial As Long) As Boolean
        Dim objClsDataBase As ClsDataBase
        Dim dt As DataTable
        Dim dr As DataRow
        Try
            objClsDataBase = New ClsDataBase
            If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' On the server, the header ids in Tb85.Col1454 are used as stored, and the detail
                ' header column Col1501 is decrypted before the comparison. NSerial is a Long, so
                ' only its digits enter the text.
                objClsDataBase._StrSql = " Delete From Tb05 Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1501)) in (Select Col1454 From Tb85 Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1456))=" & NSerial & ")"
                Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
            End If
            ' Local path: reads the matching header ids first and then deletes their details one
            ' header at a time. It stops at the first failed delete, leaving earlier deletes in
            ' place. With no matching header it returns True.
            dt = New DataTable("Tab")
            ' The local path reads plain ids. The read and the deletes share one ClsDataBase, and
            ' _StrSql is replaced before each statement.
            objClsDataBase._StrSql = "  Select Col1454 From Tb85 Where Col1456=" & NSerial
            objClsDataBase._ReadData(dt, _TypeDataBase.None, "", False)
            For Each dr In dt.Rows
                ' Each header id is written as text into the Delete. A header id of 42 gives
                ' Delete From Tb05 Where Col1501=42.
                objClsDataBase._StrSql = " Delete From Tb05 Where Col1501=" & CStr(dr("Col1454"))
                If Not objClsDataBase._ExecuteData(_TypeDataBase.None, "", False) Then
                    Return False
                End If
            Next
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes every detail row of one header. On the server, the decrypted Col1501 text is
    ''' compared with NSerial written as digits. Elsewhere the plain column is compared. Returns the
    ''' result of _ExecuteData, or False after showing an exception.
    ''' </summary>
    Public Function _Delete_ID_TbHeaderHokm580(ByVal NSerial As Long) As Boolean
        Try
            Dim objClsDataBase As New ClsDataBase
            If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                objClsDataBase._StrSql = " Delete From Tb05 Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1501))=" & NSerial
            Else
                objClsDataBase._StrSql = " Delete From Tb05 Where Col1501=" & NSerial
            End If
            Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes every Tb05 row of one person. There is no Try block here, so exceptions reach the
    ''' caller instead of a message box.
    ''' </summary>
    Public Function _Delete_Prs(ByVal Nserial As String, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim objClsDataBase As New ClsDataBase
        objClsDataBase._StrSql &= " Delete From Tb05"
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            objClsDataBase._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1505", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
        Else
            objClsDataBase._StrSql &= " Where Col1505=@ID_TbPrs"
        End If
        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
        ' Nserial is passed on as the parameter value without conversion, so it must be the person
        ' id as text.
        objClsDataBase._lstParameterValue.Add(Nserial)
        Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes detail rows whose header id is set but does not appear in Tb85.Col1454. Rows with no
    ''' header are kept by the Is NOT NULL test. If Col1454 held a NULL, NOT IN would never be true
    ''' and nothing would be deleted. There is no Try block here.
    ''' </summary>
    Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim objClsDataBase As New ClsDataBase
        objClsDataBase._StrSql &= " Delete From Tb05"
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            objClsDataBase._StrSql &= " Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1501"
            objClsDataBase._StrSql &= ")) Not in(Select Col1454 From Tb85"
            objClsDataBase._StrSql &= " ) And convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1501))  Is  NOT NULL"
        Else
            objClsDataBase._StrSql &= " Where Col1501"
            objClsDataBase._StrSql &= " Not in(Select Col1454 From Tb85"
            objClsDataBase._StrSql &= " ) And Col1501  Is  NOT NULL"
        End If
        Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes one person's rows whose header id is not in _lst, and keeps the rows of the listed
    ''' headers. Rows with a null header id are kept, because NULL not in (...) is never true. _lst
    ''' must not be Nothing.
    ''' </summary>
    Public Function _Delete_List(ByVal _lst As List(Of Long), ByVal _Nserial As String, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim objClsDataBase As New ClsDataBase
        Dim I As Integer
        objClsDataBase._StrSql &= " Delete From Tb05"
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            objClsDataBase._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1505", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
        Else
            objClsDataBase._StrSql &= " Where Col1505=@ID_TbPrs"
        End If
        objClsDataBase._lstParameterName.Add("@ID_TbPrs")
        objClsDataBase._lstParameterValue.Add(_Nserial)
        ' An empty list removes every row of the person that has a header, since no header is to
        ' be kept. A list of 7 and 9 instead gives the condition not in (7,9 ).
        If _lst.Count = 0 Then
            If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                objClsDataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1501))  Is  NOT NULL"
            Else
                objClsDataBase._StrSql &= " and Col1501  Is  NOT NULL"
            End If
            Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
        End If
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            objClsDataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1501)) not in ("
        Else
            objClsDataBase._StrSql &= " and Col1501 not in ("
        End If
        If _lst.Count <> 0 Then
            objClsDataBase._StrSql &= _lst(0)
        End If
        For I = 1 To _lst.Count - 1
            objClsDataBase._StrSql &= "," & _lst(I)
        Next
        objClsDataBase._StrSql &= " ) "
        Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Runs against the Transfer database at _strPath. Deletes rows whose person id is not found in
    ''' Tb22.Col170. If Col170 holds any NULL, the NOT IN test is never true and nothing is deleted.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None) As Boolean
        Dim objClsDataBase As New ClsDataBase
        objClsDataBase._StrSql &= " Delete From Tb05"
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            objClsDataBase._StrSql &= " Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1505))"
        Else
            objClsDataBase._StrSql &= " Where Col1505"
        End If
        objClsDataBase._StrSql &= " not in ( Select Col170 From "
        objClsDataBase._StrSql &= "Tb22)"
        ' The connection is chosen by _TypeDataBase.Transfer and _strPath instead of None.
        Return objClsDataBase._ExecuteData(_TypeDataBase.Transfer, _strPath, False)
    End Function

    ''' <summary>
    ''' Copies the detail rows of header _Nserial_Select onto header _Nserial_Insert, leaving the
    ''' source rows in place. The columns named by _Insert_Header are copied as they are stored, so
    ''' on the server the encrypted values are copied without decrypting them. A value of -1 copies
    ''' every row of Tb05.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim objClsDataBase As New ClsDataBase
        objClsDataBase._StrSql = "Insert Into Tb05 ( "
        ' Col1501 is appended after the header list in both the target and the Select, so that
        ' list must not already contain Col1501. The other columns are copied column for column.
        objClsDataBase._StrSql &= ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Insert_Header) & ",Col1501 )"
        objClsDataBase._StrSql &= " Select " & ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Insert_Header)
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' On the server the new header id is encrypted with the same key as the other columns.
            ' The local path writes it as a plain number.
            objClsDataBase._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Nserial_Insert & ") From "
            objClsDataBase._StrSql &= "Tb05"
            ' Only -1 turns the filter off. Any other value, including 0, selects the rows whose
            ' header equals it.
            If _Nserial_Select <> -1 Then
                objClsDataBase._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1501", "ID_TbHeaderHokm580", _TypeItem._Select_Condition, False, "", False)
                objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                objClsDataBase._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        Else
            ' The local path writes the new header id as a plain number after the copied columns.
            objClsDataBase._StrSql &= "," & _Nserial_Insert & " From "
            objClsDataBase._StrSql &= "Tb05"
            If _Nserial_Select <> -1 Then
                objClsDataBase._StrSql &= " where Col1501=@ID_TbHeaderHokm580"
                objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580")
                objClsDataBase._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        End If
        Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Copies a person's rows that have no header (Col1501 is null) onto header _Nserial_Insert,
    ''' leaving the source rows in place. A value of -1 drops the filter and copies every row, with
    ''' or without a header.
    ''' </summary>
    Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim objClsDataBase As New ClsDataBase
        objClsDataBase._StrSql = "Insert Into Tb05 ( "
        objClsDataBase._StrSql &= ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Insert_Header) & ",Col1501 )"
        objClsDataBase._StrSql &= " Select " & ClsTbDetailHokm580Data._GetSqlCommand(_Type_Value_Return._Insert_Header)
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            objClsDataBase._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "'," & _Nserial_Insert & ") From "
            objClsDataBase._StrSql &= "Tb05"
            ' A -1 also drops the headerless test, because both conditions sit inside this If.
            If _Nserial_Select <> -1 Then
                objClsDataBase._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col1505", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                ' A row counts as headerless when its decrypted Col1501 is null.
                objClsDataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1501)) is NULL "
                objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                objClsDataBase._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        Else
            objClsDataBase._StrSql &= "," & _Nserial_Insert & " From "
            objClsDataBase._StrSql &= "Tb05"
            If _Nserial_Select <> -1 Then
                objClsDataBase._StrSql &= " where Col1505=@ID_TbPrs"
                objClsDataBase._StrSql &= " and Col1501 is NULL "
                objClsDataBase._lstParameterName.Add("@ID_TbPrs")
                objClsDataBase._lstParameterValue.Add(CStr(_Nserial_Select))
            End If
        End If
        Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' The Fi and Score columns are always written, even when they are zero, unlike in _Insert. The
    ''' other columns are written only when nonzero.
    ''' </summary>
    Public Function _Insert_By_Table(ByVal objClsTbDetailHokm580Data As ClsTbDetailHokm580Data, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Bool As Boolean
        Dim objClsDataBase As ClsDataBase
        Dim strSeparator As String
        Dim strFields As String
        Dim strValues As String
        Dim str_sql As String
        Dim dr As DataRow
        Dim intRow As Integer
        Try
            _Bool = False
            strSeparator = ","
            objClsDataBase = New ClsDataBase
            strFields = String.Empty
            strValues = String.Empty
            If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' Server path: all rows go into one statement of the form Insert into Tb05(fields)
                ' Select ... union Select .... strFields is rebuilt for each row and only the last
                ' row's list is used. Every row must therefore have the same pattern of nonzero
                ' values in the columns that are included only when nonzero, or the column counts
                ' disagree. A union also drops rows that are equal in every column.
                For Each dr In objClsTbDetailHokm580Data.Rows
                    ' intRow numbers the rows from 1 and is appended to every parameter name of
                    ' that row. The third row uses @CodePardakht3, for example, so the rows of one
                    ' statement never share a parameter.
                    intRow += 1
                    _Bool = False
                    strFields = String.Empty
                    ' Each row adds its own Select to strValues, which keeps growing across rows,
                    ' while strFields is cleared for every row.
                    strValues &= " Select  "
                    If dr("ID_TbDetailHokm580_Transfer") <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1503"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbDetailHokm580_Transfer" & intRow, "ID_TbDetailHokm580_Transfer" & intRow, _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbDetailHokm580_Transfer" & intRow)
                        objClsDataBase._lstParameterValue.Add(CStr(dr("ID_TbDetailHokm580_Transfer")))
                    End If
                    If dr("CodePardakht") <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1496"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("CodePardakht" & intRow, "CodePardakht" & intRow, _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@CodePardakht" & intRow)
                        objClsDataBase._lstParameterValue.Add(CStr(dr("CodePardakht")))
                    End If
                    If dr("Sal_TbDetailHokm580") <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1504"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Sal_TbDetailHokm580" & intRow, "Sal_TbDetailHokm580" & intRow, _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@Sal_TbDetailHokm580" & intRow)
                        objClsDataBase._lstParameterValue.Add(CStr(dr("Sal_TbDetailHokm580")))
                    End If
                    ' From here the four Fi and Score columns are added for every row without a
                    ' test.
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1497"
                    strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Fi_Form580" & intRow, "Fi_Form580" & intRow, _TypeItem._Insert_Value)
                    objClsDataBase._lstParameterName.Add("@Fi_Form580" & intRow)
                    objClsDataBase._lstParameterValue.Add(CStr(dr("Fi_Form580")))
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1498"
                    strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Fi_Hokm" & intRow, "Fi_Hokm" & intRow, _TypeItem._Insert_Value)
                    objClsDataBase._lstParameterName.Add("@Fi_Hokm" & intRow)
                    objClsDataBase._lstParameterValue.Add(CStr(dr("Fi_Hokm")))
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1499"
                    strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Score_Form580" & intRow, "Score_Form580" & intRow, _TypeItem._Insert_Value)
                    objClsDataBase._lstParameterName.Add("@Score_Form580" & intRow)
                    objClsDataBase._lstParameterValue.Add(CStr(dr("Score_Form580")))
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1500"
                    strValues &= ClsGlobal._GetString_EncryptByPassPhrase("Score_Hokm" & intRow, "Score_Hokm" & intRow, _TypeItem._Insert_Value)
                    objClsDataBase._lstParameterName.Add("@Score_Hokm" & intRow)
                    objClsDataBase._lstParameterValue.Add(CStr(dr("Score_Hokm")))
                    If dr("ID_TbHeaderHokm580") <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1501"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHeaderHokm580" & intRow, "ID_TbHeaderHokm580" & intRow, _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbHeaderHokm580" & intRow)
                        objClsDataBase._lstParameterValue.Add(CStr(dr("ID_TbHeaderHokm580")))
                    End If
                    If dr("ID_TbPrs") <> 0 Then
                        If _Bool Then
                            strFields &= strSeparator
                            strValues &= strSeparator
                        End If
                        _Bool = True
                        strFields &= "Col1505"
                        strValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs" & intRow, "ID_TbPrs" & intRow, _TypeItem._Insert_Value)
                        objClsDataBase._lstParameterName.Add("@ID_TbPrs" & intRow)
                        objClsDataBase._lstParameterValue.Add(CStr(dr("ID_TbPrs")))
                    End If
                    ' Each row's Select ends with union. The last one is cut off after the loop.
                    strValues &= " union "
                Next
                strValues = strValues.Remove(strValues.Length - " union ".Length, " union ".Length)
                If strFields.Trim = String.Empty Or strValues.Trim = String.Empty Then
                    Return True
                End If
                str_sql = String.Empty
                str_sql &= " Insert into Tb05"
                ' The final text reads Insert into Tb05(fields) Select ... union Select .... It is
                ' sent as one statement carrying the parameters of every row.
                str_sql &= "(" & strFields & ")" & strValues
                objClsDataBase._StrSql = str_sql
                Return objClsDataBase._ExecuteData(_TypeDataBase.None, "", False)
            End If
            ' Local path: one Insert per row, with the values written as literals. It stops at the
            ' first failing row, and rows inserted before it stay.
            For Each dr In objClsTbDetailHokm580Data.Rows
                _Bool = False
                strFields = String.Empty
                ' Here strValues is reset for each row, because each row is inserted on its own.
                strValues = " Select  "
                If dr("ID_TbDetailHokm580_Transfer") <> 0 Then
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1503"
                    ' Values are written as literals with aliases named after the fields. A code
                    ' of 5 gives 5 as CodePardakht.
                    strValues &= CStr(dr("ID_TbDetailHokm580_Transfer")) & " as ID_TbDetailHokm580_Transfer"
                End If
                If dr("CodePardakht") <> 0 Then
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1496"
                    strValues &= CStr(dr("CodePardakht")) & " as CodePardakht"
                End If
                If dr("Sal_TbDetailHokm580") <> 0 Then
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1504"
                    strValues &= CStr(dr("Sal_TbDetailHokm580")) & " as Sal_TbDetailHokm580"
                End If
                If _Bool Then
                    strFields &= strSeparator
                    strValues &= strSeparator
                End If
                _Bool = True
                strFields &= "Col1497"
                strValues &= CStr(dr("Fi_Form580")) & " as Fi_Form580"
                If _Bool Then
                    strFields &= strSeparator
                    strValues &= strSeparator
                End If
                _Bool = True
                strFields &= "Col1498"
                strValues &= CStr(dr("Fi_Hokm")) & " as Fi_Hokm"
                If _Bool Then
                    strFields &= strSeparator
                    strValues &= strSeparator
                End If
                _Bool = True
                strFields &= "Col1499"
                strValues &= CStr(dr("Score_Form580")) & " as Score_Form580"
                If _Bool Then
                    strFields &= strSeparator
                    strValues &= strSeparator
                End If
                _Bool = True
                strFields &= "Col1500"
                strValues &= CStr(dr("Score_Hokm")) & " as Score_Hokm"
                If dr("ID_TbHeaderHokm580") <> 0 Then
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1501"
                    strValues &= CStr(dr("ID_TbHeaderHokm580")) & " as ID_TbHeaderHokm580"
                End If
                If dr("ID_TbPrs") <> 0 Then
                    If _Bool Then
                        strFields &= strSeparator
                        strValues &= strSeparator
                    End If
                    _Bool = True
                    strFields &= "Col1505"
                    strValues &= CStr(dr("ID_TbPrs")) & " as ID_TbPrs"
                End If
                If strFields.Trim = String.Empty Or strValues.Trim = String.Empty Then
                    Return True
                End If
                str_sql = String.Empty
                str_sql &= " Insert into Tb05"
                str_sql &= "(" & strFields & ")" & strValues
                objClsDataBase._StrSql = str_sql
                ' Each row is sent as soon as its statement is built.
                If Not objClsDataBase._ExecuteData(_TypeDataBase.None, "", False) Then
                    Return False
                End If
            Next
            ' True here means every row was inserted, or the table had no rows.
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return False
        End Try
    End Function
End Class
