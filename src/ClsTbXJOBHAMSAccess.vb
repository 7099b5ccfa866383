Public Class ClsTbXJOBHAMSAccess

    ''' <summary>
    ''' Returns the Tb113 rows that match every supplied field, joined with AND. An InfoTable with
    ''' code -1, an empty description and ID 0 produces no WHERE clause, so the whole table is read.
    ''' </summary>
    Public Function _Search_ClsTbXJOBHAMSData(ByVal InfoClsTbXJOBHAMSData As ClsTbXJOBHAMSData.InfoTable _
                                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                    , Optional ByVal _StrPath As String = "") As ClsTbXJOBHAMSData

        Try

            Dim _Str_Where As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase
            With InfoClsTbXJOBHAMSData
                ' The pass-phrase branch runs only when the caller leaves the type at None and the
                ' global database is Network or Local_SqlExperss. Passing any explicit type always
                ' selects the plain branch.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    _ClsDataBase._StrSql &= " Select " & ClsTbXJOBHAMSData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql &= " From Tb113"
                    ' Only -1 means "no filter" for the code; any other value, including 0, adds a
                    ' condition.
                    If ._Job_Code_TbXJOBHAMS <> -1 Then
                        ' The separator goes in only after an earlier condition, so the first
                        ' condition has no leading And.
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2048", "Job_Code_TbXJOBHAMS", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Job_Code_TbXJOBHAMS")
                        ' Names and values are added in step, so position i in one list pairs with
                        ' position i in the other. This pairing must be kept if conditions are
                        ' reordered.
                        _ClsDataBase._lstParameterValue.Add(._Job_Code_TbXJOBHAMS)
                    End If
                    If ._Job_Desc_TbXJOBHAMS <> String.Empty Then
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        ' The helper gets the column and parameter names plus _Select_Condition
                        ' and returns the text of the condition. The column name is not compared
                        ' directly.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2049", "Job_Desc_TbXJOBHAMS", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Job_Desc_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Job_Desc_TbXJOBHAMS))
                    End If
                Else
                    ' The select list comes from GetSqlCommand with the caption option, and the
                    ' conditions below compare the raw columns.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXJOBHAMSData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql &= " From Tb113"
                    If ._Job_Code_TbXJOBHAMS <> -1 Then
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        _Str_Where &= "Col2048=@Job_Code_TbXJOBHAMS"
                        _ClsDataBase._lstParameterName.Add("@Job_Code_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(._Job_Code_TbXJOBHAMS)
                    End If
                    If ._Job_Desc_TbXJOBHAMS <> String.Empty Then
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        _Str_Where &= "Col2049=@Job_Desc_TbXJOBHAMS"
                        _ClsDataBase._lstParameterName.Add("@Job_Desc_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Job_Desc_TbXJOBHAMS))
                    End If
                End If
                ' The ID filter sits outside both branches, so it is always a plain Col2047
                ' comparison and is placed after the code and description conditions. Example:
                ' code 5 and ID 12 give "<code condition> And Col2047=@ID_TbXJOBHAMS".
                If ._ID_TbXJOBHAMS <> 0 Then
                    If _Str_Where <> String.Empty Then _Str_Where &= " And "
                    _Str_Where &= "Col2047=@ID_TbXJOBHAMS"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXJOBHAMS")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXJOBHAMS)
                End If

            End With
            ' WHERE is added only when at least one condition was built.
            If _Str_Where <> String.Empty Then
                _ClsDataBase._StrSql &= " WHERE " & _Str_Where
            End If

            ' _ReadData receives a newly constructed ClsTbXJOBHAMSData to fill. The path becomes
            ' an empty string whenever the type is None, so a path only takes effect together with
            ' an explicit database type.
            Return _ClsDataBase._ReadData(New ClsTbXJOBHAMSData _
                                    , _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))


        Catch ex As Exception

            ' The exception is not rethrown; the caller gets a newly constructed data object
            ' instead.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXJOBHAMSData

        End Try

    End Function

    ''' <summary>
    ''' Inserts one Tb113 row holding only the set fields and returns _InsertData's result. It
    ''' returns -1 when nothing is set or an exception occurs. The ID field is never part of the
    ''' column list.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXJOBHAMSData As ClsTbXJOBHAMSData.InfoTable _
                                , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                , Optional ByVal _StrPath As String = "") As Long
        Try

            ' B_Set records whether a column has already been added, so that separators fall only
            ' between entries in both lists.
            Dim B_Set As Boolean = False
            Dim _Str_Comma As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            Dim _Fields As String = String.Empty
            Dim _Values As String = String.Empty

            With InfoClsTbXJOBHAMSData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Job_Code_TbXJOBHAMS <> -1 Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2048"
                        ' In this branch the column list still names Col2048, while the value slot
                        ' is built by the encrypt helper from the parameter name.
                        _Values &= ClsGlobal._GetString_EncryptByPassPhrase("Job_Code_TbXJOBHAMS", "Job_Code_TbXJOBHAMS", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Job_Code_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(._Job_Code_TbXJOBHAMS)
                    End If
                    If ._Job_Desc_TbXJOBHAMS <> String.Empty Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2049"
                        _Values &= ClsGlobal._GetString_EncryptByPassPhrase("Job_Desc_TbXJOBHAMS", "Job_Desc_TbXJOBHAMS", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Job_Desc_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(ClsGlobal._FixFarsi_Hokm(._Job_Desc_TbXJOBHAMS)))
                    End If
                Else
                    If ._Job_Code_TbXJOBHAMS <> -1 Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2048"
                        ' The plain branch puts the bare parameter placeholder in the value slot.
                        _Values &= "@Job_Code_TbXJOBHAMS"
                        _ClsDataBase._lstParameterName.Add("@Job_Code_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(._Job_Code_TbXJOBHAMS)
                    End If
                    If ._Job_Desc_TbXJOBHAMS <> String.Empty Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2049"
                        _Values &= "@Job_Desc_TbXJOBHAMS"
                        _ClsDataBase._lstParameterName.Add("@Job_Desc_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(ClsGlobal._FixFarsi_Hokm(._Job_Desc_TbXJOBHAMS)))
                    End If
                End If
            End With
            ' With code -1 and an empty description, both lists stay empty and the method returns
            ' -1 without running any SQL. Example: code 7 with no description gives " Insert into
            ' Tb113 ( Col2048 ) values ( @Job_Code_TbXJOBHAMS )".
            If _Fields.Trim = String.Empty Or _Values.Trim = String.Empty Then Return -1

            Dim _Str_Sql As String = String.Empty
            _Str_Sql &= " Insert into Tb113"
            _Str_Sql &= " ( " & _Fields & " ) values ( " & _Values & " )"

            _ClsDataBase._StrSql = _Str_Sql
            ' Assigning to the function name sets the return value. The path is again forwarded
            ' only with an explicit type.
            _Insert = _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' This -1 is the same value returned when there is nothing to insert.
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Sets the supplied columns on the Tb113 row whose Col2047 equals the InfoTable ID, and
    ''' returns _ExecuteData's result. It returns False on error or when nothing is set.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXJOBHAMSData As ClsTbXJOBHAMSData.InfoTable _
                                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                    , Optional ByVal _StrPath As String = "") As Boolean
        Try

            Dim _Str_Sql As String = String.Empty
            Dim B_Set As Boolean = False
            Dim _Str_Comma As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            ' SET fragments are appended straight onto the statement, separated by " , ".
            _Str_Sql &= " Update Tb113 Set "

            With InfoClsTbXJOBHAMSData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Job_Code_TbXJOBHAMS <> -1 Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        ' With _Update_Value, the helper produces the assignment fragment for
                        ' Col2048 in this branch.
                        _Str_Sql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2048", "Job_Code_TbXJOBHAMS", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Job_Code_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(._Job_Code_TbXJOBHAMS)
                    End If
                    If ._Job_Desc_TbXJOBHAMS <> String.Empty Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        _Str_Sql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2049", "Job_Desc_TbXJOBHAMS", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Job_Desc_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Job_Desc_TbXJOBHAMS))
                    End If
                Else
                    If ._Job_Code_TbXJOBHAMS <> -1 Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        _Str_Sql &= "Col2048=@Job_Code_TbXJOBHAMS"
                        _ClsDataBase._lstParameterName.Add("@Job_Code_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(._Job_Code_TbXJOBHAMS)
                    End If
                    If ._Job_Desc_TbXJOBHAMS <> String.Empty Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        _Str_Sql &= "Col2049=@Job_Desc_TbXJOBHAMS"
                        _ClsDataBase._lstParameterName.Add("@Job_Desc_TbXJOBHAMS")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Job_Desc_TbXJOBHAMS))
                    End If
                End If
                ' The WHERE clause and its parameter are added in both branches after the SET
                ' entries, so @Col2047 is always the last parameter. An ID of 0 is not special
                ' here: it targets rows whose Col2047 is 0.
                _Str_Sql &= " Where Col2047=@Col2047"
                _ClsDataBase._lstParameterName.Add("@Col2047")
                _ClsDataBase._lstParameterValue.Add(._ID_TbXJOBHAMS)
            End With
            ' With no column set the SET list would be empty.
            If Not B_Set Then Return False

            _ClsDataBase._StrSql = _Str_Sql
            ' The same path rule as in search and insert applies here.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Removes the Tb113 rows whose Col2047 equals NSerial and returns _ExecuteData's result, or
    ''' False on error. _StrPath is forwarded as given rather than cleared when the type is None.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long _
                                        , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                        , Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            ' The number is written into the SQL text and no parameters are added. Example:
            ' NSerial 42 gives " Delete From Tb113 Where Col2047  =  42".
            _ClsDataBase._StrSql = " Delete From Tb113 Where Col2047  =  " & NSerial
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
