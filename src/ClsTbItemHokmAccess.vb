''' <summary>
''' Data access for Tb35, the items of an employment decree. Going by the parameters each column is
''' bound to: Col367 is the pay code, Col369 FiNew, Col370 FiOld, Col371 the decree id, Col372 the
''' item id, Col038 the transfer item id, Col972 the description, Col973 ScoreNew and Col974
''' ScoreOld. Tb34.Col364 is the decree id that Col371 points to. When the current database is
''' Network or Local_SqlExperss, columns are read through DecryptByPassPhrase and written through
''' EncryptByPassPhrase with ClsDataBase._Keys; otherwise they are used as stored. Tb35.Col372 and
''' Tb34.Col364 are always compared directly.
''' </summary>
Public Class ClsTbItemHokmAccess
    ''' <summary>
    ''' Returns the Tb35 rows that match every non-zero or non-empty field of _info, with Id_Domain
    ''' added. Zero and empty fields add no condition, so zero cannot be searched for. With no
    ''' conditions at all, every row is returned.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbItemHokm.InfoTable, Optional _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional _StrPath As String = "", Optional _Lst As List(Of Long) = Nothing) As ClsTbItemHokm

        ' Each call builds a fresh ClsDataBase, so its SQL text and its two parameter lists start
        ' empty. The name list and the value list are always filled in pairs, one name and one
        ' value per condition. Entry n of one list therefore belongs to entry n of the other when
        ' _ReadData runs at the end of the method.
        Dim ObjectClsDataBase As New ClsDataBase
        ' _Str holds only the conditions, joined by " and ", without the WHERE keyword. The
        ' keyword is put in front of it at the very end, and only when at least one condition was
        ' written, so an empty _Str never produces a bare WHERE.
        Dim _Str As String = String.Empty
        ' _Blnkoma stays False until the first condition is written. Every later field checks it
        ' to decide whether it needs a leading " and ". The first condition written therefore
        ' never gets one, whichever field it comes from.
        Dim _Blnkoma As Boolean = False

        ' Every field below is read from _info through this With block. The method only reads
        ' _info to choose conditions and parameters and never writes back to it.
        With _info

            ' Encrypted SQL is built only when the target is None or Send and the current database
            ' is a server one. Any other combination uses plain column names.
            If (_Var_TypeDataBase = ClsGlobal._TypeDataBase.None Or _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send) And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The select list comes from ClsTbItemHokm._GetSqlCommand in its decrypt mode, so
                ' the columns are decrypted by the server before they reach the result. Id_Domain
                ' is appended as one extra column, taken from the Domain table joined below. Each
                ' returned row therefore carries either the matching domain id or NULL.
                ObjectClsDataBase._StrSql = " Select " + ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) &
                                         ",Id_Domain From Tb35"
                ' The join text is put together in pieces: the left outer join keyword, then a
                ' derived table selecting distinct Id_Domain from an inline set built from the
                ' ClsDomain rows, then the ON condition. Each piece must stay in this order for
                ' the parentheses opened here to be closed further down.
                ObjectClsDataBase._StrSql += " left outer join "
                ' UNION, unlike UNION ALL, already drops repeated ids, and Distinct in the outer
                ' select does the same again. Each id therefore appears once in Domain, and a Tb35
                ' row can match at most one Domain row, so the join never duplicates items.
                ObjectClsDataBase._StrSql += " ( Select Distinct Id_Domain  from "
                ObjectClsDataBase._StrSql += " ( "
                ' The domain rows become an inline table made of one "Select <id> as Id_Domain"
                ' per row joined by UNION. This avoids a join to a table on the server.
                For Each Rowitm As DataRow In New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False).Rows
                    ' Each domain id is written into the SQL text as it is read from the row. With
                    ' domain ids 5 and 9 the loop produces " Select 5 as Id_Domain UNION  Select 9
                    ' as Id_Domain UNION ". The trim that follows removes the last " UNION ",
                    ' leaving a two-row set.
                    ObjectClsDataBase._StrSql += " Select " & Rowitm("Id_Domain") & " as Id_Domain UNION "
                Next
                ' Cuts the trailing " UNION " left by the last loop pass. This needs at least one
                ' domain row: with none, no UNION exists and the cut lands inside the preceding
                ' SQL text.
                ObjectClsDataBase._StrSql = ObjectClsDataBase._StrSql.Remove(ObjectClsDataBase._StrSql.Length - " UNION ".Length, " UNION ".Length)
                ' The inner union gets the alias TAB and the outer distinct select gets the alias
                ' Domain. SQL Server requires an alias on every derived table, and Domain is the
                ' name that the ON condition and the Id_Domain column refer to.
                ObjectClsDataBase._StrSql += " ) AS TAB ) as Domain"
                ' Pay codes are stored encrypted, so the join compares the decrypted code text
                ' with the domain ids. A left outer join keeps every Tb35 row. Items whose code is
                ' not in the domain get NULL in Id_Domain instead of being dropped.
                ObjectClsDataBase._StrSql += " on convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col367"
                ' The two closing parentheses here end the convert and the DecryptByPassPhrase
                ' call opened on the line before. The two lines form one expression, so a change
                ' to either must keep the parentheses balanced.
                ObjectClsDataBase._StrSql += ")) = Domain.Id_Domain"
                ' _Blnkoma records whether a condition has been written yet, so that " and " goes
                ' only between conditions.
                If ._CodePardakht <> 0 Then
                    ' The pay code is the first field tested, so it never needs a leading " and ".
                    ' It only sets _Blnkoma, which tells every later field to add one.
                    _Blnkoma = True
                    ' The condition text comes from ClsGlobal._GetString_DecryptByPassPhrase with
                    ' the column Col367 and the word CodePardakht. The parameter added just below
                    ' is named @CodePardakht, the same word with an @ in front. Every field of
                    ' this branch except the two scores pairs column, word and parameter name in
                    ' this way.
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col367", "CodePardakht", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ObjectClsDataBase._lstParameterName.Add("@CodePardakht")
                    ObjectClsDataBase._lstParameterValue.Add(._CodePardakht)
                End If
                If ._FiNew <> 0 Then
                    ' This is the guard each later field uses. With only FiNew and ID_TbHokm set,
                    ' _Str becomes the FiNew condition, then " and ", then the ID_TbHokm
                    ' condition. No leading or trailing " and " is left to remove.
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col369", "FiNew", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ObjectClsDataBase._lstParameterName.Add("@FiNew")
                    ObjectClsDataBase._lstParameterValue.Add(._FiNew)
                End If
                If ._FiOld <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col370", "FiOld", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ObjectClsDataBase._lstParameterName.Add("@FiOld")
                    ObjectClsDataBase._lstParameterValue.Add(._FiOld)
                End If

                If ._ScoreNew <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    ' Unlike the other fields, the score itself is passed where the others pass a
                    ' parameter name, together with "long" and True. Nothing is added to the
                    ' parameter lists, so the condition text returned carries the score directly.
                    ' The plain branch instead binds @ScoreNew as a parameter.
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col973", ._ScoreNew, ClsGlobal._TypeItem._Select_Condition, False, "long", True)
                End If

                If ._ScoreOld <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    ' ScoreOld follows the same pattern as ScoreNew on this path: the value goes
                    ' to the helper directly with "long" and True, and no parameter name or value
                    ' is added to the lists.
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col974", ._ScoreOld, ClsGlobal._TypeItem._Select_Condition, False, "long", True)
                End If

                If ._ID_TbHokm <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    ' The word passed here is Id_TbHokm and the parameter added next is
                    ' @Id_TbHokm, while the field is spelled _ID_TbHokm. The word and the
                    ' parameter name must stay spelled the same as each other for the value to
                    ' bind.
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col371", "Id_TbHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbHokm)
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col038", "ID_TbItemHokm_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm_Transfer")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm_Transfer)
                End If

                If ._Sharh_TbItemHokm <> String.Empty Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Col972", "Sharh_TbItemHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    ObjectClsDataBase._lstParameterName.Add("@Sharh_TbItemHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._Sharh_TbItemHokm)
                End If

                ' The decree ids are written into the SQL text rather than passed as parameters.
                ' They are Long values, so only digits and commas enter the text. A Nothing or
                ' empty list adds no condition.
                If Not IsNothing(_Lst) Then
                    ' An empty list is checked separately from Nothing. _Lst(0) below is therefore
                    ' read only when the list holds at least one id, and an empty list cannot
                    ' raise an index error.
                    If _Lst.Count <> 0 Then
                        _Blnkoma = True
                        ' This guard tests _Str rather than _Blnkoma. In this method both change
                        ' together, so the two tests give the same answer. The list condition is
                        ' the last one of the branch, so it gets " And " whenever any field before
                        ' it was set.
                        If _Str <> String.Empty Then _Str += " And "
                        ' With _Lst holding 7 and 12, the text becomes the decrypted Col371
                        ' followed by " in ( 7,12)". The first id is written here and each later
                        ' id is added by the loop with a leading comma, so no trailing comma ever
                        ' has to be removed.
                        _Str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col371)) in ( " & _Lst(0)
                        For i = 1 To _Lst.Count - 1
                            _Str += "," & _Lst(i)
                        Next
                        ' The closing parenthesis ends the IN list. A list holding only the id 7
                        ' gives " in ( 7)", because the loop body does not run when the count is
                        ' 1.
                        _Str += ")"
                    End If
                End If
            Else
                ' Plain path, used for SQL Server Compact or when a target other than None or Send
                ' is given. Columns are compared as stored, with no decryption.
                ObjectClsDataBase._StrSql = " Select " + ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ",Id_Domain From Tb35"
                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select Distinct Id_Domain  from "
                ObjectClsDataBase._StrSql += " ( "
                ' The domain rows are read again here in the same way as in the server branch.
                ' Only the ON condition differs between the two branches.
                For Each Rowitm As DataRow In New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False).Rows
                    ObjectClsDataBase._StrSql += " Select " & Rowitm("Id_Domain") & " as Id_Domain UNION "
                Next
                ' Same trim as the server branch, with the same need for at least one domain row.
                ObjectClsDataBase._StrSql = ObjectClsDataBase._StrSql.Remove(ObjectClsDataBase._StrSql.Length - " UNION ".Length, " UNION ".Length)
                ObjectClsDataBase._StrSql += " ) AS TAB ) as Domain"
                ObjectClsDataBase._StrSql += " on Tb35.Col367"
                ObjectClsDataBase._StrSql += " = Domain.Id_Domain"


                ' On this path each condition is a literal column=parameter pair such as
                ' Col367=@CodePardakht. The parameter names match those of the server branch, so
                ' the lists receive the same names and values for these fields whichever branch
                ' runs.
                If ._CodePardakht <> 0 Then
                    _Blnkoma = True
                    _Str += "Col367=@CodePardakht"
                    ObjectClsDataBase._lstParameterName.Add("@CodePardakht")
                    ObjectClsDataBase._lstParameterValue.Add(._CodePardakht)
                End If
                If ._FiNew <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += "Col369=@FiNew"
                    ObjectClsDataBase._lstParameterName.Add("@FiNew")
                    ObjectClsDataBase._lstParameterValue.Add(._FiNew)
                End If
                If ._FiOld <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += "Col370=@FiOld"
                    ObjectClsDataBase._lstParameterName.Add("@FiOld")
                    ObjectClsDataBase._lstParameterValue.Add(._FiOld)
                End If

                If ._ScoreNew <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    ' Here the scores are bound as the parameters @ScoreNew and @ScoreOld. The
                    ' server branch passes the score values to the helper instead and adds no
                    ' parameter for them.
                    _Str += "Col973=@ScoreNew"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreNew")
                    ObjectClsDataBase._lstParameterValue.Add(._ScoreNew)
                End If

                If ._ScoreOld <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += "Col974=@ScoreOld"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreOld")
                    ObjectClsDataBase._lstParameterValue.Add(._ScoreOld)
                End If

                If ._ID_TbHokm <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += "Col371=@Id_TbHokm"
                    ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbHokm)
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += "Col038=@ID_TbItemHokm_Transfer"
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm_Transfer")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm_Transfer)
                End If

                If ._Sharh_TbItemHokm <> String.Empty Then
                    If _Blnkoma = True Then _Str += " and "
                    _Blnkoma = True
                    _Str += "Col972=@Sharh_TbItemHokm"
                    ObjectClsDataBase._lstParameterName.Add("@Sharh_TbItemHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._Sharh_TbItemHokm)
                End If

                If Not IsNothing(_Lst) Then
                    If _Lst.Count <> 0 Then
                        _Blnkoma = True
                        If _Str <> String.Empty Then _Str += " And "
                        ' Tb35 is written before Col371 here, while the field conditions above use
                        ' bare names. Domain has no Col371 column, so both forms refer to the same
                        ' Tb35 column.
                        _Str += "Tb35.Col371 in ( " & _Lst(0)
                        For i = 1 To _Lst.Count - 1
                            _Str += "," & _Lst(i)
                        Next
                        _Str += ")"
                    End If
                End If
            End If

            ' Col372 is matched without decryption in both branches, as in _Update and _Delete, so
            ' this filter is added after the branch.
            If ._ID_TbItemHokm <> 0 Then
                ' This condition comes after the branch, so it can be the first one written. When
                ' no other field was set, the _Blnkoma guard leaves out the leading " and " and
                ' the WHERE holds only this test.
                If _Blnkoma = True Then _Str += " and "
                _Blnkoma = True
                ' Col372 is written without a table prefix. The Domain derived table has only the
                ' Id_Domain column, so the name can only refer to Tb35.
                _Str += "Col372=@ID_TbItemHokm"
                ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm")
                ' Searching by item id alone, with every other field zero, gives a WHERE clause
                ' holding only this test. Since the distinct Domain join adds no rows, the result
                ' holds only the Tb35 rows with that Col372.
                ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm)
            End If

            ' Without any condition, WHERE is left out and the whole table is read.
            If _Blnkoma = True Then ObjectClsDataBase._StrSql += " Where " & _Str
        End With

        ' The read goes to the target and path given by the caller, not always to the current
        ' database.
        Return ObjectClsDataBase._ReadData(New ClsTbItemHokm(), _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Builds one row per decree in Tb34 with the amounts and scores of a fixed set of pay codes
    ''' placed side by side. Each code gets its own left join. The items are first copied, decrypted
    ''' where needed, into a temp table so each join reads plain numbers. _info._ID_TbHokm,
    ''' _info._ID_TbHBedehiKosor and _lst narrow both the decrees and the copied items.
    ''' </summary>
    Public Function _Search_Estesnaei(ByVal _info As ClsTbItemHokmView.InfoTable, _
                                        Optional ByVal _lst As List(Of Long) = Nothing, _
                                        Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                       , Optional ByVal _StrPath As String = "") As ClsTbItemHokmView

        ' In the local branch the same ClsDataBase instance runs every statement, and its _StrSql
        ' is overwritten before each execute. In the server branch it receives one batch holding
        ' the declaration, the fill and the final select.
        Dim ObjectClsDataBase As New ClsDataBase
        ' _StrTemp holds the declaration and the fill in the server branch. In the local branch it
        ' holds one statement at a time and is copied into _StrSql before each execute.
        Dim _StrTemp As String = String.Empty
        ' _StrWhere is built twice in each branch: once for the fill subquery and once for the
        ' outer Tb34 derived table. It is cleared between the two so the second set of conditions
        ' is not appended to the first.
        Dim _StrWhere As String = String.Empty
        ' _Blnkoma has no initial value and is used only by the local branch, where it holds the
        ' result of the probe and of the drop.
        Dim _Blnkoma As Boolean
        ' Which branch runs depends only on the current database. _Var_TypeDataBase is used only
        ' by the final read.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The list part always starts with "0", so it is never empty. With _lst Nothing or
            ' empty, and a machine named PC-7, the table is @Temp__0__PC_7_Tb35.
            Dim StrNameList As String = "0"
            If Not IsNothing(_lst) Then
                For i = 0 To _lst.Count - 1
                    ' Each id is followed by "_", so ids 12 and 40 give "012_40_". The name is
                    ' made only from the ids and the machine name, so two calls from the same
                    ' machine with the same list build the same name.
                    StrNameList += _lst(i) & "_"
                Next
            End If
            ' A table variable name cannot contain "-", so hyphens in the machine name are
            ' replaced. With _lst {12, 40} and a machine named "PC-7" the name is
            ' "@Temp__012_40__PC_7_Tb35". Every id in _lst lengthens the name, and SQL Server caps
            ' identifiers at 128 characters.
            _StrTemp += " Declare @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35 Table (  "

            ' The temp columns are numeric, so decrypted text is converted on insert. A stored
            ' value that is not a number fails the whole statement. Scores keep 11 decimal places,
            ' so numeric(18,11) holds values up to 7 integer digits.
            _StrTemp += "Id_TbHokm numeric(18,0),"
            ' CodePardakht is numeric in the temp table. The code values written into each join
            ' below are therefore compared as numbers, not as text.
            _StrTemp += "CodePardakht numeric(18,0) NULL,"
            _StrTemp += "FiNew numeric(18,0) NULL,"
            _StrTemp += "FiOld numeric(18,0) NULL,"
            _StrTemp += "ScoreNew numeric(18,11) NULL,"
            _StrTemp += "ScoreOld numeric(18,11) NULL)"

            ' The insert's column list names the six temp columns in the same order as the SELECT
            ' that follows. That order is what sends each decrypted value into its column.
            _StrTemp += " insert into @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35("
            _StrTemp += "Id_TbHokm,"
            _StrTemp += "CodePardakht,"
            _StrTemp += "FiNew,"
            _StrTemp += "FiOld,"
            _StrTemp += "ScoreNew,"
            _StrTemp += "ScoreOld)"
            ' The fill reads Tb35 alone, with no join. Each Tb35 row that passes the filter gives
            ' exactly one temp row, and the decree id is taken from the item's own Col371.
            _StrTemp += "Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col371)) as Id_TbHokm"
            _StrTemp += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col367)) as CodePardakht"
            _StrTemp += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col369)) as FiNew"
            _StrTemp += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col370)) as FiOld"
            ' Scores are converted to numeric(18,11) already in the SELECT, which keeps their
            ' fractional digits when they go into the temp table.
            _StrTemp += ",convert(numeric(18,11),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col973))) as ScoreNew"
            _StrTemp += ",convert(numeric(18,11),convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col974))) as ScoreOld"
            ' Tb35 is read unqualified here. The only reference to Tb34 in the fill comes from the
            ' subquery added in the WHERE clause.
            _StrTemp += " from Tb35"
            With _info
                ' Tb34.Col364 is not encrypted, so the decree id is compared directly.
                If ._ID_TbHokm <> 0 Then
                    ' The decree id is written into the SQL as a number, not bound as a parameter.
                    ' This batch adds no parameters at all.
                    _StrWhere += "Col364=" & ._ID_TbHokm
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    ' The IIf adds " and " only when an earlier condition exists, so the decree id
                    ' and the Col845 value can each appear alone or together.
                    _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                    ' Col845 is encrypted, so it is compared after decryption. The id is written
                    ' into the SQL text as a number.
                    _StrWhere += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col845))=" & ._ID_TbHBedehiKosor
                End If

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                        ' The _lst ids are compared with the decrypted Col845 of Tb34, not with
                        ' decree ids. With _lst holding 12 and 40, only decrees whose Col845
                        ' decrypts to 12 or 40 pass.
                        _StrWhere += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col845)) in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1
                            _StrWhere += "," & _lst(i)
                        Next
                        _StrWhere += ")"
                    End If
                End If
                ' Without any filter, every Tb35 row is copied into the temp table.
                If _StrWhere <> String.Empty Then
                    _StrTemp += " where "
                    ' Only items of decrees that pass the same Tb34 filter are copied, so the temp
                    ' table holds only rows the joins below can use.
                    _StrTemp += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col371)) in  ( "
                    ' The subquery returns Col364, the plain decree id, and the outer test
                    ' compares it with the decrypted Col371. Each item is thus matched to its
                    ' decree by value.
                    _StrTemp += " Select Col364 from Tb34"
                    ' Inside this block _StrWhere is never empty, so the IIf always yields " where
                    ' " here.
                    _StrTemp += IIf(_StrWhere <> String.Empty, " where ", "") & _StrWhere
                    _StrTemp += ")"
                End If
                ' The same conditions are rebuilt for the outer Tb34 derived table, so the string
                ' is cleared first.
                _StrWhere = String.Empty
                ' A table variable exists only inside the batch that declares it. The DECLARE and
                ' fill statements therefore go in front of the final SELECT and are sent as one
                ' command.
                ObjectClsDataBase._StrSql = _StrTemp
                ' Tb34 is wrapped as a derived table with decrypted columns. Each join then
                ' matches on Id_TbHokms, which is the plain Col364.
                ObjectClsDataBase._StrSql += " Select " & ClsTbItemHokmView._GetSqlCommand() & " From  "
                ObjectClsDataBase._StrSql += " ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col845)) as ID_TbHBedehiKosor"
                ObjectClsDataBase._StrSql += ",Col364 as Id_TbHokms"
                ObjectClsDataBase._StrSql += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col365)) as Id_TbPrs"
                ObjectClsDataBase._StrSql += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col332)) as DtEjra"
                ObjectClsDataBase._StrSql += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col333)) as DtSodor"
                ObjectClsDataBase._StrSql += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col349)) as SnHokm"
                ObjectClsDataBase._StrSql += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col334)) as Tabageh"
                ObjectClsDataBase._StrSql += " from Tb34"

                ' These are the same three conditions as the fill's subquery, in the same order.
                ' The derived Tb34 therefore holds the same decrees whose items were copied into
                ' the temp table.
                If ._ID_TbHokm <> 0 Then
                    _StrWhere += "Col364=" & ._ID_TbHokm
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                    _StrWhere += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col845))=" & ._ID_TbHBedehiKosor
                End If

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                        _StrWhere += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col845)) in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1
                            _StrWhere += "," & _lst(i)
                        Next
                        _StrWhere += ")"
                    End If
                End If
                ' With no filter the IIf adds nothing, and the derived table holds every row of
                ' Tb34.
                ObjectClsDataBase._StrSql += IIf(_StrWhere <> String.Empty, " where ", "") & _StrWhere
                ' Cleared again. Nothing after this point reads _StrWhere in this branch.
                _StrWhere = String.Empty
                ' The derived table keeps the name Tb34, which is the name every join condition
                ' below uses.
                ObjectClsDataBase._StrSql += " ) as Tb34"
                ' Each join that follows has the same form: the five temp columns filtered to one
                ' pay code, given an alias, and joined on the decree id. Only the code and the
                ' alias change from one block to the next.
                ObjectClsDataBase._StrSql += " left outer join "
                ' One left join per pay code, each under its own alias. A decree without that item
                ' still appears, with NULLs in those columns. A decree with two items of the same
                ' code appears twice. Renaming an alias changes the column names the select list
                ' can reach.
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ' The code value is concatenated into the SQL as literal text. The condition
                ' therefore compares the numeric temp column with that literal.
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.HaghShoghl
                ' When one decree is asked for, each join subquery is also limited to it, which
                ' keeps the rows scanned small.
                If ._ID_TbHokm <> 0 Then
                    ' With _ID_TbHokm set, the derived Tb34 already holds only that decree. This
                    ' extra test changes which temp rows each subquery reads, not which decrees
                    ' are returned.
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Shoghl"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ' Tb34.Id_TbHokms is Col364 under another name, and Id_TbHokm is the temp column
                ' filled from Col371. The two names differ by the trailing s, so the ON condition
                ' names each side without ambiguity.
                ObjectClsDataBase._StrSql += " = Tb_Shoghl.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.HaghShaghel
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Shaghel"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Shaghel.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeShoghl
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeShoghl"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeShoghl.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbigh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbigh"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbigh.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighIsargaran
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighIsargaran"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighIsargaran.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighHedeaghlAfzayesh"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighHedeaghlAfzayesh.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighModiriat
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighModiriat"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighModiriat.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.AfzayeshJezeBBand11
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_AfzayeshJezeBBand11"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_AfzayeshJezeBBand11.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeIsargari
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeIsargari"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeIsargari.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholAdeNeshanhaiDolai"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholAdeNeshanhaiDolai.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_MabeoTefavoteT2BandZM87Isaragran"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_MabeoTefavoteT2BandZM87Isaragran.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ' This join is aliased Tb_KhGang while the code it reads is
                ' KhadamatDarManateghJangZadeh. The alias, not the code name, is the name under
                ' which these columns can be referred to.
                ObjectClsDataBase._StrSql += " ) as Tb_KhGang"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_KhGang.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeSakhtiKar
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeSakhtiKar"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeSakhtiKar.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotBandYe98
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotBandYe98"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotBandYe98.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholAdeVizheh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ' Tb_Vige is the alias for the FogholAdeVizheh code. As with Tb_KhGang, the alias
                ' does not repeat the code's name.
                ObjectClsDataBase._StrSql += " ) as Tb_Vige"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Vige.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.Tadil
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Tadil"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Tadil.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ' This alias repeats the code name exactly, with its underscores and digits. An
                ' identifier made of letters, digits and underscores that starts with a letter
                ' needs no brackets in SQL Server.
                ObjectClsDataBase._StrSql += " ) as Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeModiriat
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeModiriat"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeModiriat.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.HadeaghlDaryafti
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_HadeaghlDaryafti"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_HadeaghlDaryafti.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighMaghamat
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighMaghamat"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighMaghamat.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeIsargariMade51
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeIsargari51"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeIsargari51.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeRotbeBandi
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeRotbeBandi"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeRotbeBandi.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.Tarmim
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Tarmim"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Tarmim.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeTakhassosi
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeTakhassosi"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeTakhassosi.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeKhas
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeKhas"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeKhas.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ", FiOld"
                ObjectClsDataBase._StrSql += ", ScoreNew"
                ObjectClsDataBase._StrSql += ", ScoreOld"
                ObjectClsDataBase._StrSql += ", Id_TbHokm"
                ObjectClsDataBase._StrSql += " From @Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeMashaghelKhadamati"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ' This is the last join of the server branch. The batch now holds the DECLARE, the
                ' INSERT and this SELECT, and _ReadData at the end of the method sends them
                ' together.
                ObjectClsDataBase._StrSql += " = Tb_FogholadeMashaghelKhadamati.Id_TbHokm"

            End With

        Else
            ' The table name is built exactly as in the server branch, so the probe, drop, create,
            ' fill and read below all refer to the same table.
            Dim StrNameList As String = "0"
            If Not IsNothing(_lst) Then
                For i = 0 To _lst.Count - 1
                    StrNameList += _lst(i) & "_"
                Next
            End If

            _Blnkoma = False
            ' SQL Server Compact has no table variables, so a real table with the same naming
            ' scheme is used. The SELECT probes whether it is left from an earlier call; a True
            ' result is taken to mean the table exists, and it is dropped before being recreated.
            _StrTemp = " Select * from Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
            ObjectClsDataBase._StrSql = _StrTemp
            ' The probe runs against the current database with no path, whatever _Var_TypeDataBase
            ' the caller passed.
            _Blnkoma = ObjectClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
            If _Blnkoma = True Then
                ' The drop uses the same name as the probe. Only a table left by a call with the
                ' same list on the same machine is removed.
                _StrTemp = " Drop Table Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql = _StrTemp
                _Blnkoma = ObjectClsDataBase._ExecuteDatabase(ClsGlobal._TypeDataBase.None, "", False)
            End If

            ' The table is not dropped after the read below. The next call that builds the same
            ' name finds it and drops it first.
            _StrTemp = " Create Table Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35  (  "
            ' The column types match the server branch's table variable, so the same six columns
            ' with the same precision hold the copied items.
            _StrTemp += "Id_TbHokm numeric(18,0),"
            _StrTemp += "CodePardakht numeric(18,0) NULL,"
            _StrTemp += "FiNew numeric(18,0) NULL,"
            _StrTemp += "FiOld numeric(18,0) NULL,"
            _StrTemp += "ScoreNew numeric(18,11) NULL,"
            _StrTemp += "ScoreOld numeric(18,11) NULL)"
            ObjectClsDataBase._StrSql = _StrTemp
            ' The CREATE must finish before the fill below runs. Compact takes one statement per
            ' command, so each step is sent on its own.
            ObjectClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

            ' Unlike the server branch, the fill copies the stored values straight into the
            ' numeric columns, with no decryption or conversion in the SELECT.
            _StrTemp = " insert into Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35("
            _StrTemp += "Id_TbHokm,"
            _StrTemp += "CodePardakht,"
            _StrTemp += "FiNew,"
            _StrTemp += "FiOld,"
            _StrTemp += "ScoreNew,"
            _StrTemp += "ScoreOld)"
            _StrTemp += "Select Col371 as Id_TbHokm"
            _StrTemp += ",Col367 as CodePardakht"
            _StrTemp += ",Col369 as FiNew"
            _StrTemp += ",Col370 as FiOld"
            _StrTemp += ",Col973 as ScoreNew"
            _StrTemp += ",Col974 as ScoreOld"
            _StrTemp += " from Tb35"
            ' The filters match the server branch, but Col845 and Col364 are compared as stored.
            With _info
                If ._ID_TbHokm <> 0 Then
                    ' The id is again written into the SQL as a number. The local branch binds no
                    ' parameters either.
                    _StrWhere += "Col364=" & ._ID_TbHokm
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                    _StrWhere += "Col845=" & ._ID_TbHBedehiKosor
                End If

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                        ' As in the server branch, the _lst ids are compared with Col845 of Tb34,
                        ' not with decree ids.
                        _StrWhere += "Tb34.Col845 in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1
                            _StrWhere += "," & _lst(i)
                        Next
                        _StrWhere += ")"
                    End If
                End If
                If _StrWhere <> String.Empty Then
                    _StrTemp += " where "
                    ' Col371 is compared with Col364 as stored, so an item is copied only when its
                    ' decree id equals the decree's id exactly.
                    _StrTemp += "Col371 in  ( "
                    _StrTemp += " Select Col364 from Tb34"
                    _StrTemp += IIf(_StrWhere <> String.Empty, " where ", "") & _StrWhere
                    _StrTemp += ")"
                End If
                ObjectClsDataBase._StrSql = _StrTemp
                ' The fill runs here as its own command. The SELECT built next reads the filled
                ' table.
                ObjectClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

                ' _StrWhere is emptied so the outer derived table gets its own copy of the
                ' conditions rather than an appended second one.
                _StrWhere = String.Empty
                ' From here _StrSql is replaced, not appended to. The fill has already run, so the
                ' final read holds only this SELECT.
                ObjectClsDataBase._StrSql = " Select " & ClsTbItemHokmView._GetSqlCommand() & " From  "
                ObjectClsDataBase._StrSql += " ( Select Col845 as ID_TbHBedehiKosor"
                ObjectClsDataBase._StrSql += ",Col364 as Id_TbHokms"
                ObjectClsDataBase._StrSql += ",Col365 as Id_TbPrs"
                ObjectClsDataBase._StrSql += ",Col332 as DtEjra"
                ObjectClsDataBase._StrSql += ",Col333 as DtSodor"
                ObjectClsDataBase._StrSql += ",Col349 as SnHokm"
                ObjectClsDataBase._StrSql += ",Col334 as Tabageh"
                ObjectClsDataBase._StrSql += " from Tb34"

                ' Same three conditions as the fill, in a different order. This gives the same set
                ' of decrees.
                If ._ID_TbHBedehiKosor <> 0 Then
                    _StrWhere += "Col845=" & ._ID_TbHBedehiKosor
                End If

                If ._ID_TbHokm <> 0 Then
                    _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                    _StrWhere += "Col364=" & ._ID_TbHokm
                End If

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        _StrWhere += IIf(_StrWhere <> String.Empty, " and ", "")
                        _StrWhere += "Tb34.Col845 in ( " & _lst(0)
                        For i = 1 To _lst.Count - 1
                            _StrWhere += "," & _lst(i)
                        Next
                        _StrWhere += ")"
                    End If
                End If
                ObjectClsDataBase._StrSql += IIf(_StrWhere <> String.Empty, " where ", "") & _StrWhere
                ObjectClsDataBase._StrSql += " ) as Tb34"

                ' Each local join reads the real table instead of a table variable. Otherwise the
                ' code filter, the alias and the ON condition follow the same pattern as in the
                ' server branch.
                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.HaghShoghl
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Shoghl"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Shoghl.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.HaghShaghel
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Shaghel"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Shaghel.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeShoghl
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeShoghl"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeShoghl.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbigh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbigh"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbigh.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighIsargaran
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighIsargaran"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighIsargaran.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighModiriat
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ' In this branch the Modiriat join comes before the HedeaghlAfzayesh join, the
                ' reverse of the server branch. Each join has its own alias, so the order does not
                ' change which values each alias carries.
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighModiriat"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighModiriat.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighHedeaghlAfzayesh"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighHedeaghlAfzayesh.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.AfzayeshJezeBBand11
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_AfzayeshJezeBBand11"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_AfzayeshJezeBBand11.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeIsargari
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeIsargari"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeIsargari.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholAdeNeshanhaiDolai"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholAdeNeshanhaiDolai.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_MabeoTefavoteT2BandZM87Isaragran"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_MabeoTefavoteT2BandZM87Isaragran.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_KhGang"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_KhGang.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeSakhtiKar
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeSakhtiKar"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeSakhtiKar.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotBandYe98
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotBandYe98"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotBandYe98.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholAdeVizheh
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Vige"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Vige.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.Tadil
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Tadil"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Tadil.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeModiriat
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeModiriat"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeModiriat.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.HadeaghlDaryafti
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_HadeaghlDaryafti"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_HadeaghlDaryafti.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.TafavotTatbighMaghamat
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_TafavotTatbighMaghamat"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_TafavotTatbighMaghamat.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeIsargariMade51
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeIsargari51"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeIsargari51.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeRotbeBandi
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeRotbeBandi"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeRotbeBandi.Id_TbHokm"

                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.Tarmim
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_Tarmim"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_Tarmim.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeTakhassosi
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeTakhassosi"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeTakhassosi.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeKhas
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeKhas"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ObjectClsDataBase._StrSql += " = Tb_FogholadeKhas.Id_TbHokm"


                ObjectClsDataBase._StrSql += " left outer join "
                ObjectClsDataBase._StrSql += " ( Select FiNew"
                ObjectClsDataBase._StrSql += ",FiOld"
                ObjectClsDataBase._StrSql += ",ScoreNew"
                ObjectClsDataBase._StrSql += ",ScoreOld"
                ObjectClsDataBase._StrSql += ",Id_TbHokm"
                ObjectClsDataBase._StrSql += " From Temp__" & StrNameList & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb35"
                ObjectClsDataBase._StrSql += " where CodePardakht=" & ClsGlobal.CodePardakht.FogholadeMashaghelKhadamati
                If ._ID_TbHokm <> 0 Then
                    ObjectClsDataBase._StrSql += " and Id_TbHokm=" & ._ID_TbHokm
                End If
                ObjectClsDataBase._StrSql += " ) as Tb_FogholadeMashaghelKhadamati"
                ObjectClsDataBase._StrSql += " on Tb34.Id_TbHokms"
                ' This is the last local join. The table stays in the database after the read, so
                ' its rows remain until the next call that builds the same name drops it.
                ObjectClsDataBase._StrSql += " = Tb_FogholadeMashaghelKhadamati.Id_TbHokm"


            End With
        End If


        ' The read uses the caller's target and path, while the local fill above always ran on the
        ' current database.
        Return ObjectClsDataBase._ReadData(New ClsTbItemHokmView(), _Var_TypeDataBase, _StrPath, False)

    End Function

    ''' <summary>
    ''' Builds one row per Tb34 decree with Col345 equal to 999, optionally narrowed by
    ''' _ID_TbHBedehiKosor and _ID_TbPrs. The row holds the amount, code and score of each numbered
    ''' pay code position and sums over the remaining items. The server and local branches build the
    ''' same column names in different ways.
    ''' </summary>
    Public Function _SearchView_BedehiKosorAll(ByVal _info As ClsTbItemHokm_BedehiKosorAll_View.InfoTable) As ClsTbItemHokm_BedehiKosorAll_View

        Dim ObjectClsDataBase As New ClsDataBase
        Dim _StrWhere As String = String.Empty
        ' _StrOther collects, for every position, a test that the pay code differs from both of
        ' that position's codes. It grows during the loop and is trimmed once after it.
        Dim _StrOther As String = String.Empty
        ' In the server branch _Str holds one position's condition and is rebuilt on every pass.
        ' In the local branch it accumulates the sum expression over all positions instead.
        Dim _Str As String = String.Empty
        ' What this string holds depends on the branch. The server branch builds a sum of Fi
        ' columns in it, for positions above 4 only.
        Dim _StrSum_Fi_Other_Not_Calc_For_Bedehi As String = String.Empty


        ' The method takes no target parameter, so the branch depends only on the current
        ' database.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The decree columns come from ClsTbHokms._GetSqlCommand in decrypt mode, read from
            ' the outer Tb34. Each position then adds three more columns after them.
            ObjectClsDataBase._StrSql += "  Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)

            ' Positions run from 1 up to one less than the position reported for
            ' CodePardakht._None.
            For i = 1 To ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0) - 1
                ' _Str is reset at the start of every pass, so each position's condition does not
                ' depend on the ones before it. It begins by tying the Tb35 row to the outer
                ' decree: Tb34.Col364 equal to the decrypted Col371.
                _Str = "Tb34.Col364="
                _Str += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col371"
                _Str += ")) and "
                ' The parenthesis groups all the code alternatives, so the decree test applies to
                ' every one of them. Without it, AND would bind before OR, and the last
                ' alternative alone would accept items of any decree.
                _Str += " ( "
                ' Positions 2 and 4 always take the code looked up with 1388. They take the code
                ' looked up with 1370 only when the decree's Col332 starts with a year below 1388.
                ' Positions 3 and 12 do the reverse: the 1388 code counts only from year 1388 on,
                ' and the 1370 code always counts. Every other position accepts either code.
                If i = 2 Or i = 4 Then
                    _Str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col367)) = "
                    ' Each position has two codes: one looked up with 1388 and one looked up with
                    ' 1370. The condition accepts either code under the rules of this branch.
                    _Str &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                    ' For positions 2 and 4 the finished group reads: code equals the 1388 code,
                    ' or the code equals the 1370 code and the year is below 1388.
                    _Str += " or "
                    _Str += " ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',"
                    _Str += "Tb35.Col367)) = "
                    _Str &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)
                    _Str += " and "
                    ' Col332 is read as text, and its first four characters are compared as a
                    ' number. The text must therefore start with a four-digit year; a value
                    ' beginning "1387" passes this test.
                    _Str += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col332)),1,4) <1388"

                    _Str += " ) "
                ElseIf i = 3 Or i = 12 Then
                    ' For positions 3 and 12 the grouping is the mirror image: the 1388 code is
                    ' paired with the year test, and the 1370 code stands alone.
                    _Str += " ( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',"
                    _Str += "Tb35.Col367)) = "
                    _Str &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                    _Str += " and "
                    ' The substring is text compared with a number, so SQL Server converts the
                    ' four characters to a number. For a Col332 beginning "1390" the test reads
                    ' 1390 >= 1388 and passes.
                    _Str += "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col332)),1,4) >=1388"
                    _Str += " ) "

                    _Str += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',"
                    _Str += "Tb35.Col367)) = "
                    _Str &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)
                Else
                    ' Every other position accepts an item carrying either of its two codes, with
                    ' no year test.
                    _Str += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col367)) = "
                    _Str &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                    _Str += " or convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',"
                    _Str += "Tb35.Col367)) = "
                    _Str &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)
                End If
                ' This closes the group opened before the code tests. For position 1 the full text
                ' reads: decree match and ( code = its 1388 code or code = its 1370 code ).
                _Str += " ) "
                ' Fi, Code and Score for each position are scalar subqueries. Each one must find
                ' at most one Tb35 row for the decree, or SQL Server raises an error. A decree
                ' holding two items that both match a position's condition therefore breaks this
                ' query.
                ObjectClsDataBase._StrSql += " , ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col369))Col369"
                ObjectClsDataBase._StrSql += " from Tb35"
                ObjectClsDataBase._StrSql += " where " & _Str
                ObjectClsDataBase._StrSql += " ) as "
                ' The position number is appended to the alias, so position 1 gives Fi1 and
                ' position 2 gives Fi2. The Code and Score columns that follow are numbered the
                ' same way.
                ObjectClsDataBase._StrSql += "Fi" & i


                ' The Code column returns the item's decrypted pay code. For a position with two
                ' codes, it shows which of the two the matching item carries.
                ObjectClsDataBase._StrSql += " , ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col367))CodePardakht"
                ObjectClsDataBase._StrSql += " from Tb35"
                ObjectClsDataBase._StrSql += " where " & _Str
                ObjectClsDataBase._StrSql += " ) as "
                ObjectClsDataBase._StrSql += "Code" & i


                ObjectClsDataBase._StrSql += " , ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col973))Col973"
                ObjectClsDataBase._StrSql += " from Tb35"
                ObjectClsDataBase._StrSql += " where " & _Str
                ObjectClsDataBase._StrSql += " ) as "
                ' Only ScoreNew, Col973, is returned for each position. Col974 is not read
                ' anywhere in this method.
                ObjectClsDataBase._StrSql += "Score" & i
                ' _StrOther collects "code is neither of this position's codes" for every
                ' position. This picks out the items that belong to no position.
                _StrOther += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col367)) <> "
                ' For each position both codes are excluded. An item therefore counts toward the
                ' other sums only if its code matches no code of any position, and the year rules
                ' play no part here.
                _StrOther &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                _StrOther += " and "
                _StrOther += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col367)) <> "
                _StrOther &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)
                _StrOther += " and "
                ' Only positions above 4 enter Sum_Fi_For_Bedehi_Not_View. Positions 1 to 4 are
                ' left out of that sum.
                If i > 4 Then
                    ' Each Fi value is text, so it is converted to numeric(18,0) before adding,
                    ' and coalesce turns a missing item into 0. With positions 1 to 6 the
                    ' expression becomes
                    ' coalesce(convert(numeric(18,0),Fi5),0)+coalesce(convert(numeric(18,0),Fi6),0).
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "coalesce(convert(numeric(18,0),"
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Fi" & i & "),0)+"
                End If
            Next
            ' Drops the final " and ". The loop must run at least once, or Remove is asked to cut
            ' before the start of an empty string and throws.
            _StrOther = _StrOther.Remove(_StrOther.Length - " and ".Length, " and ".Length)
            ' Drops the final "+". At least one position above 4 is needed, or the string is empty
            ' and Remove throws.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi = _StrSum_Fi_Other_Not_Calc_For_Bedehi.Remove(_StrSum_Fi_Other_Not_Calc_For_Bedehi.Length - 1, 1)
            ' This is the first of three correlated subqueries per decree. Each ties Tb35 to the
            ' outer decree through the decrypted Col371 and then filters by code.
            ObjectClsDataBase._StrSql += " , ( Select Sum(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col369"
            ObjectClsDataBase._StrSql += "))) from Tb35"
            ObjectClsDataBase._StrSql += " where "
            ObjectClsDataBase._StrSql += "Tb34.Col364"
            ObjectClsDataBase._StrSql += " = convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col371))"
            ObjectClsDataBase._StrSql += " and "
            ' _StrOther is inserted as it stands, a chain of <> tests joined by and. An item whose
            ' decrypted code is NULL makes every <> test unknown and also fails the negation
            ' below, so it counts in neither this sum nor Sum_Fi_For_Bedehi.
            ObjectClsDataBase._StrSql += _StrOther
            ObjectClsDataBase._StrSql += " ) as "
            ObjectClsDataBase._StrSql += "Sum_Fi_Other_Not_Calc_For_Bedehi"

            ' This subquery has the same decree match and code filter as the one before it, but
            ' sums ScoreNew instead of the amount.
            ObjectClsDataBase._StrSql += " , ( Select Sum(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col973"
            ObjectClsDataBase._StrSql += "))) from Tb35"
            ObjectClsDataBase._StrSql += " where "
            ObjectClsDataBase._StrSql += "Tb34.Col364"
            ObjectClsDataBase._StrSql += " = convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col371))"
            ObjectClsDataBase._StrSql += " and "
            ObjectClsDataBase._StrSql += _StrOther
            ObjectClsDataBase._StrSql += " ) as Sum_Score_Other_Not_Calc_For_Bedehi"

            ObjectClsDataBase._StrSql += " , ( Select Sum(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col369"
            ObjectClsDataBase._StrSql += "))) from Tb35"
            ObjectClsDataBase._StrSql += " where "
            ObjectClsDataBase._StrSql += "Tb34.Col364"
            ObjectClsDataBase._StrSql += " = convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb35.Col371))"
            ObjectClsDataBase._StrSql += " and ( "
            ' not ( ... ) keeps the items whose code equals at least one code of some position. No
            ' year test applies, so an item with a position's 1370 code counts here even in years
            ' when that position itself would not show it.
            ObjectClsDataBase._StrSql += " not ( " & _StrOther & " ) "
            ObjectClsDataBase._StrSql += " ) "
            ObjectClsDataBase._StrSql += " ) as "
            ObjectClsDataBase._StrSql += "Sum_Fi_For_Bedehi"

            ' Col366 is decrypted and returned as Selected_Hokm_For_Bedehi.
            ObjectClsDataBase._StrSql += ",convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col366)) AS Selected_Hokm_For_Bedehi"
            ' The outer FROM names Tb34 without an alias, which is the name the correlated
            ' subqueries use to reach the outer decree.
            ObjectClsDataBase._StrSql += " From Tb34"

            ' Only decrees whose decrypted Col345 equals 999 are included.
            _StrWhere += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col345))=" & 999
            ' Each optional filter is added only when it is non-zero, with " AND " in front,
            ' because the 999 test is always present first.
            If _info._ID_TbHBedehiKosor <> 0 Then
                _StrWhere += " AND convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col845))=" & _info._ID_TbHBedehiKosor
            End If
            If _info._ID_TbPrs <> 0 Then
                _StrWhere += " AND convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col365))=" & _info._ID_TbPrs
            End If
            ' WHERE is always added, since the 999 test means _StrWhere is never empty here.
            ObjectClsDataBase._StrSql += " where " & _StrWhere

            ' A select-list alias cannot be used in the same SELECT. The query is therefore
            ' wrapped as a derived table named Tb34, so the sum can refer to Fi5, Fi6 and so on.
            ObjectClsDataBase._StrSql = " Select Tb34.*," & _StrSum_Fi_Other_Not_Calc_For_Bedehi & " as Sum_Fi_For_Bedehi_Not_View From ( " & ObjectClsDataBase._StrSql & ") as Tb34"
        Else
            ' In the local branch, _StrSum_Fi_Other_Not_Calc_For_Bedehi holds the FROM clause, not
            ' a sum expression.
            ObjectClsDataBase._StrSql += "  Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)
            ' The filtered Tb34 is a derived table, so every joined item belongs to a decree that
            ' already passed the 999, Col845 and Col365 tests.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi = " ( Select " & ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " from Tb34"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " Where "
            ' The local filter compares Col345 with 999 directly, and the Col845 and Col365 tests
            ' below are also plain equality on stored values.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb34.Col345=" & 999
            If _info._ID_TbHBedehiKosor <> 0 Then
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += " AND Tb34.Col845=" & _info._ID_TbHBedehiKosor
            End If
            If _info._ID_TbPrs <> 0 Then
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += " AND Tb34.Col365=" & _info._ID_TbPrs
            End If
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += ") as Tb34"
            ' The number of positions comes from the same ClsGlobal call as in the server branch,
            ' so both branches produce the same Fi, Score and Code column numbers.
            For i = 1 To ClsGlobal._GetPosition_For_CodePardakht_Contain_bedehi(ClsGlobal.CodePardakht._None, 0) - 1
                ' Here Sum_Fi_For_Bedehi adds every position's amount, with coalesce turning a
                ' missing item into 0.
                _Str += "coalesce(Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col369,0)+"
                ' Each position joins Tb35 again under an alias made from its 1388 code. For
                ' example, a code of 101 gives Tb35101. Two positions sharing the same 1388 code
                ' would produce the same alias twice.
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += " Left outer join Tb35 as Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & " on "
                ' Each join ties its own Tb35 copy to the decree through the plain Col364 and
                ' Col371. The code test then follows in parentheses, so the decree test applies to
                ' every code alternative.
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb34.Col364"
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += " = Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col371"
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += " and "
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ( "
                If i = 2 Or i = 4 Then
                    ' Every column in the code test uses the position's own alias, so the test
                    ' filters only that join's copy of Tb35.
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col367 = "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " or "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ( "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col367 = "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " and "
                    ' Same year split as the server branch, on the plain Col332 text.
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "substring(Tb34.Col332,1,4) <1388"
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ) "
                ElseIf i = 3 Or i = 12 Then
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ( "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col367 = "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " and "
                    ' Positions 3 and 12 get the same mirror rule as in the server branch, here
                    ' tested on the joined copy and on the plain Col332.
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "substring(Tb34.Col332,1,4) >=1388"
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ) "

                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " or "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col367 = "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)

                Else
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col367 = "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += " or "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col367 = "
                    _StrSum_Fi_Other_Not_Calc_For_Bedehi &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)
                End If
                _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ) "
                ' Fi, Score and Code for each position come from that position's own join, so the
                ' column names match the server branch.
                ObjectClsDataBase._StrSql += ",Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col369 as Fi" & i
                ' The columns come in the order Fi, Score, Code here, while the server branch adds
                ' Fi, Code, Score. A decree with two items that match the same position's
                ' condition appears once per match, repeating every other column.
                ObjectClsDataBase._StrSql += ",Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col973 as Score" & i
                ObjectClsDataBase._StrSql += ",Tb35" & ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388) & ".Col367 as Code" & i
                ' _StrOther uses the unaliased Tb35.Col367 here. It is used only inside the
                ' grouped subquery, whose FROM is plain Tb35.
                _StrOther += "Tb35.Col367 <> "
                _StrOther &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1388)
                _StrOther += " and "
                _StrOther += "Tb35.Col367 <> "
                _StrOther &= ClsGlobal._GetCodePardakht_For_Position_Contain_bedehi(i, 1370)
                _StrOther += " and "
            Next
            ' Same trailing " and " trim as the server branch. It needs at least one position.
            _StrOther = _StrOther.Remove(_StrOther.Length - " and ".Length, " and ".Length)
            ' Drops the final "+" of the sum expression.
            _Str = _Str.Remove(_Str.Length - 1, 1)
            ' Items outside every position are summed per decree and joined in as TbOther. Decrees
            ' without such items get NULL sums.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " Left outer join "

            ' The outer query adds up the per-code sums of each decree. If a decree holds other
            ' codes 501 and 502, with amounts 10 and 5 under 501 and 7 under 502, the inner rows
            ' are 15 and 7 and the outer row gives 22.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += "(Select Sum(coalesce(Sum_Fi_Other_Not_Calc_For_Bedehi,0)) as Sum_Fi_Other_Not_Calc_For_Bedehi"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += ",Sum(coalesce(Sum_Score_Other_Not_Calc_For_Bedehi,0)) as Sum_Score_Other_Not_Calc_For_Bedehi"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += ",Col371"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " From "

            ' The inner query groups by Col371 and Col367 so that HAVING can test Col367, because
            ' HAVING may only refer to grouped columns. This yields one sum per decree and pay
            ' code, leaving out every code that any position uses. The outer query then adds these
            ' sums up to one row per decree.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += "(Select Sum(coalesce(Col369,0)) as Sum_Fi_Other_Not_Calc_For_Bedehi"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += ",Sum(coalesce(Col973,0)) as Sum_Score_Other_Not_Calc_For_Bedehi"
            ' Col371 is carried through both levels so that the result can be joined back to
            ' Tb34.Col364.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += ",Col371"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " From Tb35"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " Group by Col371"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += ",Col367"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " having "
            ' HAVING is applied to the grouped rows, so a whole group is dropped when its code
            ' belongs to any position.
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += _StrOther
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ) as Tb "
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " Group by Col371"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " ) as TbOther on "
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += "Tb34.Col364"
            _StrSum_Fi_Other_Not_Calc_For_Bedehi += " = TbOther.Col371"

            ObjectClsDataBase._StrSql += ",Sum_Fi_Other_Not_Calc_For_Bedehi"
            ObjectClsDataBase._StrSql += ",Sum_Score_Other_Not_Calc_For_Bedehi"
            ' Falls back to 0 when no position added a term.
            ObjectClsDataBase._StrSql += "," & IIf(_Str = String.Empty, "0", _Str) & " as " & "Sum_Fi_For_Bedehi"
            ' Col366 is returned as stored, under the same alias the server branch gives its
            ' decrypted value.
            ObjectClsDataBase._StrSql += ",Tb34.Col366 AS Selected_Hokm_For_Bedehi"
            ObjectClsDataBase._StrSql += " from "
            ' The FROM clause built above is appended last: the filtered Tb34, one left join per
            ' position, then TbOther.
            ObjectClsDataBase._StrSql += _StrSum_Fi_Other_Not_Calc_For_Bedehi
        End If
        ' Read against the current database, whatever target other methods were given.
        Return ObjectClsDataBase._ReadData(New ClsTbItemHokm_BedehiKosorAll_View, ClsGlobal._Current_DataBase, "", False)

    End Function

    ''' <summary>
    ''' Inserts one item and returns the result of _InsertData. Only non-zero or non-empty fields
    ''' are written, so a zero amount is left out rather than stored as 0. Column names, value
    ''' expressions and parameters are added in step, so each list stays aligned with the others.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbItemHokm.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long

        ' The statement starts as "Insert Into Tb35 ( ". The column and value lists are appended
        ' only at the end, once both are complete.
        Dim ObjectClsDataBase As New ClsDataBase
        ObjectClsDataBase._StrSql = "Insert Into Tb35 ( "
        ' _Str collects the column names and _StrValue the matching value expressions. The same
        ' comma guard writes to both, so position n of one always matches position n of the other.
        Dim _Str As String = String.Empty
        Dim _StrValue As String = String.Empty
        Dim _Blnkoma As Boolean = False

        With _info
            ' Values are encrypted only when no explicit target is given and the current database
            ' is a server one. Send and local inserts write plain values.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._CodePardakht <> 0 Then
                    _Blnkoma = True
                    _Str += "Col367"
                    ' The value expression comes from ClsGlobal._GetString_EncryptByPassPhrase.
                    ' The parameter added next, @CodePardakht, uses the same word that is passed
                    ' here.
                    _StrValue += ClsGlobal._GetString_EncryptByPassPhrase("CodePardakht", "CodePardakht", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@CodePardakht")
                    ObjectClsDataBase._lstParameterValue.Add(._CodePardakht)
                End If
                If ._FiNew <> 0 Then
                    ' The colon joins two statements on the If line, so both lists get their comma
                    ' together.
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col369"
                    _StrValue += ClsGlobal._GetString_EncryptByPassPhrase("FiNew", "FiNew", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@FiNew")
                    ObjectClsDataBase._lstParameterValue.Add(._FiNew)
                End If
                If ._FiOld <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col370"
                    _StrValue += ClsGlobal._GetString_EncryptByPassPhrase("FiOld", "FiOld", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@FiOld")
                    ObjectClsDataBase._lstParameterValue.Add(._FiOld)
                End If

                ' _Update_ScoreNew = _Yes writes the score even when it is 0. Without the flag, a
                ' zero score is not written.
                If ._ScoreNew <> 0 Or ._Update_ScoreNew = ClsGlobal._Updated._Yes Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    ' The scores do not use the helper. Their value expression is written out in
                    ' full, so the '/' replacement sits inside the encryption.
                    _Str += "Col973"
                    ' '/' is replaced with '.' before the value is stored, so a score written with
                    ' '/' as its decimal mark is stored with a point.
                    _StrValue += "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreNew,'/','.')))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreNew")
                    ' The text of the score is tested for "E". A score printed without an exponent
                    ' is passed as it is, and its text form is produced inside the SQL by REPLACE
                    ' and convert.
                    If Not CStr(._ScoreNew).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreNew)
                    Else
                        Dim _StrScoreNew As String = "0."
                        ' A score whose text holds "E" has its digits expanded the same way as in
                        ' the local branch below. For 1.5E-05 the loop adds four zeros after "0.",
                        ' then "15".
                        For i = 1 To CInt(CDbl(._ScoreNew.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreNew += "0"
                        Next
                        ' Removing both '.' and '/' takes out the decimal mark, whichever of the
                        ' two the current culture printed, and leaves only the mantissa digits.
                        _StrScoreNew += ._ScoreNew.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                ' Same rule as ScoreNew: the flag lets a zero ScoreOld be written.
                If ._ScoreOld <> 0 Or ._Update_ScoreOld = ClsGlobal._Updated._Yes Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col974"
                    _StrValue += "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreOld,'/','.')))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreOld")
                    If Not CStr(._ScoreOld).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreOld)
                    Else
                        Dim _StrScoreOld As String = "0."
                        ' Same expansion as for ScoreNew above, applied to ScoreOld.
                        For i = 1 To CInt(CDbl(._ScoreOld.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreOld += "0"
                        Next
                        _StrScoreOld += ._ScoreOld.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                ' The decree id goes into Col371 encrypted through the helper. This is the same
                ' form that _Search and _Delete_All decrypt on this path.
                If ._ID_TbHokm <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col371"
                    _StrValue += ClsGlobal._GetString_EncryptByPassPhrase("Id_TbHokm", "Id_TbHokm", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbHokm)
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col038"
                    _StrValue += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbItemHokm_Transfer", "ID_TbItemHokm_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm_Transfer")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm_Transfer)
                End If

                If ._Sharh_TbItemHokm <> String.Empty Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col972"
                    _StrValue += ClsGlobal._GetString_EncryptByPassPhrase("Sharh_TbItemHokm", "Sharh_TbItemHokm", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@Sharh_TbItemHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._Sharh_TbItemHokm)
                End If

            Else
                ' On this path each value is bound as a parameter with no conversion, except the
                ' scores further down. The column and value lists are built with the same guard as
                ' in the server branch.
                If ._CodePardakht <> 0 Then
                    _Blnkoma = True
                    _Str += "Col367"
                    _StrValue += "@CodePardakht"
                    ObjectClsDataBase._lstParameterName.Add("@CodePardakht")
                    ObjectClsDataBase._lstParameterValue.Add(._CodePardakht)
                End If
                If ._FiNew <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col369"
                    _StrValue += "@FiNew"
                    ObjectClsDataBase._lstParameterName.Add("@FiNew")
                    ObjectClsDataBase._lstParameterValue.Add(._FiNew)
                End If
                If ._FiOld <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col370"
                    _StrValue += "@FiOld"
                    ObjectClsDataBase._lstParameterName.Add("@FiOld")
                    ObjectClsDataBase._lstParameterValue.Add(._FiOld)
                End If

                ' The local and Send path writes a score only when it is non-zero; the update
                ' flags are not checked here.
                If ._ScoreNew <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col973"
                    ' The text is converted to numeric(18,11) on the database side after '/' is
                    ' turned into '.'.
                    _StrValue += " convert(numeric(18,11),REPLACE(@ScoreNew,'/','.'))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreNew")
                    If Not CStr(._ScoreNew).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreNew)
                    Else
                        Dim _StrScoreNew As String = "0."
                        ' Converting a string in E notation straight to numeric(18,11) fails in
                        ' SQL Server. A Double this small prints in that form, so the digits are
                        ' rebuilt as a plain decimal. The exponent sets how many zeros follow the
                        ' point. For 1.5E-05 the split gives "1.5" and "-05", so the loop runs 5 -
                        ' 1 = 4 times and makes "0.0000". Appending the mantissa without its point
                        ' adds "15", and the value sent is "0.000015". A mantissa with no point
                        ' works the same way: 1E-06 becomes "0.000001". The expansion assumes a
                        ' negative exponent.
                        For i = 1 To CInt(CDbl(._ScoreNew.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreNew += "0"
                        Next
                        _StrScoreNew += ._ScoreNew.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                ' ScoreOld follows the ScoreNew rules on this path. It is written only when
                ' non-zero and converted to numeric(18,11) after the '/' replacement.
                If ._ScoreOld <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col974"
                    _StrValue += " convert(numeric(18,11),REPLACE(@ScoreOld,'/','.'))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreOld")
                    If Not CStr(._ScoreOld).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreOld)
                    Else
                        Dim _StrScoreOld As String = "0."
                        ' Same expansion as for ScoreNew. For 2.5E-07 the loop adds 7 - 1 = 6
                        ' zeros after "0.", then "25", giving "0.00000025".
                        For i = 1 To CInt(CDbl(._ScoreOld.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreOld += "0"
                        Next
                        _StrScoreOld += ._ScoreOld.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                If ._ID_TbHokm <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col371"
                    _StrValue += "@Id_TbHokm"
                    ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbHokm)
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col038"
                    _StrValue += "@ID_TbItemHokm_Transfer"
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm_Transfer")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm_Transfer)
                End If

                If ._Sharh_TbItemHokm <> String.Empty Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col972"
                    _StrValue += "@Sharh_TbItemHokm"
                    ObjectClsDataBase._lstParameterName.Add("@Sharh_TbItemHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._Sharh_TbItemHokm)
                End If

                ' Only Send mode writes the caller's _ID_TbItemHokm into Col372. Every other
                ' insert leaves Col372 out of the column list.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send AndAlso ._ID_TbItemHokm <> 0 Then
                    If _Blnkoma = True Then _Str += "," : _StrValue += ","
                    _Blnkoma = True
                    _Str += "Col372"
                    _StrValue += "@ID_TbItemHokm"
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm")
                    ' Writing Col372 here means the inserted row keeps the caller's item id
                    ' instead of leaving that column out.
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm)
                End If
            End If
        End With

        ' With only FiNew and ID_TbHokm set on the plain path, the text becomes "Insert Into Tb35
        ' ( Col369,Col371 ) Values ( @FiNew,@Id_TbHokm)".
        If _Blnkoma = True Then ObjectClsDataBase._StrSql += _Str & " ) Values ( " & _StrValue & ")"
        ' The insert goes to the target and path the caller gave, and the result of _InsertData is
        ' returned unchanged.
        Return ObjectClsDataBase._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Copies items into the decree id _Nserial_Insert. The copied items are those whose Col371 is
    ''' _Nserial_Select, or all of Tb35 when it is -1. Every other column is copied as stored.
    ''' Encrypted values stay readable because all columns use the same passphrase. For example,
    ''' _Insert_All(25, 40) adds a copy of each item of decree 25 with Col371 set to 40. The
    ''' statement always runs against the current database.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long _
                                       , ByVal _Nserial_Insert As Long _
                                       , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                       , Optional ByVal _StrPath As String = "" _
                                       , Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580 _
                                       ) As Long

        Dim ObjectClsDataBase As New ClsDataBase
        ' Both the column list and the select list are built from the same _Insert_Header text.
        ' Every copied column therefore lines up with itself.
        ObjectClsDataBase._StrSql = "Insert Into Tb35 ( "

        ' Col371 is taken out of the header list and appended last, so the final value in the
        ' SELECT, the target decree id, lands in Col371. Replace is case-sensitive and runs before
        ' ToLower. The header must therefore contain ",Col371" spelled exactly so and not as its
        ' first entry, or the column appears twice.
        ObjectClsDataBase._StrSql += _
                               ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col371", "").ToLower & ",Col371 )"

        ' For a header of "Col367,Col369,Col371,Col973" the Replace leaves "Col367,Col369,Col973".
        ' The statement then inserts into col367,col369,col973,Col371, selecting
        ' col367,col369,col973 and then the new decree id.
        ObjectClsDataBase._StrSql += " Select " & ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col371", "").ToLower & ","

        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The new decree id is encrypted inline so that it matches the other encrypted Col371
            ' values.
            ObjectClsDataBase._StrSql += "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            ' Source and target are the same table. The new rows are added to Tb35 beside the rows
            ' they were copied from.
            ObjectClsDataBase._StrSql += "Tb35"
            ' -1 means no source filter, so every row in Tb35 is copied.
            If _Nserial_Select <> -1 Then
                ObjectClsDataBase._StrSql += " where " & _
                               ClsGlobal._GetString_DecryptByPassPhrase("Col371", "Id_TbHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                ' The value bound is the source decree id, which the helper's condition compares
                ' with the decrypted Col371.
                ObjectClsDataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            ' On the plain path the target id is written into the SQL as a number.
            ObjectClsDataBase._StrSql += _Nserial_Insert & " From "
            ObjectClsDataBase._StrSql += "Tb35"
            If _Nserial_Select <> -1 Then
                ' On this path the source id is still a parameter, while the target id was written
                ' into the SQL text.
                ObjectClsDataBase._StrSql += " where Col371=@Id_TbHokm"
                ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                ObjectClsDataBase._lstParameterValue.Add(_Nserial_Select)
            End If

        End If
        Return ObjectClsDataBase._InsertData_Escaler(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Like _Insert_All, but the source is every item of every decree whose Col845 equals
    ''' _Nserial_Select. All of those items go into the single decree _Nserial_Insert.
    ''' </summary>
    Public Function _Insert_All_For_BedehiKosor(ByVal _Nserial_Select As Long _
                                       , ByVal _Nserial_Insert As Long _
                                       , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                       , Optional ByVal _StrPath As String = "" _
                                       , Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580 _
                                       ) As Long

        Dim ObjectClsDataBase As New ClsDataBase
        ObjectClsDataBase._StrSql = "Insert Into Tb35 ( "

        ' The header is built exactly as in _Insert_All, so the same rule about where ",Col371"
        ' appears in it holds here too.
        ObjectClsDataBase._StrSql += _
        ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col371", "").ToLower & ",Col371 )"

        ' Same header rule as in _Insert_All: Col371 is moved to the end so the target id fills
        ' it.
        ObjectClsDataBase._StrSql += " Select " & ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col371", "").ToLower & ","

        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The target decree id is encrypted inline, as in _Insert_All.
            ObjectClsDataBase._StrSql += "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            ObjectClsDataBase._StrSql += "Tb35"
            If _Nserial_Select <> -1 Then
                ' Tb34.Col364 is stored plain, so it is compared with the decrypted Col371.
                ObjectClsDataBase._StrSql += " where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col371)) in ( "
                ObjectClsDataBase._StrSql += " Select Col364 From Tb34"
                ' The Col845 filter uses the helper with the word ID_TbHBedehiKosor, and the
                ' parameter @ID_TbHBedehiKosor added next carries the same word.
                ObjectClsDataBase._StrSql += " where " & _
                ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ObjectClsDataBase._StrSql += " ) "
                ObjectClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                ' With two decrees under the same Col845 value, holding 3 and 4 items, one call
                ' adds 7 new rows, all with Col371 set to _Nserial_Insert.
                ObjectClsDataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            ObjectClsDataBase._StrSql += _Nserial_Insert & " From "
            ObjectClsDataBase._StrSql += "Tb35"
            If _Nserial_Select <> -1 Then
                ' On this path Col371 and Col364 are compared as stored.
                ObjectClsDataBase._StrSql += " where Col371 in ( "
                ObjectClsDataBase._StrSql += " Select Col364 From Tb34"
                ObjectClsDataBase._StrSql += " where Col845=@ID_TbHBedehiKosor"
                ObjectClsDataBase._StrSql += " ) "
                ObjectClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                ObjectClsDataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        Return ObjectClsDataBase._InsertData_Escaler(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Copies the Tb35 rows whose Col371 equals _info._ID_TbItemHokm into new rows. Columns named
    ''' by the _Copy list of ClsTbItemHokm are copied from themselves. Col371 and Col038 are set
    ''' from _info._ID_TbHokm and _info._ID_TbItemHokm_Transfer when those are non-zero, and the
    ''' result of _InsertData is returned.
    ''' </summary>
    Public Function _Copy(ByVal _info As ClsTbItemHokm.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long

        Dim ObjectClsDataBase As New ClsDataBase
        ' StrHeader starts as the _Copy column list. The two overrides are appended to it with a
        ' leading comma whenever the list is not empty.
        Dim StrHeader As String = ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        ' Header and value start as the same column list, so each listed column is copied from
        ' itself. The overrides are then appended to both.
        Dim StrValue As String = ClsTbItemHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _StrWhere As String = String.Empty

        With _info
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._ID_TbHokm <> 0 Then
                    If StrHeader <> String.Empty Then StrHeader += "," : StrValue += ","
                    StrHeader += "Col371"
                    ' The new decree id is encrypted through the helper and bound as @Id_TbHokm.
                    ' The copied rows then hold Col371 in the same encrypted form as other rows.
                    StrValue += ClsGlobal._GetString_EncryptByPassPhrase("Id_TbHokm", "Id_TbHokm", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbHokm)
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If StrHeader <> String.Empty Then StrHeader += "," : StrValue += ","
                    StrHeader += "Col038"
                    StrValue += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbItemHokm_Transfer", "ID_TbItemHokm_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm_Transfer")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm_Transfer)
                End If

                ' The source filter compares the decrypted Col371 with @ID_TbItemHokm. That
                ' parameter is bound after the branch from _info._ID_TbItemHokm.
                _StrWhere = " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col371", "ID_TbItemHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                If ._ID_TbHokm <> 0 Then
                    If StrHeader <> String.Empty Then StrHeader += "," : StrValue += ","
                    StrHeader += "Col371"
                    ' On the plain path the new ids are written into the SQL as numbers instead of
                    ' parameters.
                    StrValue &= ._ID_TbHokm
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If StrHeader <> String.Empty Then StrHeader += "," : StrValue += ","
                    StrHeader += "Col038"
                    ' With _ID_TbHokm 40 and _ID_TbItemHokm_Transfer 7, the plain value list
                    ' becomes the _Copy list followed by ",40,7".
                    StrValue &= ._ID_TbItemHokm_Transfer
                End If

                ' Only the source id is a parameter on this path.
                _StrWhere = " where Col371=@ID_TbItemHokm"
            End If
        End With

        ' This is an INSERT fed by a SELECT from the same table, so one new row is written for
        ' each source row.
        ObjectClsDataBase._StrSql = "Insert Into Tb35 ( " & StrHeader & ")"
        ObjectClsDataBase._StrSql += "Select " & StrValue & " From Tb35"
        ObjectClsDataBase._StrSql += _StrWhere
        ' Added after the branch because both WHERE clauses use @ID_TbItemHokm.
        ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm")
        ObjectClsDataBase._lstParameterValue.Add(_info._ID_TbItemHokm)
        ' The insert goes to the caller's target and path. The encryption choice above also
        ' depends on that target being None.
        Return ObjectClsDataBase._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Updates the item whose Col372 equals _info._ID_TbItemHokm. Returns False without touching
    ''' the database when no field is set.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbItemHokm.InfoTable) As Boolean

        Dim ObjectClsDataBase As New ClsDataBase

        ' The SET assignments are appended straight to _StrSql, separated by commas, rather than
        ' collected in a separate string.
        ObjectClsDataBase._StrSql = "Update Tb35" & " Set "
        Dim _Blnkoma As Boolean = False

        With _info

            ' Unlike _Insert and _Copy, the update takes no target, so only the current database
            ' decides whether values are encrypted.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                If ._CodePardakht <> 0 Then
                    _Blnkoma = True
                    ' The helper builds the Col367 assignment with the word CodePardakht, matching
                    ' the @CodePardakht parameter added next.
                    ObjectClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col367", "CodePardakht", ClsGlobal._TypeItem._Update_Value)
                    ObjectClsDataBase._lstParameterName.Add("@CodePardakht")
                    ObjectClsDataBase._lstParameterValue.Add(._CodePardakht)
                End If

                If ._FiNew <> 0 Then
                    ' The comma guard works like the " and " guard in _Search: a comma goes only
                    ' between assignments.
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col369", "FiNew", ClsGlobal._TypeItem._Update_Value)
                    ObjectClsDataBase._lstParameterName.Add("@FiNew")
                    ObjectClsDataBase._lstParameterValue.Add(._FiNew)
                End If

                If ._FiOld <> 0 Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col370", "FiOld", ClsGlobal._TypeItem._Update_Value)
                    ObjectClsDataBase._lstParameterName.Add("@FiOld")
                    ObjectClsDataBase._lstParameterValue.Add(._FiOld)
                End If

                ' Any _Update_ScoreNew value other than _No forces the write, so a zero score can
                ' overwrite a stored one. _Insert tests for _Yes instead.
                If ._ScoreNew <> 0 Or ._Update_ScoreNew <> ClsGlobal._Updated._No Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ' Col973 receives the encrypted text of @ScoreNew after every '/' in it is
                    ' turned into '.'.
                    ObjectClsDataBase._StrSql += "Col973=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreNew,'/','.')))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreNew")
                    If Not CStr(._ScoreNew).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreNew)
                    Else
                        Dim _StrScoreNew As String = "0."
                        ' E-notation scores are expanded to plain digits as in _Insert. For
                        ' 1.5E-05 the loop adds four zeros and then "15".
                        For i = 1 To CInt(CDbl(._ScoreNew.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreNew += "0"
                        Next
                        _StrScoreNew += ._ScoreNew.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                If ._ScoreOld <> 0 Or ._Update_ScoreOld <> ClsGlobal._Updated._No Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += "Col974=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreOld,'/','.')))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreOld")
                    If Not CStr(._ScoreOld).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreOld)
                    Else
                        Dim _StrScoreOld As String = "0."
                        ' Same expansion as for ScoreNew above, applied to ScoreOld.
                        For i = 1 To CInt(CDbl(._ScoreOld.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreOld += "0"
                        Next
                        _StrScoreOld += ._ScoreOld.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                If ._ID_TbHokm <> 0 Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ' A non-zero _ID_TbHokm moves the item to another decree. Zero leaves its
                    ' Col371 untouched.
                    ObjectClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col371", "Id_TbHokm", ClsGlobal._TypeItem._Update_Value)
                    ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbHokm)
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col038", "ID_TbItemHokm_Transfer", ClsGlobal._TypeItem._Update_Value)
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm_Transfer")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm_Transfer)
                End If

                ' An empty description is written only when _Update_Sharh_TbItemHokm is _Yes,
                ' which lets a description be cleared.
                If ._Sharh_TbItemHokm <> String.Empty Or ._Update_Sharh_TbItemHokm = ClsGlobal._Updated._Yes Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col972", "Sharh_TbItemHokm", ClsGlobal._TypeItem._Update_Value)
                    ObjectClsDataBase._lstParameterName.Add("@Sharh_TbItemHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._Sharh_TbItemHokm)
                End If
            Else
                If ._CodePardakht <> 0 Then
                    _Blnkoma = True
                    ' On the plain path each assignment binds its value as a parameter with no
                    ' conversion, except the scores.
                    ObjectClsDataBase._StrSql += "Col367=@CodePardakht"
                    ObjectClsDataBase._lstParameterName.Add("@CodePardakht")
                    ObjectClsDataBase._lstParameterValue.Add(._CodePardakht)
                End If

                If ._FiNew <> 0 Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += "Col369=@FiNew"
                    ObjectClsDataBase._lstParameterName.Add("@FiNew")
                    ObjectClsDataBase._lstParameterValue.Add(._FiNew)
                End If

                If ._FiOld <> 0 Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += "Col370=@FiOld"
                    ObjectClsDataBase._lstParameterName.Add("@FiOld")
                    ObjectClsDataBase._lstParameterValue.Add(._FiOld)
                End If

                ' As on the server path, any flag value other than _No forces the score to be
                ' written.
                If ._ScoreNew <> 0 Or ._Update_ScoreNew <> ClsGlobal._Updated._No Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ' On the plain path the score text is converted to numeric(18,11) inside the
                    ' SQL.
                    ObjectClsDataBase._StrSql += "Col973=CONVERT(numeric(18,11),REPLACE(@ScoreNew,'/','.'))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreNew")
                    If Not CStr(._ScoreNew).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreNew)
                    Else
                        Dim _StrScoreNew As String = "0."
                        ' Same E-notation expansion as in _Insert. 3E-06 becomes "0." plus five
                        ' zeros plus "3", which is "0.000003".
                        For i = 1 To CInt(CDbl(._ScoreNew.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreNew += "0"
                        Next
                        _StrScoreNew += ._ScoreNew.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreNew)
                    End If
                End If

                If ._ScoreOld <> 0 Or ._Update_ScoreOld <> ClsGlobal._Updated._No Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += "Col974=CONVERT(numeric(18,11),REPLACE(@ScoreOld,'/','.'))"
                    ObjectClsDataBase._lstParameterName.Add("@ScoreOld")
                    If Not CStr(._ScoreOld).Contains("E") Then
                        ObjectClsDataBase._lstParameterValue.Add(._ScoreOld)
                    Else
                        Dim _StrScoreOld As String = "0."
                        ' Same E-notation expansion as for ScoreNew above.
                        For i = 1 To CInt(CDbl(._ScoreOld.ToString.Split("E")(1)) * -1 - 1)
                            _StrScoreOld += "0"
                        Next
                        _StrScoreOld += ._ScoreOld.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        ObjectClsDataBase._lstParameterValue.Add(_StrScoreOld)
                    End If
                End If

                If ._ID_TbHokm <> 0 Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += "Col371=@Id_TbHokm"
                    ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbHokm)
                End If

                If ._ID_TbItemHokm_Transfer <> 0 Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ObjectClsDataBase._StrSql += "Col038=@ID_TbItemHokm_Transfer"
                    ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm_Transfer")
                    ObjectClsDataBase._lstParameterValue.Add(._ID_TbItemHokm_Transfer)
                End If

                If ._Sharh_TbItemHokm <> String.Empty Or ._Update_Sharh_TbItemHokm = ClsGlobal._Updated._Yes Then
                    If _Blnkoma = True Then ObjectClsDataBase._StrSql += ","
                    _Blnkoma = True
                    ' The description is bound as a parameter even when it is empty, so with the
                    ' flag set an empty string is written.
                    ObjectClsDataBase._StrSql += "Col972=@Sharh_TbItemHokm"
                    ObjectClsDataBase._lstParameterName.Add("@Sharh_TbItemHokm")
                    ObjectClsDataBase._lstParameterValue.Add(._Sharh_TbItemHokm)
                End If
            End If
        End With

        ' The WHERE clause and its parameter are added only when a SET clause exists. Otherwise
        ' "Update Tb35 Set" would be left with nothing after it.
        If _Blnkoma = True Then
            ObjectClsDataBase._StrSql += " Where Col372=@ID_TbItemHokm"
            ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm")
            ObjectClsDataBase._lstParameterValue.Add(_info._ID_TbItemHokm)
            ' The update runs on the current database with no path, and its result is returned as
            ' the method's Boolean.
            Return ObjectClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End If

        ' This is reached only when no field was set and no flag forced a write, so nothing was
        ' sent to the database.
        Return False

    End Function
    ''' <summary>
    ''' Deletes one item by Col372, which is compared directly.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean

        Dim ObjectClsDataBase As New ClsDataBase

        ' The statement is appended to an empty _StrSql, so it starts with a space, and the single
        ' condition follows.
        ObjectClsDataBase._StrSql += " Delete From Tb35"

        ObjectClsDataBase._StrSql += " Where Col372=@ID_TbItemHokm"
        ObjectClsDataBase._lstParameterName.Add("@ID_TbItemHokm")
        ' nserial is the item id and is bound as @ID_TbItemHokm. Col372 is compared as stored on
        ' every database.
        ObjectClsDataBase._lstParameterValue.Add(nserial)
        Return ObjectClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes every item of decree nserial. Col371 is compared after decryption on a server
    ''' database.
    ''' </summary>
    Public Function _Delete_All(ByVal nserial As Long) As Boolean

        Dim ObjectClsDataBase As New ClsDataBase

        ObjectClsDataBase._StrSql += " Delete From Tb35"

        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The helper builds the decrypted Col371 test with the word Id_TbHokm, which matches
            ' the @Id_TbHokm parameter added after the branch.
            ObjectClsDataBase._StrSql += " Where " + ClsGlobal._GetString_DecryptByPassPhrase("Col371", "Id_TbHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        Else
            ObjectClsDataBase._StrSql += " Where Col371=@Id_TbHokm"
        End If
        ' The parameter is added after the branch because both forms of the WHERE clause use
        ' @Id_TbHokm.
        ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
        ObjectClsDataBase._lstParameterValue.Add(nserial)
        Return ObjectClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes the items of every decree whose Col845 equals nserial.
    ''' </summary>
    Public Function _Delete_All_TbHBedehiKosor(ByVal nserial As Long) As Boolean

        Dim ObjectClsDataBase As New ClsDataBase

        ObjectClsDataBase._StrSql += " Delete From Tb35"

        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' nserial is written into the SQL as a number. Col845 is compared after decryption,
            ' and Col364 is matched against the decrypted Col371.
            ObjectClsDataBase._StrSql += " Where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col371)) in ("
            ' The subquery returns the plain Col364 of every matching decree. Each item whose
            ' decrypted Col371 is among those ids is deleted.
            ObjectClsDataBase._StrSql += " Select Col364 From Tb34"
            ObjectClsDataBase._StrSql += " Where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col845)) = "
            ' With nserial 12 the SQL ends in "= 12)". It deletes the items of every decree whose
            ' Col845 decrypts to 12.
            ObjectClsDataBase._StrSql += nserial & ")"
        Else
            ' On the plain path Col371, Col364 and Col845 are all compared as stored.
            ObjectClsDataBase._StrSql += " Where Col371 in ("
            ObjectClsDataBase._StrSql += " Select Col364 From Tb34"
            ObjectClsDataBase._StrSql += " Where Col845= "
            ObjectClsDataBase._StrSql += nserial & ")"
        End If
        ObjectClsDataBase._lstParameterName.Add("@Id_TbHokm")
        ObjectClsDataBase._lstParameterValue.Add(nserial)
        Return ObjectClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function


End Class
