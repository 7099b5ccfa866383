' Builds, as one T-SQL batch returned as a string, a script that loads decrypted header rows from
' Tb34 and their item rows from Tb35 into two table variables and then flattens the items onto
' each header row. The Tb34 table variable gets six text columns for each payment-code position
' reported by ClsGlobal. It is filled by one UPDATE per chunk of five positions, each joining the
' Tb35 copy once per position. Three grouped UPDATEs then store per-header item sums under three
' differently built position filters. An optional final SELECT adds per-position totals. Every
' statement refers to the same table variables, so the returned text must run as a single batch.
Partial Public Class ClsTbHokmsAccess
    Public Shared Function _Create_Temp_View_Hokm(ByVal _Nserial As String,
                                           ByRef objClsDataBase As ClsDataBase,
                                           ByVal _Var_DtStart As String,
                                           ByVal _Var_DtEnd As String,
                                           Optional ByVal _lst As List(Of Long) = Nothing,
                                           Optional ByVal _return_strsql_Select As Boolean = True,
                                           Optional _Var_Str_Condition As String = "") As String

        ' _StrSql collects the whole batch in execution order: declarations, inserts, per-chunk
        ' updates, sum updates and then the optional select.
        Dim _StrSql As String = String.Empty
        Dim _Str_Condition As String = String.Empty
        ' The three query strings below are cleared at the start of every chunk, while the _Var_*
        ' strings below keep growing across all chunks.
        Dim _StrSql_Erfa_Query As String
        Dim i As Integer
        Dim j As Integer
        Dim _TablesName As String
        Dim _Fi As String
        Dim _Score As String
        Dim _Code As String

        Dim _StrSql_Query As String

        'parameter for calc Take off
        Dim _Var_New_Fi_Bedehi As String = String.Empty
        ' These four collect a "+"-joined expression over every position's column. Their trailing
        ' "+" is trimmed after the chunk loop, and they are used only by the final SELECT.
        Dim _Var_New_Score_Bedehi As String = String.Empty
        Dim _Var_Old_Fi_Bedehi As String = String.Empty
        Dim _Var_Old_Score_Bedehi As String = String.Empty
        ' The three condition strings are OR-lists with one fragment per position. Bedehi and
        ' Not_Calc cover complementary position sets, and Not_View covers positions above 4 only.
        ' Each list's trailing " or " is trimmed after the loop.
        Dim _Var_Str_Condition_Bedehi As String = String.Empty
        Dim _Var_Str_Condition_Bedehi_Not_View As String = String.Empty
        Dim _Var_Str_Condition_Bedehi_Not_Calc As String = String.Empty
        'parameter for calc Take off

        _StrSql = " Declare @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34 Table ("

        ' The table-variable name joins _Nserial and the machine name with hyphens turned into
        ' underscores, because a hyphen is not allowed in an unbracketed T-SQL identifier. For
        ' example, serial "7" on "PC-01" gives @Temp_7_PC_01_Tb34.
        _StrSql &= "Id_TbHokms numeric(18,0) ,"
        _StrSql &= "Id_TbHokms_Transfer numeric(18,0) NULL,"
        _StrSql &= "DtEjra nvarchar(100) null,"
        _StrSql &= "DtRegister nvarchar(10) null,"
        _StrSql &= "DtSodor nvarchar(100) null,"
        _StrSql &= "Goroh Numeric(18,0) null,"
        _StrSql &= "Goroh_Past Numeric(18,0) null,"
        _StrSql &= "RotbeShoghli Numeric(18,0) null,"
        _StrSql &= "Post nvarchar(4000) null,"
        _StrSql &= "Madrak nvarchar(100) null,"
        _StrSql &= "Reshte_Madrak nvarchar(4000) null,"
        _StrSql &= "Maghta nvarchar(100) null,"
        _StrSql &= "RASTEH nvarchar(100) null,"
        _StrSql &= "Reshteh_Shoghli nvarchar(100) null,"
        _StrSql &= "Sal Numeric(18,0) null,"
        _StrSql &= "Mah Numeric(18,0) null,"
        _StrSql &= "Roz Numeric(18,0) null,"
        _StrSql &= "TypeHokm Numeric(18,0) null,"
        _StrSql &= "Serial Numeric(18,0) null,"
        _StrSql &= "State Numeric(18,0) null,"
        _StrSql &= "Taahol Numeric(18,0) null,"
        _StrSql &= "SnHokm nvarchar(100) null,"
        _StrSql &= "SnPost nvarchar(100) null,"
        _StrSql &= "TypeEstekhdam Numeric(18,0) null,"
        _StrSql &= "Vahed nvarchar(100) null,"
        _StrSql &= "Mantagheh nvarchar(100) null,"
        _StrSql &= "Ostan nvarchar(100) null,"
        _StrSql &= "TypeIsar Numeric(18,0) null,"
        _StrSql &= "HozorJebhe Numeric(18,0) null,"
        _StrSql &= "JanbAZI Numeric(18,0) null,"
        _StrSql &= "Azaadegi Numeric(18,0) null,"
        _StrSql &= "olad Numeric(18,0) null,"
        _StrSql &= "Sharh nvarchar(4000) null,"
        _StrSql &= "GorohTashvighi Numeric(18,0) null,"
        _StrSql &= "GorohErfaghi Numeric(18,0) null,"
        _StrSql &= "Paye Numeric(18,0) null,"
        _StrSql &= "ID_Edit Numeric(18,0) null,"
        _StrSql &= "Id_TbPrs Numeric(18,0) null,"
        _StrSql &= "ID_TbUser Numeric(18,0) null,"
        _StrSql &= "ID_TbHBedehiKosor Numeric(18,0) null,"
        _StrSql &= "SalExp Numeric(18,0) null,"
        _StrSql &= "MahExp Numeric(18,0) null,"
        _StrSql &= "RozExp Numeric(18,0) null,"
        _StrSql &= "RotbeHerfei Numeric(18,0) null,"
        _StrSql &= "TabagheTashvighi Numeric(18,0) null,"
        _StrSql &= "Grade Numeric(18,0) null,"
        _StrSql &= "NesbatByIsargar Numeric(18,0) null,"
        _StrSql &= "StatusIsargari Numeric(18,0) null,"
        _StrSql &= "RotbePast Numeric(18,0) null,"
        _StrSql &= "RotbeHerfeiPast Numeric(18,0) null,"
        _StrSql &= "GradePast Numeric(18,0) null,"
        _StrSql &= "RankPast Numeric(18,0) null,"
        _StrSql &= "For_TypeBedehi Numeric(18,0) null,"
        _StrSql &= "Rank Numeric(18,0) null,"
        _StrSql &= "Zarib_Sanavati Numeric(18,1) NULL,"
        _StrSql &= "Zarib_Sanavati_Basij Numeric(18,1) NULL , "

        ' The Sum_* columns stay NULL until the three grouped UPDATEs near the end fill them. The
        ' Not_View and Not_Calc score columns keep 8 decimals, so the 11-decimal sums are rounded
        ' when stored there.
        _StrSql &= "Sum_Fi_For_Bedehi numeric(18,0) Null,"
        _StrSql &= "Sum_Score_For_Bedehi numeric(18,11) Null,"
        _StrSql &= "Sum_Fi_For_Bedehi_Not_View numeric(18,0) Null,"
        _StrSql &= "Sum_Score_For_Bedehi_Not_View numeric(18,8) Null,"
        _StrSql &= "Sum_Fi_Other_Not_Calc_For_Bedehi numeric(18,0) Null,"
        _StrSql &= "Sum_Score_Other_Not_Calc_For_Bedehi numeric(18,8) Null,"

        _StrSql &= "Sum_Fi_For_Bedehi_Hokm numeric(18,0) Null,"
        _StrSql &= "Sum_Score_For_Bedehi_Hokm numeric(18,11) Null,"
        _StrSql &= "Sum_Fi_For_Bedehi_Not_View_Hokm numeric(18,0) Null,"
        _StrSql &= "Sum_Score_For_Bedehi_Not_View_Hokm numeric(18,8) Null,"
        _StrSql &= "Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm numeric(18,0) Null,"
        _StrSql &= "Sum_Score_Other_Not_Calc_For_Bedehi_Hokm numeric(18,8) Null,"

        ' Positions run from 1 to one less than the position of CodePardakht._None. A position
        ' whose Fi name is Nothing adds no columns.
        For i = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
            _TablesName = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
            _Fi = ClsGlobal._GetNamesItem_For_Position(i, "Fi", True)
            _Score = ClsGlobal._GetNamesItem_For_Position(i, "Score", True)
            _Code = ClsGlobal._GetNamesItem_For_Position(i, "Code", True)

            ' Each kept position adds six nvarchar(max) columns. The chunk UPDATEs later write to
            ' those same names, so these names must match what the chunk loop generates.
            If Not IsNothing(_Fi) Then

                _StrSql &= _Fi & " nvarchar(max) Null,"
                _StrSql &= _Score & " nvarchar(max) Null,"

                _StrSql &= _Fi & "_Hokm nvarchar(max) Null,"
                _StrSql &= _Score & "_Hokm nvarchar(max) Null,"
                _StrSql &= _Code & " nvarchar(max) Null,"
                ' Lowercasing happens before the case-sensitive Replace, so "Tb_Foo" becomes
                ' "tb_foo", then "foo", giving the column ID_TbItemHokm_foo.
                _StrSql &= "ID_TbItemHokm_" & _TablesName.ToLower.Replace("Tb_".ToLower, String.Empty) & " nvarchar(max) Null,"

            End If
        Next
        ' Drops the last trailing comma and closes the column list, which works because every
        ' appended column ends with ",".
        _StrSql = _StrSql.Remove(_StrSql.Length - 1, 1) & ")"

        ' The Tb35 copy holds the item values as text. They are converted to numbers only later,
        ' with coalesce to '0'.
        _StrSql &= " Declare @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35 Table ("

        _StrSql &= "CodePardakht nvarchar(max) Null,"
        _StrSql &= "FiNew nvarchar(max) Null,"
        _StrSql &= "ScoreNew nvarchar(max) Null,"
        _StrSql &= "FiOld nvarchar(max) Null,"
        _StrSql &= "ScoreOld nvarchar(max) Null,"
        _StrSql &= "Id_TbHokm nvarchar(max) Null,"
        _StrSql &= "ID_TbItemHokm nvarchar(max) Null)"

        ' Each optional filter is added only when the caller registered the matching parameter
        ' name. The IIf puts " and " only between filters, never before the first one.
        If objClsDataBase._lstParameterName.Contains("@ID_TbHBedehiKosor") Then
            _Str_Condition += IIf(_Str_Condition <> String.Empty, " and ", "").ToLower + ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        End If

        If objClsDataBase._lstParameterName.Contains("@Id_TbHokms") Then
            ' Unlike the other filters, this one compares Col364 directly with @Id_TbHokms,
            ' without decrypting it.
            _Str_Condition += IIf(_Str_Condition <> String.Empty, " and ", "").ToLower + "Col364" + "=@" + "Id_TbHokms"
        End If

        If objClsDataBase._lstParameterName.Contains("@Id_TbPrs") Then
            _Str_Condition += IIf(_Str_Condition <> String.Empty, " and ", "").ToLower + ClsGlobal._GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        End If

        If objClsDataBase._lstParameterName.Contains("@TypeHokm") Then
            _Str_Condition += IIf(_Str_Condition <> String.Empty, " and ", "").ToLower + ClsGlobal._GetString_DecryptByPassPhrase("Col345", "TypeHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        End If
        ' INSERT...SELECT matches columns by position, so the header list and the source list from
        ' ClsTbHokms._GetSqlCommand must stay in the same order and have the same count.
        _StrSql &= " insert into @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34("
        _StrSql &= ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header) & ")"
        _StrSql &= " Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb34"
        ' Col345 is decrypted with ClsDataBase._Keys and compared as nvarchar(max) text with
        ' @TypeHokm.
        _StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col345))=@TypeHokm"
        ' When either condition is empty, only a space is appended, so the clause stays valid SQL.
        _StrSql += IIf(_Str_Condition <> String.Empty, " and  ", " ") + _Str_Condition
        _StrSql += IIf(_Var_Str_Condition <> String.Empty, " and  ", " ") + _Var_Str_Condition
        ' When @Id_TbPrs is registered, this adds a second decrypted Id_TbPrs test alongside the
        ' one already placed in _Str_Condition.
        If objClsDataBase._lstParameterName.Contains("@Id_TbPrs") Then
            _StrSql &= " AND convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col365))=@Id_TbPrs"
        End If
        ' The Long values are written straight into an IN list. For example, {4, 9} gives "... in
        ' ( 4,9)". No item filter is written for Nothing or an empty list.
        If Not IsNothing(_lst) Then
            If _lst.Count <> 0 Then
                _StrSql &= " and "
                _StrSql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col845)) in ( " & _lst(0)
                For i = 1 To _lst.Count - 1
                    _StrSql &= "," & _lst(i)
                Next
                _StrSql &= ")"
            End If
        End If


        ' This must follow the Tb34 insert, because its WHERE keeps only Tb35 rows whose decrypted
        ' Col371 matches an Id_TbHokms already loaded there.
        _StrSql &= " insert into @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35("

        _StrSql &= "CodePardakht,"
        _StrSql &= "FiNew,"
        _StrSql &= "ScoreNew,"
        _StrSql &= "FiOld,"
        _StrSql &= "ScoreOld,"
        _StrSql &= "Id_TbHokm,"
        _StrSql &= "ID_TbItemHokm)"
        _StrSql &= " Select " & ClsGlobal._GetString_DecryptByPassPhrase("Col367", "CodePardakht", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        _StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col369", "FiNew", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        _StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col973", "ScoreNew", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        _StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col370", "FiOld", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        _StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col974", "ScoreOld", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        _StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col371", "Id_TbHokm", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        ' Col372 is copied as stored, while every other column here goes through
        ' ClsGlobal._GetString_DecryptByPassPhrase.
        _StrSql &= ",Col372 as ID_TbItemHokm"

        _StrSql &= " From Tb35"
        _StrSql &= " where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col371)) in ( select "
        _StrSql &= "Id_TbHokms From @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34)"

        Dim _Str_Update_New_Fi As String

        ' The value 5 is both the outer Step and the per-chunk limit in the Do While test, so each
        ' chunk handles up to five consecutive positions.
        Dim _coun_End As Integer = 5
        '-----------------------------------------------
        'Update Tables Hokm From Tb35
        For i = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1 Step _coun_End
            ' The per-chunk strings are reset here. The bedehi condition and sum strings are not,
            ' so they gather fragments from every chunk.
            _Str_Condition = String.Empty
            _StrSql_Query = String.Empty
            _Str_Update_New_Fi = String.Empty
            _StrSql_Erfa_Query = String.Empty


            _StrSql_Query &= " From @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34 as Tb34"
            ' Col364 is the alias that the chunk UPDATE joins on, and Col365 carries Id_TbPrs
            ' along.
            _StrSql_Erfa_Query = "Tb34.Id_TbPrs as Col365"
            _StrSql_Erfa_Query &= ",Tb34.Id_TbHokms as Col364"

            j = 1
            ' j runs from 1 and stops at j=6 or at the last position. For example, if _None sits
            ' at position 13, the chunks start at 1, 6 and 11, and the last one takes only
            ' positions 11 and 12.
            Do While j + i - 1 < ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) And Not (j Mod (_coun_End + 1) = 0)

                _TablesName = ClsGlobal._GetNamesItem_For_Position(i + j - 1, "TablesName", False)
                _Fi = ClsGlobal._GetNamesItem_For_Position(i + j - 1, "Fi", True)
                _Score = ClsGlobal._GetNamesItem_For_Position(i + j - 1, "Score", True)
                _Code = ClsGlobal._GetNamesItem_For_Position(i + j - 1, "Code", True)

                ' A left outer join keeps headers with no item for this position. Their columns
                ' become NULL. Each join uses the table name as its alias, so those names must be
                ' distinct within a chunk.
                _StrSql_Query &= " left outer join @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35 as " & _TablesName & " on "
                _StrSql_Query &= " coalesce(Tb34.Id_TbHokms,0)="
                _StrSql_Query &= " coalesce(" & _TablesName & ".Id_TbHokm,0)"

                ' The item's CodePardakht must match the code chosen for this position by the
                ' header's DtEjra.
                _StrSql_Query &= " and (" 'Condition For CodePardakht & DtEjra
                _StrSql_Query &= "(" 'Condition For CodePardakht & DtEjra mobna 1388
                _StrSql_Query &= "coalesce(" & _TablesName & ".CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1388) 'CodePardakht
                _StrSql_Query &= " and "
                ' The first four characters of DtEjra are read as a number. For example,
                ' '1390/05/01' gives 1390, which picks the 1388 code. A NULL DtEjra falls back to
                ' '1300' and so takes the 1370 branch below.
                _StrSql_Query &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) >=1388" 'DtEjra>='1388/1/1'
                _StrSql_Query &= ")" 'Condition For CodePardakht & DtEjra mobna 1388

                _StrSql_Query &= " or " 'Condition For CodePardakht & DtEjra mobna 1370

                _StrSql_Query &= "(" 'Condition For CodePardakht & DtEjra mobna 1370
                _StrSql_Query &= "coalesce(" & _TablesName & ".CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1370) 'CodePardakht
                _StrSql_Query &= " and "
                ' This is the complement of the test above, so each header row matches at most one
                ' code per position.
                _StrSql_Query &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) <1388" 'DtEjra<'1388/1/1'
                _StrSql_Query &= ")" 'Condition For CodePardakht & DtEjra mobna 1370

                'Conditoin For Calc bedehi
                _Var_Str_Condition_Bedehi &= "((" 'Condition For CodePardakht & DtEjra mobna 1388
                ' Here the CodePardakht column is unqualified inside the later sum subquery, which
                ' joins the two table variables.
                _Var_Str_Condition_Bedehi &= "coalesce(CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1388) 'CodePardakht
                ' Both sides of the comparison appended next are computed in VB before the SQL
                ' exists. In the SQL it therefore becomes a fixed comparison that keeps this
                ' position's fragment active or inactive.
                _Var_Str_Condition_Bedehi &= " and "

                'For Add to Params Col2286
                _Var_Str_Condition_Bedehi &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1388), 1388) &
                "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0)
                'For Add to Params Col2286

                _Var_Str_Condition_Bedehi &= " and "
                _Var_Str_Condition_Bedehi &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) >=1388" 'DtEjra>='1388/1/1'
                _Var_Str_Condition_Bedehi &= ")" 'Condition For CodePardakht & DtEjra mobna 1388


                _Var_Str_Condition_Bedehi &= " or " 'Condition For CodePardakht & DtEjra mobna 1370

                _Var_Str_Condition_Bedehi &= "(" 'Condition For CodePardakht & DtEjra mobna 1370
                _Var_Str_Condition_Bedehi &= "coalesce(CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1370) 'CodePardakht
                _Var_Str_Condition_Bedehi &= " and "

                'For Add to Params Col2286
                _Var_Str_Condition_Bedehi &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1370), 1370) &
                "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0)
                'For Add to Params Col2286

                _Var_Str_Condition_Bedehi &= " and "
                _Var_Str_Condition_Bedehi &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) <1388" 'DtEjra<'1388/1/1'
                ' Each fragment is wrapped in its own outer parentheses, so the OR-list keeps its
                ' grouping when it is ANDed into the join condition later.
                _Var_Str_Condition_Bedehi &= "))" 'Condition For CodePardakht & DtEjra mobna 1370

                ' Every fragment ends with " or ". The final one is cut off after the loop.
                _Var_Str_Condition_Bedehi &= " or "
                'Conditoin For Calc bedehi

                'Conditoin For Calc bedehi Not View
                If j + i - 1 > 4 Then
                    ' Only positions above 4 enter this list. The list is filled the same way as
                    ' the bedehi list, with "<>" in the fixed comparison.
                    _Var_Str_Condition_Bedehi_Not_View &= "((" 'Condition For CodePardakht & DtEjra mobna 1388
                    _Var_Str_Condition_Bedehi_Not_View &= "coalesce(CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1388) 'CodePardakht
                    _Var_Str_Condition_Bedehi_Not_View &= " and "

                    'For Add to Params Col2286
                    _Var_Str_Condition_Bedehi_Not_View &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1388), 1388) &
                    "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0)
                    'For Add to Params Col2286

                    _Var_Str_Condition_Bedehi_Not_View &= " and "
                    _Var_Str_Condition_Bedehi_Not_View &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) >=1388" 'DtEjra>='1388/1/1'
                    _Var_Str_Condition_Bedehi_Not_View &= ")" 'Condition For CodePardakht & DtEjra mobna 1388

                    _Var_Str_Condition_Bedehi_Not_View &= " or " 'Condition For CodePardakht & DtEjra mobna 1370

                    _Var_Str_Condition_Bedehi_Not_View &= "(" 'Condition For CodePardakht & DtEjra mobna 1370
                    _Var_Str_Condition_Bedehi_Not_View &= "coalesce(CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1370) 'CodePardakht
                    _Var_Str_Condition_Bedehi_Not_View &= " and "

                    'For Add to Params Col2286
                    _Var_Str_Condition_Bedehi_Not_View &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1370), 1370) &
                    "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0)
                    'For Add to Params Col2286

                    _Var_Str_Condition_Bedehi_Not_View &= " and "
                    _Var_Str_Condition_Bedehi_Not_View &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) <1388" 'DtEjra<'1388/1/1'
                    _Var_Str_Condition_Bedehi_Not_View &= "))" 'Condition For CodePardakht & DtEjra mobna 1370

                    _Var_Str_Condition_Bedehi_Not_View &= " or "
                End If
                'Conditoin For Calc bedehi Not View


                _Var_Str_Condition_Bedehi_Not_Calc &= "((" 'Condition For CodePardakht & DtEjra mobna 1388
                _Var_Str_Condition_Bedehi_Not_Calc &= "coalesce(CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1388) 'CodePardakht
                ' This list uses "=" where the bedehi list uses "<>", so for each position exactly
                ' one of the two lists gets an active fragment.
                _Var_Str_Condition_Bedehi_Not_Calc &= " and "

                'For Add to Params Col2286
                _Var_Str_Condition_Bedehi_Not_Calc &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1388), 1388) &
                "=" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0)
                'For Add to Params Col2286

                _Var_Str_Condition_Bedehi_Not_Calc &= " and "
                _Var_Str_Condition_Bedehi_Not_Calc &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) >=1388" 'DtEjra>='1388/1/1'
                _Var_Str_Condition_Bedehi_Not_Calc &= ")" 'Condition For CodePardakht & DtEjra mobna 1388


                _Var_Str_Condition_Bedehi_Not_Calc &= " or " 'Condition For CodePardakht & DtEjra mobna 1370

                _Var_Str_Condition_Bedehi_Not_Calc &= "(" 'Condition For CodePardakht & DtEjra mobna 1370
                _Var_Str_Condition_Bedehi_Not_Calc &= "coalesce(CodePardakht,0) = " & ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1370) 'CodePardakht
                _Var_Str_Condition_Bedehi_Not_Calc &= " and "

                'For Add to Params Col2286
                _Var_Str_Condition_Bedehi_Not_Calc &= ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(i + j - 1, 1370), 1370) &
                "=" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0)
                'For Add to Params Col2286

                _Var_Str_Condition_Bedehi_Not_Calc &= " and "
                _Var_Str_Condition_Bedehi_Not_Calc &= "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) <1388" 'DtEjra<'1388/1/1'
                _Var_Str_Condition_Bedehi_Not_Calc &= "))" 'Condition For CodePardakht & DtEjra mobna 1370

                _Var_Str_Condition_Bedehi_Not_Calc &= " or "

                ' Closes the "and (" opened for this position's join, after the bedehi lists are
                ' built.
                _StrSql_Query &= " )" 'Condition For CodePardakht & DtEjra

                ' For positions with Fi names A and B, this produces
                ' "convert(numeric(18,0),coalesce(A,'0'))+convert(numeric(18,0),coalesce(B,'0'))"
                ' once the trailing "+" is cut. NULLs are counted as 0.
                _Var_New_Fi_Bedehi &= "convert(numeric(18,0),coalesce(" & _Fi & ",'0'))" & "+"
                _Var_New_Score_Bedehi &= "convert(numeric(18,10),coalesce(" & _Score & ",'0'))" & "+"
                _Var_Old_Fi_Bedehi &= "convert(numeric(18,0),coalesce(" & _Fi & "_Hokm,'0'))" & "+"
                _Var_Old_Score_Bedehi &= "convert(numeric(18,10),coalesce(" & _Score & "_Hokm,'0'))" & "+"

                'Creating sql update
                _Str_Update_New_Fi &= _Fi & "=" & "Tab." & _Fi & ","
                _Str_Update_New_Fi &= _Score & "=" & "Tab." & _Score & ","
                _Str_Update_New_Fi &= _Fi & "_Hokm" & "=" & "Tab." & _Fi & "_Hokm" & ","
                _Str_Update_New_Fi &= _Score & "_Hokm" & "=" & "Tab." & _Score & "_Hokm" & ","

                _Str_Update_New_Fi &= _Code & "=" & "Tab." & _Code & ","

                _Str_Update_New_Fi &= "ID_TbItemHokm_" & _TablesName.ToLower.Replace("Tb_".ToLower, String.Empty) & "=" & "Tab." & "ID_TbItemHokm_" & _TablesName.ToLower.Replace("Tb_".ToLower, String.Empty) & ","
                'Creating sql update

                'Fields Join
                _StrSql_Erfa_Query &= "," & _TablesName & ".FiNew as " & _Fi
                _StrSql_Erfa_Query &= "," & _TablesName & ".ScoreNew as " & _Score
                _StrSql_Erfa_Query &= "," & _TablesName & ".FiOld as " & _Fi & "_Hokm"
                _StrSql_Erfa_Query &= "," & _TablesName & ".ScoreOld as " & _Score & "_Hokm"
                _StrSql_Erfa_Query &= "," & _TablesName & ".CodePardakht as " & _Code
                _StrSql_Erfa_Query &= "," & _TablesName & "." & "ID_TbItemHokm" & " as " & "ID_TbItemHokm_" & _TablesName.ToLower.Replace("Tb_".ToLower, String.Empty)

                j += 1
            Loop

            ' The select list is built after the joins, so it is placed in front of the FROM text
            ' only here.
            _StrSql_Query = " Select " & _StrSql_Erfa_Query & _StrSql_Query

            ' Removes the trailing comma. The loop always adds at least one position, because i is
            ' below the _None position.
            _Str_Update_New_Fi = _Str_Update_New_Fi.Remove(_Str_Update_New_Fi.Length - 1, 1)

            ' Each chunk's UPDATE writes only its own positions' columns. Earlier chunks' values
            ' stay in place.
            _StrSql &= " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"
            _StrSql &= " Set " & _Str_Update_New_Fi & " From "

            _StrSql &= "(" & _StrSql_Query & ") as tab "

            ' Header rows and derived rows are matched on the id aliased to Col364.
            _StrSql &= " where Id_TbHokms"
            _StrSql &= "=tab.Col364"
        Next

        ' These trims run after every chunk, so each expression spans all positions.
        _Var_New_Fi_Bedehi = _Var_New_Fi_Bedehi.Remove(_Var_New_Fi_Bedehi.Length - 1, 1)
        _Var_New_Score_Bedehi = _Var_New_Score_Bedehi.Remove(_Var_New_Score_Bedehi.Length - 1, 1)
        _Var_Old_Fi_Bedehi = _Var_Old_Fi_Bedehi.Remove(_Var_Old_Fi_Bedehi.Length - 1, 1)
        _Var_Old_Score_Bedehi = _Var_Old_Score_Bedehi.Remove(_Var_Old_Score_Bedehi.Length - 1, 1)

        ' Cuts the final " or " (four characters) from each OR-list so it can be ANDed into a
        ' join.
        _Var_Str_Condition_Bedehi = _Var_Str_Condition_Bedehi.Remove(_Var_Str_Condition_Bedehi.Length - " or ".Length, " or ".Length)
        _Var_Str_Condition_Bedehi_Not_View = _Var_Str_Condition_Bedehi_Not_View.Remove(_Var_Str_Condition_Bedehi_Not_View.Length - " or ".Length, " or ".Length)
        _Var_Str_Condition_Bedehi_Not_Calc = _Var_Str_Condition_Bedehi_Not_Calc.Remove(_Var_Str_Condition_Bedehi_Not_Calc.Length - " or ".Length, " or ".Length)

        'Update Fildes Sum_... in Tb34 From Tmp35
        'Update Sum_...
        _StrSql &= " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"
        ' The inner select converts the text values and filters items with the bedehi OR-list. The
        ' middle select sums them per header id and For_TypeBedehi. The outer WHERE writes each
        ' sum back to the matching header row.
        _StrSql &= " Set Sum_Fi_For_Bedehi=FiNew"
        _StrSql &= ",Sum_Score_For_Bedehi=ScoreNew"
        _StrSql &= ",Sum_Fi_For_Bedehi_Hokm=FiOld"
        _StrSql &= ",Sum_Score_For_Bedehi_Hokm=ScoreOld From "
        _StrSql &= "(Select Sum(coalesce(FiNew,0)) as FiNew"
        _StrSql &= ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
        _StrSql &= ", Sum(coalesce(FiOld,0)) as FiOld"
        _StrSql &= ", Sum(coalesce(ScoreOld,0)) as ScoreOld"

        ' Both grouping keys are coalesced to 0, and the WHERE below coalesces the header side the
        ' same way, so NULL keys still match.
        _StrSql &= ",coalesce(Col364,0) as Col364"
        _StrSql &= ",coalesce(Col2286,0) as Col2286"

        _StrSql &= " from  "
        _StrSql &= "( Select coalesce(Id_TbHokm,0) as Col364"
        ' For_TypeBedehi exists only in the Tb34 table variable, so the header's value becomes the
        ' second grouping key.
        _StrSql &= ",coalesce(For_TypeBedehi,0) as Col2286"
        _StrSql &= ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
        _StrSql &= ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
        _StrSql &= ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
        _StrSql &= ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"

        ' The inner join drops items whose header was not loaded. The OR-list appended after " and
        ' " decides which positions are summed.
        _StrSql &= " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35 as Tb35"

        _StrSql &= " inner join " & " @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34 as Tb34"

        _StrSql &= " on "
        _StrSql &= "Tb35.Id_TbHokm"
        _StrSql &= " = "
        _StrSql &= "Tb34.Id_TbHokms"

        _StrSql &= " and "
        _StrSql &= _Var_Str_Condition_Bedehi

        _StrSql &= " ) as tab "
        _StrSql &= " group by Col364"
        _StrSql &= ",Col2286"
        _StrSql &= " ) as tab "

        _StrSql &= " where coalesce(Id_TbHokms,0)"
        _StrSql &= "=coalesce(tab.Col364,0)"
        _StrSql &= " and coalesce(For_TypeBedehi,0)"
        _StrSql &= "=coalesce(tab.Col2286,0)"


        'Update Bedehi taklif shode ama be dalilie eskale takvim nmea tabe mohasebe ham nemibashand
        _StrSql &= " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"
        ' This UPDATE has the same shape as the one above, but filters with the Not_View list, so
        ' only positions above 4 are counted into the Not_View columns.
        _StrSql &= " Set Sum_Fi_For_Bedehi_Not_View=FiNew"
        _StrSql &= ",Sum_Score_For_Bedehi_Not_View=ScoreNew"
        _StrSql &= ",Sum_Fi_For_Bedehi_Not_View_Hokm=FiOld"
        _StrSql &= ",Sum_Score_For_Bedehi_Not_View_Hokm=ScoreOld From "
        _StrSql &= "(Select Sum(coalesce(FiNew,0)) as FiNew"
        _StrSql &= ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
        _StrSql &= ", Sum(coalesce(FiOld,0)) as FiOld"
        _StrSql &= ", Sum(coalesce(ScoreOld,0)) as ScoreOld"

        _StrSql &= ",coalesce(Col364,0) as Col364"
        _StrSql &= ",coalesce(Col2286,0) as Col2286"

        _StrSql &= " from  "
        _StrSql &= "( Select coalesce(Id_TbHokm,0) as Col364"
        _StrSql &= ",coalesce(For_TypeBedehi,0) as Col2286"
        ' The scores are converted to numeric(18,11) here, even though the target score columns
        ' hold 8 decimals.
        _StrSql &= ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
        _StrSql &= ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
        _StrSql &= ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
        _StrSql &= ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"

        _StrSql &= " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35 as Tb35"

        _StrSql &= " inner join " & " @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34 as Tb34"

        _StrSql &= " on "
        _StrSql &= "Tb35.Id_TbHokm"
        _StrSql &= " = "
        _StrSql &= "Tb34.Id_TbHokms"

        _StrSql &= " and "
        _StrSql &= _Var_Str_Condition_Bedehi_Not_View

        _StrSql &= " ) as tab "
        _StrSql &= " group by Col364"
        _StrSql &= ",Col2286"
        _StrSql &= " ) as tab "

        _StrSql &= " where coalesce(Id_TbHokms,0)"
        _StrSql &= "=coalesce(tab.Col364,0)"
        _StrSql &= " and coalesce(For_TypeBedehi,0)"
        _StrSql &= "=coalesce(tab.Col2286,0)"
        'Update Bedehi taklif shode ama be dalilie eskale takvim nmea tabe mohasebe ham nemibashand


        'Update Bedehi taklif nashode va be dalile feshare kari ya azafi gorefte mishavad
        _StrSql &= " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"
        ' This UPDATE repeats the pattern with the Not_Calc list, so it sums exactly the positions
        ' that the bedehi update leaves out.
        _StrSql &= " Set Sum_Fi_Other_Not_Calc_For_Bedehi=FiNew"
        _StrSql &= ",Sum_Score_Other_Not_Calc_For_Bedehi=ScoreNew"
        _StrSql &= ",Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm=FiOld"
        _StrSql &= ",Sum_Score_Other_Not_Calc_For_Bedehi_Hokm=ScoreOld From "
        _StrSql &= "(Select Sum(coalesce(FiNew,0)) as FiNew"
        _StrSql &= ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
        _StrSql &= ", Sum(coalesce(FiOld,0)) as FiOld"
        _StrSql &= ", Sum(coalesce(ScoreOld,0)) as ScoreOld"

        _StrSql &= ",coalesce(Col364,0) as Col364"
        _StrSql &= ",coalesce(Col2286,0) as Col2286"

        _StrSql &= " from  "
        _StrSql &= "( Select coalesce(Id_TbHokm,0) as Col364"
        _StrSql &= ",coalesce(For_TypeBedehi,0) as Col2286"
        _StrSql &= ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
        _StrSql &= ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
        _StrSql &= ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
        _StrSql &= ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"

        _StrSql &= " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35 as Tb35"

        _StrSql &= " inner join " & " @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34 as Tb34"

        _StrSql &= " on "
        _StrSql &= "Tb35.Id_TbHokm"
        _StrSql &= " = "
        _StrSql &= "Tb34.Id_TbHokms"

        _StrSql &= " and "
        ' If no position's fixed comparison holds, every fragment is false, no rows are grouped,
        ' and these columns stay NULL.
        _StrSql &= _Var_Str_Condition_Bedehi_Not_Calc

        _StrSql &= " ) as tab "
        _StrSql &= " group by Col364"
        _StrSql &= ",Col2286"
        _StrSql &= " ) as tab "

        _StrSql &= " where coalesce(Id_TbHokms,0)"
        _StrSql &= "=coalesce(tab.Col364,0)"
        _StrSql &= " and coalesce(For_TypeBedehi,0)"
        _StrSql &= "=coalesce(tab.Col2286,0)"

        ' When this is False, the text ends after the updates, and the caller must add its own
        ' statement to the same batch to read the table variables.
        If _return_strsql_Select Then
            _StrSql &= " select * "
            ' Goroh is returned a second time under the name Tabageh, and
            ' Sum_Fi_For_Bedehi_Not_View is returned a second time as Fi_Sayer_Mashmol_Kosor.
            _StrSql &= ",Goroh as Tabageh"
            _StrSql &= ",Sum_Fi_For_Bedehi_Not_View as Fi_Sayer_Mashmol_Kosor"
            ' The four per-position totals are computed row by row from the flattened columns, not
            ' from the grouped Sum_* columns.
            _StrSql &= "," & _Var_New_Fi_Bedehi & " as Sum_Fi "
            _StrSql &= "," & _Var_New_Score_Bedehi & " as Sum_Score "
            _StrSql &= "," & _Var_Old_Fi_Bedehi & " as Sum_Fi_Hokm "
            _StrSql &= "," & _Var_Old_Score_Bedehi & " as Sum_Score_Hokm "
            _StrSql &= " From  @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"
        End If

        ' The caller gets the whole batch, including declarations, so running only part of it
        ' would leave the table variables undeclared.
        Return _StrSql

    End Function
End Class
