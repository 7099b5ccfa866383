' Builds temporary copies of the hokm rows from Tb34 and of their item rows from Tb35, then
' returns a SELECT that shows each hokm's item values as columns, next to three groups of summed
' totals. All work runs through the shared objClsDataBase: each statement is placed in its _StrSql
' and executed, and the filters rely on parameters the caller has already registered in its
' _lstParameterName. The order is fixed: the Tb34 copy is filled first, because the Tb35 copy
' keeps only the items of copied hokms. The chunk tables and the three sum updates then read both
' copies. Every temp table name created is appended to the caller's list.
Partial Public Class ClsTbHokmsAccess

    ''' <summary>
    ''' Returns SQL text rather than data, and the caller runs the returned SELECT against the temp
    ''' tables this call leaves in place. _Nserial and the machine name form every temp table name.
    ''' Two runs with the same serial on the same machine therefore drop and rebuild each other's
    ''' tables, while runs with different serials or on different machines use separate tables.
    ''' _Var_lst_TablesName is a List, a reference type, so the names added to it are visible to the
    ''' caller even though it is passed ByVal. _Var_Str_Condition is raw SQL appended to the Tb34
    ''' filter.
    ''' </summary>
    Public Function _Create_Temp_View_Hokm_Local(ByVal _Nserial As String, ByRef objClsDataBase As ClsDataBase _
                                                 , ByVal _Var_DtStart As String, ByVal _Var_DtEnd As String, ByVal _Var_lst_Prs As List(Of Long) _
                                                 , ByVal _Var_lst_TablesName As List(Of String), Optional ByVal _return_strsql_Select As Boolean = True _
                                                 , Optional ByVal _Var_Str_Condition As String = "") As String
        Dim _Step As Integer
        Dim _Str_StrJoin_Fi_Score_Sum_Bedehi_Other As String
        Dim _Str_StrJoin_Fi_Score_Sum_Bedehi As String
        Dim _Str_StrJoin_Fi_Score_Sum_Bedehi_not_view As String
        Dim _StrSql As String = String.Empty
        Dim _Str_Declare_Condition_Join_ForCreateTempALL As String
        Dim _Str_StrJoin_Fi_Score_Sum As String
        Dim _Str_Declare_Condition_Join_For_Insert As String
        Dim _Var_Str_Condition_Prs As String = String.Empty
        ' _return holds only the outcome of the latest database call. Each If below reads the
        ' result of the statement just before it, and the next call overwrites it.
        Dim _return As Boolean = True
        Dim _Sum_Fi As String
        Dim _Sum_Score As String
        Dim _Sum_Fi_Hokm As String
        Dim _Sum_Score_Hokm As String
        Dim _Str_Join As String
        Dim _For_i As Integer
        Dim _For_j As Integer
        Dim _Str_Command_Select As String
        Dim _Str_Command_Select_Insert As String
        Dim _Str_TablesName As String
        Dim _DtTb As DataTable
        Dim _Rw_In_DtTb8 As DataRow
        Dim _DtTb2 As DataTable
        Dim _Rw_In_DtTb2 As DataRow
        Dim _DtTb3 As DataTable
        Dim _Rw_In_DtTb3 As DataRow

        ' Temp names follow Temp_<serial>_<machine>_<suffix>, with hyphens in the machine name
        ' turned into underscores because an unquoted SQL identifier cannot contain a hyphen.
        ' Serial 7 on machine PC-01 gives Temp_7_PC_01_Tb34.
        _StrSql = "Select * From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"
        objClsDataBase._StrSql = _StrSql
        ' The select acts as an existence probe. A True result is taken to mean the table is
        ' already there, so it is dropped first; otherwise the Create below would fail on a table
        ' left by an earlier run with the same serial and machine.
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        If _return Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        End If
        ' The name is registered before the Create runs, so it reaches the caller's list even if
        ' creation fails.
        _Var_lst_TablesName.Add("Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34")
        _StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34("
        ''''''''''''''''''''''''''' Create Temp  Tb34
        _StrSql = _StrSql & "Id_TbHokms numeric(18,0) ,"
        _StrSql = _StrSql & "Id_TbHokms_Transfer numeric(18,0) NULL,"
        _StrSql = _StrSql & "DtEjra nvarchar(100) null,"
        _StrSql = _StrSql & "DtRegister nvarchar(10) null,"
        _StrSql = _StrSql & "DtSodor nvarchar(100) null,"
        _StrSql = _StrSql & "Goroh Numeric(18,0) null,"
        _StrSql = _StrSql & "Goroh_Past Numeric(18,0) null,"
        _StrSql = _StrSql & "RotbeShoghli Numeric(18,0) null,"
        _StrSql = _StrSql & "Post nvarchar(4000) null,"
        _StrSql = _StrSql & "Madrak nvarchar(100) null,"
        _StrSql = _StrSql & "Reshte_Madrak nvarchar(4000) null,"
        _StrSql = _StrSql & "Maghta nvarchar(100) null,"
        _StrSql = _StrSql & "RASTEH nvarchar(100) null,"
        _StrSql = _StrSql & "Reshteh_Shoghli nvarchar(100) null,"
        _StrSql = _StrSql & "Sal Numeric(18,0) null,"
        _StrSql = _StrSql & "Mah Numeric(18,0) null,"
        _StrSql = _StrSql & "Roz Numeric(18,0) null,"
        _StrSql = _StrSql & "TypeHokm Numeric(18,0) null,"
        _StrSql = _StrSql & "Serial Numeric(18,0) null,"
        _StrSql = _StrSql & "State Numeric(18,0) null,"
        _StrSql = _StrSql & "Taahol Numeric(18,0) null,"
        _StrSql = _StrSql & "SnHokm nvarchar(100) null,"
        _StrSql = _StrSql & "SnPost nvarchar(100) null,"
        _StrSql = _StrSql & "TypeEstekhdam Numeric(18,0) null,"
        _StrSql = _StrSql & "Vahed nvarchar(100) null,"
        _StrSql = _StrSql & "Mantagheh nvarchar(100) null,"
        _StrSql = _StrSql & "Ostan nvarchar(100) null,"
        _StrSql = _StrSql & "TypeIsar Numeric(18,0) null,"
        _StrSql = _StrSql & "HozorJebhe Numeric(18,0) null,"
        _StrSql = _StrSql & "JanbAZI Numeric(18,0) null,"
        _StrSql = _StrSql & "Azaadegi Numeric(18,0) null,"
        _StrSql = _StrSql & "olad Numeric(18,0) null,"
        _StrSql = _StrSql & "Sharh nvarchar(4000) null," ' nvarchar(4000) for Persian text
        _StrSql = _StrSql & "GorohTashvighi Numeric(18,0) null,"
        _StrSql = _StrSql & "GorohErfaghi Numeric(18,0) null,"
        _StrSql = _StrSql & "Paye Numeric(18,0) null,"
        _StrSql = _StrSql & "ID_Edit Numeric(18,0) null,"
        _StrSql = _StrSql & "Id_TbPrs Numeric(18,0) null,"
        _StrSql = _StrSql & "ID_TbUser Numeric(18,0) null,"
        _StrSql = _StrSql & "ID_TbHBedehiKosor Numeric(18,0) null,"
        _StrSql = _StrSql & "SalExp Numeric(18,0) null,"
        _StrSql = _StrSql & "MahExp Numeric(18,0) null,"
        _StrSql = _StrSql & "RozExp Numeric(18,0) null,"
        _StrSql = _StrSql & "RotbeHerfei Numeric(18,0) null,"
        _StrSql = _StrSql & "TabagheTashvighi Numeric(18,0) null,"
        _StrSql = _StrSql & "Grade Numeric(18,0) null,"
        _StrSql = _StrSql & "NesbatByIsargar Numeric(18,0) null,"
        _StrSql = _StrSql & "StatusIsargari Numeric(18,0) null,"
        _StrSql = _StrSql & "RotbePast Numeric(18,0) null,"
        _StrSql = _StrSql & "RotbeHerfeiPast Numeric(18,0) null,"
        _StrSql = _StrSql & "GradePast Numeric(18,0) null,"
        _StrSql = _StrSql & "RankPast Numeric(18,0) null,"
        ' For_TypeBedehi is the second grouping key of the sum updates further down. Both sides
        ' compare it through coalesce(...,0), so NULL and 0 fall into the same group.
        _StrSql = _StrSql & "For_TypeBedehi Numeric(18,0) null,"
        _StrSql = _StrSql & "Rank Numeric(18,0) null,"
        _StrSql = _StrSql & "Zarib_Sanavati Numeric(18,1) NULL,"
        _StrSql = _StrSql & "Zarib_Sanavati_Basij Numeric(18,1) NULL , "

        ' The insert from Tb34 does not fill these twelve sum columns; only the three UPDATE
        ' passes below write them. A hokm with no matching item rows keeps NULL in them. The plain
        ' columns take the FiNew and ScoreNew totals, and the _Hokm columns take the FiOld and
        ' ScoreOld totals.
        _StrSql = _StrSql & "Sum_Fi_For_Bedehi numeric(18,0) Null,"
        _StrSql = _StrSql & "Sum_Score_For_Bedehi numeric(18,11) Null,"
        _StrSql = _StrSql & "Sum_Fi_For_Bedehi_Not_View numeric(18,0) Null,"
        _StrSql = _StrSql & "Sum_Score_For_Bedehi_Not_View numeric(18,8) Null,"
        _StrSql = _StrSql & "Sum_Fi_Other_Not_Calc_For_Bedehi numeric(18,0) Null,"
        _StrSql = _StrSql & "Sum_Score_Other_Not_Calc_For_Bedehi numeric(18,8) Null,"
        _StrSql = _StrSql & "Sum_Fi_For_Bedehi_Hokm numeric(18,0) Null,"
        _StrSql = _StrSql & "Sum_Score_For_Bedehi_Hokm numeric(18,11) Null,"
        _StrSql = _StrSql & "Sum_Fi_For_Bedehi_Not_View_Hokm numeric(18,0) Null,"
        _StrSql = _StrSql & "Sum_Score_For_Bedehi_Not_View_Hokm numeric(18,8) Null,"
        _StrSql = _StrSql & "Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm numeric(18,0) Null,"
        _StrSql = _StrSql & "Sum_Score_Other_Not_Calc_For_Bedehi_Hokm numeric(18,8) Null,"

        ' Every column definition ends with a comma, so the last character is cut before the
        ' closing parenthesis is added. Any column added after the last one must also end with a
        ' comma, or a letter of its definition is removed instead.
        _StrSql = _StrSql.Remove(_StrSql.Length - 1, 1) & ")"
        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)

        ''''''''''''''''''''''''''' End Create Temp  Tb34
        _StrSql = "Select * From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        If _return Then
            objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
            objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        End If
        _Var_lst_TablesName.Add("Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35")
        _StrSql = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35("
        ''''''''''''''''''''''''' Create Temp  Tb35
        _StrSql = _StrSql & "CodePardakht nvarchar(4000) Null,"
        _StrSql = _StrSql & "FiNew nvarchar(4000) Null,"
        _StrSql = _StrSql & "ScoreNew nvarchar(4000) Null,"
        _StrSql = _StrSql & "FiOld nvarchar(4000) Null,"
        _StrSql = _StrSql & "ScoreOld nvarchar(4000) Null,"
        _StrSql = _StrSql & "Id_TbHokm nvarchar(4000) Null,"
        ' The Tb35 Create statement is complete here. It stays in _StrSql while the parameter
        ' filter is built, because those checks only touch _Var_Str_Condition_Prs, and it is
        ' executed further down.
        _StrSql = _StrSql & "ID_TbItemHokm nvarchar(4000) Null)"



        ' _Var_Str_Condition_Prs collects one equality for each parameter the caller has
        ' registered, comparing a Tb34 column with that parameter and joining the terms with and.
        ' With @Id_TbHokms and @TypeHokm registered it becomes Col364=@Id_TbHokms and
        ' Col345=@TypeHokm. The first term gets no prefix because the string is still empty when
        ' it is added.
        If objClsDataBase._lstParameterName.Contains("@ID_TbHBedehiKosor") Then
            _Var_Str_Condition_Prs &= IIf(_Var_Str_Condition_Prs <> String.Empty, " and ", "").ToLower & "Col845" & "=@" & "ID_TbHBedehiKosor"
        End If
        If objClsDataBase._lstParameterName.Contains("@Id_TbHokms") Then
            _Var_Str_Condition_Prs &= IIf(_Var_Str_Condition_Prs <> String.Empty, " and ", "").ToLower & "Col364" & "=@" & "Id_TbHokms"
        End If


        If objClsDataBase._lstParameterName.Contains("@Id_TbPrs") Then
            _Var_Str_Condition_Prs &= IIf(_Var_Str_Condition_Prs <> String.Empty, " and ", "").ToLower & "Col365" & "=@" & "Id_TbPrs"
        End If
        If objClsDataBase._lstParameterName.Contains("@TypeHokm") Then
            _Var_Str_Condition_Prs &= IIf(_Var_Str_Condition_Prs <> String.Empty, " and ", "").ToLower & "Col345" & "=@" & "TypeHokm"
        End If


        ' Runs the Tb35 Create assembled above, so the copy table exists before its insert.
        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        ''''''''''''''''''''''''' End Create Temp  Tb35

        ''''''''''''''''''''''''' insert table 34 to temp table 

        _StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                          & "_Tb34("
        ' The column list comes from the shared Tb34 header text. It is lowercased first so that
        ' the Replace strips the tb34. qualifier whatever its casing, leaving bare names that
        ' match the temp table's columns.
        _StrSql = _StrSql & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header).ToLower.Replace("Tb34".ToLower & ".", "") & ")"
        ' The SELECT supplies the value list from _GetSqlCommand followed by Col364. INSERT ...
        ' SELECT needs the same number of columns on both sides, so the header list and the value
        ' list must stay in step.
        _StrSql = _StrSql & " " & "Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._insert_Value) & "," & "Col364" & " From Tb34"
        ' Every run filters on @TypeHokm, so the caller must bind that parameter on objClsDataBase
        ' before calling. The other parameters join the filter only when they are registered.
        _StrSql = _StrSql & " where Tb34.Col345=@TypeHokm"
        ' When _Var_Str_Condition is empty only a space is appended, so passing no condition
        ' leaves the TypeHokm filter unchanged.
        _StrSql &= IIf(_Var_Str_Condition <> String.Empty, " and  " & "", " ") & _Var_Str_Condition
        _StrSql &= IIf(_Var_Str_Condition_Prs <> String.Empty, " and  " & "", " where ") & _Var_Str_Condition_Prs

        If objClsDataBase._lstParameterName.Contains("@Id_TbPrs") Then
            _StrSql = _StrSql & " AND " & "Tb34.Col365" & "=@" & "Id_TbPrs"
        End If
        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        ''''''''''''''''''''''''' End insert table 34 to temp table 


        ''''''''''''''''''''''''' insert table 35 to temp table 
        _StrSql = String.Empty
        ' Copies item rows into the Tb35 temp table. This must follow the Tb34 insert, because the
        ' IN subquery at the end reads the hokm ids that insert produced.
        _StrSql = " insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                                        & "_Tb35("
        _StrSql = _StrSql & "CodePardakht,"
        _StrSql = _StrSql & "FiNew,"
        _StrSql = _StrSql & "ScoreNew,"
        _StrSql = _StrSql & "FiOld,"
        _StrSql = _StrSql & "ScoreOld,"
        _StrSql = _StrSql & "Id_TbHokm,"
        _StrSql = _StrSql & "ID_TbItemHokm)"
        ' Source columns map by position onto the target list: Col367 to CodePardakht, Col369 to
        ' FiNew, Col973 to ScoreNew, Col370 to FiOld, Col974 to ScoreOld, Col371 to Id_TbHokm and
        ' Col372 to ID_TbItemHokm. Reordering either side shifts values into the wrong columns.
        _StrSql = _StrSql & " " & "Select Col367"
        _StrSql = _StrSql & "," & "Col369"
        _StrSql = _StrSql & "," & "Col973"
        _StrSql = _StrSql & "," & "Col370"
        _StrSql = _StrSql & "," & "Col974"
        _StrSql = _StrSql & "," & "Col371"
        _StrSql = _StrSql & "," & "Col372 as ID_TbItemHokm"
        _StrSql = _StrSql & " From Tb35"
        ' Only items whose Col371 matches a copied hokm id are kept, so the Tb35 copy never holds
        ' items of hokms outside the filter. If the Tb34 copy is empty, this copy is empty too.
        _StrSql = _StrSql & " where Col371 in ( select "
        _StrSql = _StrSql & "Id_TbHokms From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34)"
        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        ''''''''''''''''''''''''' End insert table 35 to temp table 

        ''''''''''''''''''''''''' select Condition 1388
        _StrSql = String.Empty
        _Sum_Fi = String.Empty
        _Sum_Score = String.Empty
        _Sum_Fi_Hokm = String.Empty
        _Sum_Score_Hokm = String.Empty
        _Str_StrJoin_Fi_Score_Sum_Bedehi = String.Empty
        _Str_StrJoin_Fi_Score_Sum_Bedehi_Other = String.Empty
        _Str_StrJoin_Fi_Score_Sum_Bedehi_not_view = String.Empty
        _Str_Declare_Condition_Join_For_Insert = String.Empty
        _Str_StrJoin_Fi_Score_Sum = String.Empty
        _Str_Declare_Condition_Join_ForCreateTempALL = String.Empty
        ' _Step is the number of item positions packed into one chunk table. The inner loop also
        ' stops on _Step + 1, so changing it changes both the chunk width and the number of chunk
        ' tables.
        _Step = 5
        Dim _For_Start As Integer = 1
        ' _Num_cols is the last position to lay out: the position returned for CodePardakht._None,
        ' minus one. Positions from 1 up to, but not including, the _None position are covered. If
        ' _None sits at position 13, _Num_cols is 12.
        Dim _Num_cols As Integer = ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1

        ' Each pass builds one chunk table whose name ends with its first position. With _Num_cols
        ' 12 and a step of 5, the passes run for j = 1, 6 and 11, giving tables ending in Tb351,
        ' Tb356 and Tb3511.
        For _For_j = _For_Start To _Num_cols Step _Step
            ' Chunk tables are registered before they exist, as with the fixed tables.
            _Var_lst_TablesName.Add("Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35" & _For_j)
            Dim _StrSql_For_Create_TotalTempTables As String = " Create Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                        & "_Tb35" & _For_j & "("
            ' Id_TbHokms is the chunk table's key, and the final SELECT joins every chunk table
            ' back to the Tb34 copy on it.
            _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & "Id_TbHokms numeric(18,0) Null"
            Dim _StrSql_For_insert_Row_In_TotalTempTables As String = " Insert into Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                         & "_Tb35" & _For_j & "("
            _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables _
                                & "Id_TbHokms"
            _Str_Join = " Select Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34" & ".Id_TbHokms"
            Dim _StrSql_For_Delete_Rows_For_Year_1388 As String = " Delete From  Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                & "_Tb35 where CodePardakht in (0"
            ' These per-chunk strings are rebuilt on each pass. _Str_StrJoin_Fi_Score_Sum, the
            ' three condition strings, the four sum expressions and
            ' _Str_Declare_Condition_Join_ForCreateTempALL keep growing across all passes.
            _Str_Declare_Condition_Join_For_Insert = " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34"

            _For_i = 1
            ' Position p is _For_j + _For_i - 1. The loop stops when i reaches 6, since 6 Mod 6 =
            ' 0, or when p reaches the _None position. With _None at 13 and j = 11, i = 1 and 2
            ' give positions 11 and 12. At i = 3, p would be 13, which fails p < 13, so the last
            ' chunk holds two positions.
            Do While _For_i + _For_j - 1 < ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) And Not _For_i Mod (_Step + 1) = 0
                ' For each position, ClsGlobal supplies the table alias and the column names for
                ' code, Fi and Score. The alias serves both as a SQL table alias and, once tb_ is
                ' removed, as the suffix of the item id column.
                Dim _NamesItem As String = ClsGlobal._GetNamesItem_For_Position(_For_j + _For_i - 1, "TablesName", False)
                Dim _Str_Fi As String = ClsGlobal._GetNamesItem_For_Position(_For_j + _For_i - 1, "Fi", True)
                Dim _Str_Score As String = ClsGlobal._GetNamesItem_For_Position(_For_j + _For_i - 1, "Score", True)
                Dim _Str_Code As String = ClsGlobal._GetNamesItem_For_Position(_For_j + _For_i - 1, "Code", True)

                ' The item id column name is the alias lowercased with every tb_ removed, so an
                ' alias Tb_Ab yields ID_TbItemHokm_ab. Two aliases that differ only in case or in
                ' a tb_ part produce the same column name.
                _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & ",ID_TbItemHokm_" & _NamesItem.ToLower.Replace("Tb_".ToLower, "") & " numeric(18,0) Null" 'Create Temp
                _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & "," & _Str_Code & " numeric(18,0) Null" 'Create Temp
                _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & "," & _Str_Fi & " numeric(18,0) Null" 'Create Temp
                _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & "," & _Str_Score & " numeric(18,11) Null"  'Create Temp

                ' Each position gets two value pairs. The plain Fi and Score columns receive FiNew
                ' and ScoreNew, and the _Hokm columns receive FiOld and ScoreOld, as the select
                ' list below maps them.
                _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & "," & _Str_Fi & "_Hokm numeric(18,0) Null" 'Create Temp
                _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & "," & _Str_Score & "_Hokm numeric(18,11) Null"  'Create Temp

                ' The insert column list follows the Create above and the select list in _Str_Join
                ' column for column, with six columns per position after Id_TbHokms. All three
                ' must stay aligned.
                _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables & ",ID_TbItemHokm_" & _NamesItem.ToLower.Replace("Tb_".ToLower, "")
                _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables & "," & _Str_Code
                _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables & "," & _Str_Fi
                _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables & "," & _Str_Score

                _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables & "," & _Str_Fi & "_Hokm"
                _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables & "," & _Str_Score & "_Hokm"


                ' _Str_Join reads from this position's own join of the Tb35 copy, through its
                ' alias, and renames the generic Tb35 columns to the position-specific names.
                _Str_Join = _Str_Join & "," & _NamesItem & "." & "ID_TbItemHokm as ID_TbItemHokm_" & _NamesItem.ToLower.Replace("Tb_".ToLower, "")
                _Str_Join = _Str_Join & "," & _NamesItem & "." & "CodePardakht as " & _Str_Code
                _Str_Join = _Str_Join & "," & _NamesItem & "." & "FiNew as " & _Str_Fi
                _Str_Join = _Str_Join & "," & _NamesItem & "." & "ScoreNew as " & _Str_Score

                _Str_Join = _Str_Join & "," & _NamesItem & "." & "FiOld as " & _Str_Fi & "_Hokm"
                _Str_Join = _Str_Join & "," & _NamesItem & "." & "ScoreOld as " & _Str_Score & "_Hokm"

                _StrSql_For_Delete_Rows_For_Year_1388 = _StrSql_For_Delete_Rows_For_Year_1388 _
                                                        & "," & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, "1388")

                ' Each position joins its own instance of the Tb35 copy under its alias. The left
                ' outer join keeps every hokm row even when the hokm has no item for this
                ' position, in which case those columns come out NULL. If several Tb35 rows match
                ' the same hokm and code, the hokm row is repeated in the chunk table.
                _Str_Declare_Condition_Join_For_Insert = _Str_Declare_Condition_Join_For_Insert _
                & " left outer join " & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35 as " & _NamesItem _
                & " on "
                ' DtEjra decides which code a position matches. Its first four characters, read as
                ' a number, select the code looked up with 1388 when the value is 1388 or more,
                ' and the code looked up with 1370 when it is less. A NULL DtEjra becomes '1300',
                ' reads as 1300 and takes the 1370 branch. First characters that are not digits
                ' make the convert fail. DtEjra is unqualified because only the Tb34 copy has that
                ' column.
                _Str_Declare_Condition_Join_For_Insert = _Str_Declare_Condition_Join_For_Insert & "((" _
                          & "coalesce(" & _NamesItem & "." & "CodePardakht" & ",0) = " _
                          & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1388) _
                          & " and " _
                          & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(DtEjra,'1300')),1,4)) >=1388" _
                          & ")" _
                          & " or " _
                          & "(" _
                          & "coalesce(" & _NamesItem & "." & "CodePardakht" & ",0) = " _
                            & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1370) _
                          & " and " _
                          & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(DtEjra,'1300')),1,4)) <1388" _
                          & "))"

                ' Besides the code, the item must belong to the same hokm. Both ids go through
                ' coalesce(...,0), so a hokm row with a NULL id pairs with items whose Id_TbHokm
                ' is NULL or 0.
                _Str_Declare_Condition_Join_For_Insert = _Str_Declare_Condition_Join_For_Insert _
                     & " and coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34" _
                          & "." & "Id_TbHokms" & ",0)="
                _Str_Declare_Condition_Join_For_Insert = _Str_Declare_Condition_Join_For_Insert _
                      & " coalesce(" & _NamesItem & "." & "Id_TbHokm" & ",0)"

                ' _Str_StrJoin_Fi_Score_Sum is the column list of the final SELECT. Each entry is
                ' qualified with the chunk table name and starts with a comma, because the list
                ' follows the sum expressions.
                _Str_StrJoin_Fi_Score_Sum = _Str_StrJoin_Fi_Score_Sum & "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                                 & "_Tb35" & _For_j & "." & "ID_TbItemHokm_" & _NamesItem.ToLower.Replace("Tb_".ToLower, "")


                _Str_StrJoin_Fi_Score_Sum = _Str_StrJoin_Fi_Score_Sum & "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                                 & "_Tb35" & _For_j & "." & _Str_Fi
                _Str_StrJoin_Fi_Score_Sum = _Str_StrJoin_Fi_Score_Sum & "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                                 & "_Tb35" & _For_j & "." & _Str_Score

                _Str_StrJoin_Fi_Score_Sum = _Str_StrJoin_Fi_Score_Sum & "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                                 & "_Tb35" & _For_j & "." & _Str_Fi & "_Hokm"
                _Str_StrJoin_Fi_Score_Sum = _Str_StrJoin_Fi_Score_Sum & "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                                 & "_Tb35" & _For_j & "." & _Str_Score & "_Hokm"

                _Str_StrJoin_Fi_Score_Sum = _Str_StrJoin_Fi_Score_Sum & "," & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                                                 & "_Tb35" & _For_j & "." & _Str_Code


                ' Bedehi condition for one position. The ClsGlobal calls run now, in VB, and their
                ' results are pasted into the SQL as literal values. The inner X<>Y therefore
                ' compares two constants, which either always or never holds for this position. A
                ' row passes when its CodePardakht equals the position's code for its DtEjra
                ' branch and that constant test holds. The terms for all positions are joined with
                ' or.
                _Str_StrJoin_Fi_Score_Sum_Bedehi &= "((" _
                          & "coalesce(CodePardakht,0) = " _
                          & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1388) _
                          & " and " _
                          & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1388), 1388) _
                          & "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) _
                          & " and " _
                          & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) >=1388" _
                          & ")" _
                          & " or " _
                          & "(" _
                          & "coalesce(CodePardakht,0) = " _
                            & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1370) _
                          & " and " _
                          & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1370), 1370) _
                          & "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) _
                          & " and " _
                          & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) <1388" _
                          & "))" _
                          & " or "


                ' Only positions above 4 join the not-view condition. With j = 1, positions 1 to 4
                ' are left out and 5 is the first one added; every later chunk adds all its
                ' positions.
                If _For_i + _For_j - 1 > 4 Then
                    _Str_StrJoin_Fi_Score_Sum_Bedehi_not_view &= "((" _
                              & "coalesce(CodePardakht,0) = " _
                              & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1388) _
                              & " and " _
                              & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1388), 1388) _
                              & "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) _
                              & " and " _
                              & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) >=1388" _
                              & ")" _
                              & " or " _
                              & "(" _
                              & "coalesce(CodePardakht,0) = " _
                                & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1370) _
                              & " and " _
                              & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1370), 1370) _
                              & "<>" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) _
                              & " and " _
                              & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) <1388" _
                              & "))" _
                              & " or "


                End If


                ' The Other condition is the same per-position test with = in place of <>. For any
                ' position and DtEjra branch, exactly one of the Bedehi and Other constant
                ' comparisons holds.
                _Str_StrJoin_Fi_Score_Sum_Bedehi_Other &= "((" _
                          & "coalesce(CodePardakht,0) = " _
                          & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1388) _
                          & " and " _
                          & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1388), 1388) _
                          & "=" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) _
                          & " and " _
                          & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) >=1388" _
                          & ")" _
                          & " or " _
                          & "(" _
                          & "coalesce(CodePardakht,0) = " _
                            & ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1370) _
                          & " and " _
                          & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal._GetCodePardakht_For_Position_Contain_All(_For_j + _For_i - 1, 1370), 1370) _
                          & "=" & ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(0, 0) _
                          & " and " _
                          & "convert(numeric(18,0),substring(convert(nvarchar(100),coalesce(Tb34.DtEjra,'1300')),1,4)) <1388" _
                          & "))" _
                          & " or "


                ' Builds one addition over every position's column, reading each NULL as '0'
                ' before converting. For two positions with Fi names A and B it ends as
                ' convert(numeric(18,0),coalesce(A,'0'))+convert(numeric(18,0),coalesce(B,'0'))+,
                ' and the trailing + is removed after the loop. The names are unqualified, so each
                ' must be unique among the tables joined in the final SELECT.
                _Sum_Fi = _Sum_Fi _
                         & "convert(numeric(18,0),coalesce(" & _Str_Fi & ",'0'))" _
                             & "+"

                ' Scores convert to numeric(18,10) while the chunk columns are numeric(18,11), so
                ' Sum_Score and Sum_Score_Hokm carry one decimal place fewer.
                _Sum_Score = _Sum_Score _
                           & "convert(numeric(18,10),coalesce(" & _Str_Score & ",'0'))" _
                                & "+"

                _Sum_Fi_Hokm = _Sum_Fi_Hokm _
                        & "convert(numeric(18,0),coalesce(" & _Str_Fi & "_Hokm,'0'))" _
                            & "+"

                _Sum_Score_Hokm = _Sum_Score_Hokm _
                            & "convert(numeric(18,10),coalesce(" & _Str_Score & "_Hokm,'0'))" _
                                 & "+"

                _For_i += 1
            Loop
            ' Same existence probe as for the fixed tables, using Select 1 because only success
            ' matters. An existing chunk table is dropped before the Create.
            objClsDataBase._StrSql = " Select 1 From Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
            & "_Tb35" & _For_j
            _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
            If _return Then
                objClsDataBase._StrSql = " Drop Table Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                & "_Tb35" & _For_j
                objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)

            End If
            ' The Create gets its closing parenthesis only now, after the inner loop has added
            ' every position's columns.
            _StrSql_For_Create_TotalTempTables = _StrSql_For_Create_TotalTempTables & ")"

            objClsDataBase._StrSql = _StrSql_For_Create_TotalTempTables
            _return = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)


            _StrSql_For_insert_Row_In_TotalTempTables = _StrSql_For_insert_Row_In_TotalTempTables & ")"

            ' Assembles the chunk insert from three pieces in this order: INSERT INTO with the
            ' column list, the SELECT list from _Str_Join, then FROM the Tb34 copy with one left
            ' join per position. The result holds one row per Tb34 copy row, or more where a join
            ' matches several items.
            _Str_Declare_Condition_Join_For_Insert = _StrSql_For_insert_Row_In_TotalTempTables & _Str_Join & _Str_Declare_Condition_Join_For_Insert
            objClsDataBase._StrSql = _Str_Declare_Condition_Join_For_Insert
            _return = objClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)


            _StrSql_For_Delete_Rows_For_Year_1388 = _StrSql_For_Delete_Rows_For_Year_1388 & ")"
            objClsDataBase._StrSql = _StrSql_For_Delete_Rows_For_Year_1388
            ' Gathers one left outer join per chunk table for the final SELECT, each on Id_TbHokms
            ' with both sides coalesced to 0.
            _Str_Declare_Condition_Join_ForCreateTempALL = _Str_Declare_Condition_Join_ForCreateTempALL _
             & " left outer join " & "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35" _
                & _For_j _
                & " on "
            _Str_Declare_Condition_Join_ForCreateTempALL = _Str_Declare_Condition_Join_ForCreateTempALL _
                 & " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb34" _
                              & "." & "Id_TbHokms" & ",0)="
            _Str_Declare_Condition_Join_ForCreateTempALL = _Str_Declare_Condition_Join_ForCreateTempALL _
                  & " coalesce(Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35" _
                        & _For_j & "." & "Id_TbHokms" & ",0)"
        Next
        ' Strips the trailing +. These Remove calls need at least one position to have been
        ' visited. If _Num_cols is below 1, the strings stay empty and Remove throws
        ' ArgumentOutOfRangeException.
        _Sum_Fi = _Sum_Fi.Remove(_Sum_Fi.Length - 1, 1)
        _Sum_Score = _Sum_Score.Remove(_Sum_Score.Length - 1, 1)
        _Sum_Fi_Hokm = _Sum_Fi_Hokm.Remove(_Sum_Fi_Hokm.Length - 1, 1)
        _Sum_Score_Hokm = _Sum_Score_Hokm.Remove(_Sum_Score_Hokm.Length - 1, 1)
        ' Strips the trailing " or ", which is four characters long.
        _Str_StrJoin_Fi_Score_Sum_Bedehi = _Str_StrJoin_Fi_Score_Sum_Bedehi.Remove(_Str_StrJoin_Fi_Score_Sum_Bedehi.Length - " or ".Length, " or ".Length)
        ' The not-view string is filled only from positions above 4. If no such position exists,
        ' it is empty here and Remove throws.
        _Str_StrJoin_Fi_Score_Sum_Bedehi_not_view = _Str_StrJoin_Fi_Score_Sum_Bedehi_not_view.Remove(_Str_StrJoin_Fi_Score_Sum_Bedehi_not_view.Length - " or ".Length, " or ".Length)
        _Str_StrJoin_Fi_Score_Sum_Bedehi_Other = _Str_StrJoin_Fi_Score_Sum_Bedehi_Other.Remove(_Str_StrJoin_Fi_Score_Sum_Bedehi_Other.Length - " or ".Length, " or ".Length)
        ''''''''''''''''''''''''' Update cols sum with records in table 35
        _StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
           & "_Tb34"
        _StrSql = _StrSql & " Set Sum_Fi_For_Bedehi=FiNew"
        _StrSql = _StrSql & ",Sum_Score_For_Bedehi=ScoreNew"
        _StrSql = _StrSql & ",Sum_Fi_For_Bedehi_Hokm=FiOld"
        _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Hokm=ScoreOld From "
        _StrSql = _StrSql & "(Select Sum(coalesce(FiNew,0)) as FiNew"
        _StrSql = _StrSql & ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
        _StrSql = _StrSql & ", Sum(coalesce(FiOld,0)) as FiOld"
        _StrSql = _StrSql & ", Sum(coalesce(ScoreOld,0)) as ScoreOld"
        _StrSql = _StrSql & ",Col364"
        _StrSql = _StrSql & ",Col2286"
        _StrSql = _StrSql & " from  "

        ' Id_TbHokm is renamed Col364 and For_TypeBedehi Col2286, so the grouped rows do not share
        ' names with the target table's key columns. The nvarchar amounts are converted here,
        ' before summing.
        _StrSql = _StrSql & "( Select coalesce(Id_TbHokm,0) as Col364"
        _StrSql = _StrSql & ",coalesce(For_TypeBedehi,0) as Col2286"
        _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
        _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
        _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
        _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"
        _StrSql = _StrSql & " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                       & "_Tb35 as Tb35"
        _StrSql = _StrSql & " inner join "
        _StrSql = _StrSql & " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
               & "_Tb34 as Tb34"
        _StrSql = _StrSql & " on "
        _StrSql = _StrSql & "Tb35.Id_TbHokm"
        _StrSql = _StrSql & " = "
        _StrSql = _StrSql & "Tb34.Id_TbHokms"
        _StrSql = _StrSql & " and "
        ' The condition strings use unqualified CodePardakht and Tb34.DtEjra. They only work
        ' inside a query where the Tb34 copy is aliased Tb34 and CodePardakht comes only from the
        ' Tb35 copy, as here.
        _StrSql = _StrSql & _Str_StrJoin_Fi_Score_Sum_Bedehi
        _StrSql = _StrSql & " ) as tab "
        _StrSql = _StrSql & " group by Col364"
        _StrSql = _StrSql & ",Col2286"
        _StrSql = _StrSql & " ) as tab "
        ' Both keys are compared through coalesce(...,0) on both sides, matching how the inner
        ' query produced them, so rows with a NULL For_TypeBedehi still receive their totals.
        _StrSql = _StrSql & " where coalesce(Id_TbHokms,0)"
        _StrSql = _StrSql & "=coalesce(tab.Col364,0)"
        _StrSql = _StrSql & " and coalesce(For_TypeBedehi,0)"
        _StrSql = _StrSql & "=coalesce(tab.Col2286,0)"

        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)

        _StrSql = String.Empty
        ' If the set-based UPDATE reports failure, the same grouped totals are read into a
        ' DataTable and written back with one UPDATE per group, the values inlined as literals.
        If Not _return Then
            _DtTb = New DataTable("Tb")
            _StrSql = "Select Sum(coalesce(FiNew,0)) as FiNew"
            _StrSql = _StrSql & ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
            _StrSql = _StrSql & ", Sum(coalesce(FiOld,0)) as FiOld"
            _StrSql = _StrSql & ", Sum(coalesce(ScoreOld,0)) as ScoreOld"
            _StrSql = _StrSql & ",Col364"
            _StrSql = _StrSql & ",Col2286"
            _StrSql = _StrSql & " from  "

            _StrSql = _StrSql & "( Select coalesce(Id_TbHokm,0) as Col364"
            _StrSql = _StrSql & ",coalesce(For_TypeBedehi,0) as Col2286"
            _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
            _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
            _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
            _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"
            _StrSql = _StrSql & " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                               & "_Tb35 as Tb35"
            _StrSql = _StrSql & " inner join "
            _StrSql = _StrSql & " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                     & "_Tb34 as Tb34"
            _StrSql = _StrSql & " on "
            _StrSql = _StrSql & "Tb35.Id_TbHokm"
            _StrSql = _StrSql & " = "
            _StrSql = _StrSql & "Tb34.Id_TbHokms"
            _StrSql = _StrSql & " and "
            _StrSql = _StrSql & _Str_StrJoin_Fi_Score_Sum_Bedehi
            _StrSql = _StrSql & " ) as tab "
            _StrSql = _StrSql & " group by Col364"
            _StrSql = _StrSql & ",Col2286"
            objClsDataBase._StrSql = _StrSql
            ' When the grouped query returns no rows, the loop below issues nothing and the sum
            ' columns keep their NULLs.
            objClsDataBase._ReadData(_DtTb, ClsGlobal._TypeDataBase.None, "", False)
            For Each _Rw_In_DtTb8 In _DtTb.Rows
                _StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                & "_Tb34"
                ' IIf turns DBNull into 0. A group with FiNew 1200, Col364 55 and Col2286 0
                ' produces Set Sum_Fi_For_Bedehi=1200,... where coalesce(Id_TbHokms,0)=55 and
                ' coalesce(For_TypeBedehi,0)=0.
                _StrSql = _StrSql & " Set Sum_Fi_For_Bedehi=" & IIf(IsDBNull(_Rw_In_DtTb8("FiNew")), 0, _Rw_In_DtTb8("FiNew"))
                _StrSql = _StrSql & ",Sum_Score_For_Bedehi=" & IIf(IsDBNull(_Rw_In_DtTb8("ScoreNew")), 0, _Rw_In_DtTb8("ScoreNew"))
                _StrSql = _StrSql & ",Sum_Fi_For_Bedehi_Hokm=" & IIf(IsDBNull(_Rw_In_DtTb8("FiOld")), 0, _Rw_In_DtTb8("FiOld"))
                _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Hokm=" & IIf(IsDBNull(_Rw_In_DtTb8("ScoreOld")), 0, _Rw_In_DtTb8("ScoreOld"))
                _StrSql = _StrSql & " where coalesce(Id_TbHokms,0)=" _
                                        & IIf(IsDBNull(_Rw_In_DtTb8("Col364")), 0, _Rw_In_DtTb8("Col364"))
                _StrSql = _StrSql & " and coalesce(For_TypeBedehi,0)=" _
                                        & IIf(IsDBNull(_Rw_In_DtTb8("Col2286")), 0, _Rw_In_DtTb8("Col2286"))
                objClsDataBase._StrSql = _StrSql
                ' Each row's update overwrites _return, so after the loop it reflects only the
                ' last row.
                _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
            Next

        End If

        ' Second pass, the same shape as the first but filtered by the not-view condition, so only
        ' positions above 4 contribute. The totals go to the _Not_View columns.
        _StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
           & "_Tb34"
        _StrSql = _StrSql & " Set Sum_Fi_For_Bedehi_Not_View=FiNew"
        _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Not_View=ScoreNew"
        _StrSql = _StrSql & ",Sum_Fi_For_Bedehi_Not_View_Hokm=FiOld"
        _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Not_View_Hokm=ScoreOld From "
        _StrSql = _StrSql & "(Select Sum(coalesce(FiNew,0)) as FiNew"
        _StrSql = _StrSql & ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
        _StrSql = _StrSql & ", Sum(coalesce(FiOld,0)) as FiOld"
        _StrSql = _StrSql & ", Sum(coalesce(ScoreOld,0)) as ScoreOld"
        _StrSql = _StrSql & ",Col364"
        _StrSql = _StrSql & ",Col2286"
        _StrSql = _StrSql & " from  "

        _StrSql = _StrSql & "( Select coalesce(Id_TbHokm,0) as Col364"
        _StrSql = _StrSql & ",coalesce(For_TypeBedehi,0) as Col2286"
        _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
        _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
        _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
        _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"
        _StrSql = _StrSql & " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                       & "_Tb35 as Tb35"
        _StrSql = _StrSql & " inner join "
        _StrSql = _StrSql & " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
               & "_Tb34 as Tb34"
        _StrSql = _StrSql & " on "
        _StrSql = _StrSql & "Tb35.Id_TbHokm"
        _StrSql = _StrSql & " = "
        _StrSql = _StrSql & "Tb34.Id_TbHokms"
        _StrSql = _StrSql & " and "
        _StrSql = _StrSql & _Str_StrJoin_Fi_Score_Sum_Bedehi_not_view
        _StrSql = _StrSql & " ) as tab "
        _StrSql = _StrSql & " group by Col364"
        _StrSql = _StrSql & ",Col2286"
        _StrSql = _StrSql & " ) as tab "
        _StrSql = _StrSql & " where coalesce(Id_TbHokms,0)"
        _StrSql = _StrSql & "=coalesce(tab.Col364,0)"
        _StrSql = _StrSql & " and coalesce(For_TypeBedehi,0)"
        _StrSql = _StrSql & "=coalesce(tab.Col2286,0)"

        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
        _StrSql = String.Empty
        ' Row-by-row fallback for the not-view totals, built the same way as the first fallback.
        If Not _return Then
            _DtTb2 = New DataTable("Tb")
            _StrSql = "Select Sum(coalesce(FiNew,0)) as FiNew"
            _StrSql = _StrSql & ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
            _StrSql = _StrSql & ", Sum(coalesce(FiOld,0)) as FiOld"
            _StrSql = _StrSql & ", Sum(coalesce(ScoreOld,0)) as ScoreOld"
            _StrSql = _StrSql & ",Col364"
            _StrSql = _StrSql & ",Col2286"
            _StrSql = _StrSql & " from  "

            _StrSql = _StrSql & "( Select coalesce(Id_TbHokm,0) as Col364"
            _StrSql = _StrSql & ",coalesce(For_TypeBedehi,0) as Col2286"
            _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
            _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
            _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
            _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"
            _StrSql = _StrSql & " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                               & "_Tb35 as Tb35"
            _StrSql = _StrSql & " inner join "
            _StrSql = _StrSql & " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                     & "_Tb34 as Tb34"
            _StrSql = _StrSql & " on "
            _StrSql = _StrSql & "Tb35.Id_TbHokm"
            _StrSql = _StrSql & " = "
            _StrSql = _StrSql & "Tb34.Id_TbHokms"
            _StrSql = _StrSql & " and "
            _StrSql = _StrSql & _Str_StrJoin_Fi_Score_Sum_Bedehi_not_view
            _StrSql = _StrSql & " ) as tab "
            _StrSql = _StrSql & " group by Col364"
            _StrSql = _StrSql & ",Col2286"
            objClsDataBase._StrSql = _StrSql
            objClsDataBase._ReadData(_DtTb2, ClsGlobal._TypeDataBase.None, "", False)
            For Each _Rw_In_DtTb2 In _DtTb2.Rows
                _StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                & "_Tb34"
                _StrSql = _StrSql & " Set Sum_Fi_For_Bedehi_Not_View=" & IIf(IsDBNull(_Rw_In_DtTb2("FiNew")), 0, _Rw_In_DtTb2("FiNew"))
                _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Not_View=" & IIf(IsDBNull(_Rw_In_DtTb2("ScoreNew")), 0, _Rw_In_DtTb2("ScoreNew"))
                _StrSql = _StrSql & ",Sum_Fi_For_Bedehi_Not_View_Hokm=" & IIf(IsDBNull(_Rw_In_DtTb2("FiOld")), 0, _Rw_In_DtTb2("FiOld"))
                _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Not_View_Hokm=" & IIf(IsDBNull(_Rw_In_DtTb2("ScoreOld")), 0, _Rw_In_DtTb2("ScoreOld"))
                _StrSql = _StrSql & " where coalesce(Id_TbHokms,0)=" _
                                        & IIf(IsDBNull(_Rw_In_DtTb2("Col364")), 0, _Rw_In_DtTb2("Col364"))
                _StrSql = _StrSql & " and coalesce(For_TypeBedehi,0)=" _
                                        & IIf(IsDBNull(_Rw_In_DtTb2("Col2286")), 0, _Rw_In_DtTb2("Col2286"))
                objClsDataBase._StrSql = _StrSql
                _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
            Next

        End If


        ' Third pass, using the Other condition. It fills the Other_Not_Calc columns with totals
        ' of the items whose constant test came out the other way in the Bedehi pass.
        _StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
         & "_Tb34"
        _StrSql = _StrSql & " Set Sum_Fi_Other_Not_Calc_For_Bedehi=FiNew"
        _StrSql = _StrSql & ",Sum_Score_Other_Not_Calc_For_Bedehi=ScoreNew"
        _StrSql = _StrSql & ",Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm=FiOld"
        _StrSql = _StrSql & ",Sum_Score_Other_Not_Calc_For_Bedehi_Hokm=ScoreOld From "
        _StrSql = _StrSql & "(Select Sum(coalesce(FiNew,0)) as FiNew"
        _StrSql = _StrSql & ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
        _StrSql = _StrSql & ", Sum(coalesce(FiOld,0)) as FiOld"
        _StrSql = _StrSql & ", Sum(coalesce(ScoreOld,0)) as ScoreOld"
        _StrSql = _StrSql & ",Col364"
        _StrSql = _StrSql & ",Col2286"

        _StrSql = _StrSql & " from  "

        _StrSql = _StrSql & "( Select coalesce(Id_TbHokm,0) as Col364"
        _StrSql = _StrSql & ",coalesce(For_TypeBedehi,0) as Col2286"
        _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
        _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
        _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
        _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"
        _StrSql = _StrSql & " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                       & "_Tb35 as Tb35"
        _StrSql = _StrSql & " inner join "
        _StrSql = _StrSql & " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
               & "_Tb34 as Tb34"
        _StrSql = _StrSql & " on "
        _StrSql = _StrSql & "Tb35.Id_TbHokm"
        _StrSql = _StrSql & " = "
        _StrSql = _StrSql & "Tb34.Id_TbHokms"
        _StrSql = _StrSql & " and "
        _StrSql = _StrSql & _Str_StrJoin_Fi_Score_Sum_Bedehi_Other

        _StrSql = _StrSql & " ) as tab "
        _StrSql = _StrSql & " group by Col364"
        _StrSql = _StrSql & ",Col2286"

        _StrSql = _StrSql & " ) as tab "
        _StrSql = _StrSql & " where coalesce(Id_TbHokms,0)"
        _StrSql = _StrSql & "=coalesce(tab.Col364,0)"
        _StrSql = _StrSql & " and coalesce(For_TypeBedehi,0)"
        _StrSql = _StrSql & "=coalesce(tab.Col2286,0)"

        objClsDataBase._StrSql = _StrSql
        _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)

        _StrSql = String.Empty
        ' Row-by-row fallback for the Other totals, built like the previous two.
        If Not _return Then
            _DtTb3 = New DataTable("Tb")
            _StrSql = "Select Sum(coalesce(FiNew,0)) as FiNew"
            _StrSql = _StrSql & ", Sum(coalesce(ScoreNew,0)) as ScoreNew"
            _StrSql = _StrSql & ", Sum(coalesce(FiOld,0)) as FiOld"
            _StrSql = _StrSql & ", Sum(coalesce(ScoreOld,0)) as ScoreOld"
            _StrSql = _StrSql & ",Col364"
            _StrSql = _StrSql & ",Col2286"
            _StrSql = _StrSql & " from  "

            _StrSql = _StrSql & "( Select coalesce(Id_TbHokm,0) as Col364"
            _StrSql = _StrSql & ",coalesce(For_TypeBedehi,0) as Col2286"
            _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiNew,'0')) as FiNew"
            _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreNew,'0')) as ScoreNew"
            _StrSql = _StrSql & ",convert(numeric(18,0),coalesce(FiOld,'0')) as FiOld"
            _StrSql = _StrSql & ",convert(numeric(18,11),coalesce(ScoreOld,'0')) as ScoreOld"
            _StrSql = _StrSql & " from Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                               & "_Tb35 as Tb35"
            _StrSql = _StrSql & " inner join "
            _StrSql = _StrSql & " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                     & "_Tb34 as Tb34"
            _StrSql = _StrSql & " on "
            _StrSql = _StrSql & "Tb35.Id_TbHokm"
            _StrSql = _StrSql & " = "
            _StrSql = _StrSql & "Tb34.Id_TbHokms"
            _StrSql = _StrSql & " and "
            _StrSql = _StrSql & _Str_StrJoin_Fi_Score_Sum_Bedehi_Other
            _StrSql = _StrSql & " ) as tab "
            _StrSql = _StrSql & " group by Col364"
            _StrSql = _StrSql & ",Col2286"
            objClsDataBase._StrSql = _StrSql
            objClsDataBase._ReadData(_DtTb3, ClsGlobal._TypeDataBase.None, "", False)
            For Each _Rw_In_DtTb3 In _DtTb3.Rows
                _StrSql = " Update Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
                & "_Tb34"
                _StrSql = _StrSql & " Set Sum_Fi_Other_Not_Calc_For_Bedehi=" & IIf(IsDBNull(_Rw_In_DtTb3("FiNew")), 0, _Rw_In_DtTb3("FiNew"))
                _StrSql = _StrSql & ",Sum_Score_Other_Not_Calc_For_Bedehi=" & IIf(IsDBNull(_Rw_In_DtTb3("ScoreNew")), 0, _Rw_In_DtTb3("ScoreNew"))
                _StrSql = _StrSql & ",Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm=" & IIf(IsDBNull(_Rw_In_DtTb3("FiOld")), 0, _Rw_In_DtTb3("FiOld"))
                _StrSql = _StrSql & ",Sum_Score_Other_Not_Calc_For_Bedehi_Hokm=" & IIf(IsDBNull(_Rw_In_DtTb3("ScoreOld")), 0, _Rw_In_DtTb3("ScoreOld"))
                _StrSql = _StrSql & " where coalesce(Id_TbHokms,0)=" _
                                        & IIf(IsDBNull(_Rw_In_DtTb3("Col364")), 0, _Rw_In_DtTb3("Col364"))
                _StrSql = _StrSql & " and coalesce(For_TypeBedehi,0)=" _
                                        & IIf(IsDBNull(_Rw_In_DtTb3("Col2286")), 0, _Rw_In_DtTb3("Col2286"))
                objClsDataBase._StrSql = _StrSql
                _return = objClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
            Next

        End If

        ''''''''''''''''''''''''' End Update cols sum with records in table 35

        If _return_strsql_Select Then
            _Str_Command_Select = " select "
            _Str_Command_Select_Insert = ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)
            _Str_TablesName = "Tb34"

            ' String.Replace is case-sensitive, so only exact Tb34 occurrences in the header
            ' become the temp table name. Unlike the insert column list, this header is not
            ' lowercased first.
            _StrSql = _Str_Command_Select & _Str_Command_Select_Insert.Replace(_Str_TablesName, "Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
             & "_Tb34")
            _StrSql = _StrSql & ",Sum_Fi_For_Bedehi"
            _StrSql = _StrSql & ",Sum_Score_For_Bedehi"
            _StrSql = _StrSql & ",Sum_Fi_For_Bedehi_Not_View"
            _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Not_View"
            _StrSql = _StrSql & ",Sum_Fi_Other_Not_Calc_For_Bedehi"
            _StrSql = _StrSql & ",Sum_Score_Other_Not_Calc_For_Bedehi"


            _StrSql = _StrSql & ",Sum_Fi_For_Bedehi_Hokm"
            _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Hokm"
            _StrSql = _StrSql & ",Sum_Fi_For_Bedehi_Not_View_Hokm"
            _StrSql = _StrSql & ",Sum_Score_For_Bedehi_Not_View_Hokm"
            _StrSql = _StrSql & ",Sum_Fi_Other_Not_Calc_For_Bedehi_Hokm"
            _StrSql = _StrSql & ",Sum_Score_Other_Not_Calc_For_Bedehi_Hokm"


            ' The four overall totals are computed inside the SELECT from the chunk columns across
            ' every laid-out position, apart from the twelve stored sum columns, which the three
            ' conditions filtered.
            _StrSql = _StrSql & "," & _Sum_Fi & " as Sum_Fi "
            _StrSql = _StrSql & "," & _Sum_Score & " as Sum_Score "

            _StrSql = _StrSql & "," & _Sum_Fi_Hokm & " as Sum_Fi_Hokm "
            _StrSql = _StrSql & "," & _Sum_Score_Hokm & " as Sum_Score_Hokm "
            ' The chunk columns follow directly, since each entry of _Str_StrJoin_Fi_Score_Sum
            ' already starts with a comma.
            _StrSql = _StrSql & _Str_StrJoin_Fi_Score_Sum _
           & " from "
            _StrSql = _StrSql & " Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") _
              & "_Tb34"
            ' One left join per chunk table keeps every Tb34 copy row in the result, even when a
            ' chunk has no row for it.
            _StrSql = _StrSql & _Str_Declare_Condition_Join_ForCreateTempALL
        End If
        ' When _return_strsql_Select is False, the returned text is whatever _StrSql last held.
        ' That is empty when the third set-based update succeeded. Otherwise it is the last row
        ' update built in that fallback, or the fallback SELECT itself if it returned no rows.
        Return _StrSql
    End Function
End Class
