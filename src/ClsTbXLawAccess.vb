Public Class ClsTbXLawAccess

    Public Function _Search_ClsTbXLawData(ByVal InfoClsTbXLawData As ClsTbXLawData.InfoTable _
                                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                    , Optional ByVal _StrPath As String = "") As ClsTbXLawData

        Try

            Dim _Str_Where As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase
            With InfoClsTbXLawData
                ' An explicit database type always selects the plain branch; the global setting is
                ' consulted only when the type is None.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    _ClsDataBase._StrSql &= " Select " & ClsTbXLawData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql &= " From Tb97"
                    ' Only -1 disables the code filter, so a code of 0 is still searched for.
                    If ._Code_TbXLaw <> -1 Then
                        ' The leading And is added only after an earlier condition.
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2051", "Code_TbXLaw", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXLaw)
                    End If
                    If ._Text_TbXLaw <> String.Empty Then
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        ' The helper receives the column and parameter names and returns the
                        ' condition text for Col2052.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2052", "Text_TbXLaw", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXLaw")
                        ' The text is passed through ClsGlobal._FixFarsi_Hokm before binding, as
                        ' insert and update do with the values they write.
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXLaw))
                    End If
                Else
                    ' The plain branch selects through GetSqlCommand with the caption option and
                    ' compares raw columns.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXLawData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql &= " From Tb97"
                    If ._Code_TbXLaw <> -1 Then
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        _Str_Where &= "Col2051=@Code_TbXLaw"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXLaw)
                    End If
                    If ._Text_TbXLaw <> String.Empty Then
                        If _Str_Where <> String.Empty Then _Str_Where &= " And "
                        _Str_Where &= "Col2052=@Text_TbXLaw"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXLaw))
                    End If
                End If
                ' The ID filter is outside both branches, so it is always a plain Col2050
                ' comparison and always the last condition.
                If ._ID_TbXLaw <> 0 Then
                    If _Str_Where <> String.Empty Then _Str_Where &= " And "
                    _Str_Where &= "Col2050=@ID_TbXLaw"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXLaw")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXLaw)
                End If

            End With
            ' Without any condition the statement ends after the table name.
            If _Str_Where <> String.Empty Then
                _ClsDataBase._StrSql &= " WHERE " & _Str_Where
            End If

            ' The path is sent only when an explicit type is given; otherwise an empty string is
            ' passed.
            Return _ClsDataBase._ReadData(New ClsTbXLawData _
                                    , _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' Errors give back a newly constructed ClsTbXLawData instead of an exception.
            Return New ClsTbXLawData

        End Try

    End Function

    ''' <summary>
    ''' Inserts one Tb97 row with only the set fields and returns _InsertData's result, or -1. The
    ''' ID column is never written.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXLawData As ClsTbXLawData.InfoTable _
                                , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                , Optional ByVal _StrPath As String = "") As Long
        Try

            ' B_Set keeps separators between entries only, and the column and value lists grow in
            ' the same order.
            Dim B_Set As Boolean = False
            Dim _Str_Comma As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            Dim _Fields As String = String.Empty
            Dim _Values As String = String.Empty

            With InfoClsTbXLawData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXLaw <> -1 Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2051"
                        ' The column list names Col2051, while the value slot comes from the
                        ' encrypt helper built on the parameter name.
                        _Values &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXLaw", "Code_TbXLaw", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXLaw)
                    End If
                    If ._Text_TbXLaw <> String.Empty Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2052"
                        _Values &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXLaw", "Text_TbXLaw", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXLaw))
                    End If
                Else
                    If ._Code_TbXLaw <> -1 Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2051"
                        ' Plain branch: the value slot is just the placeholder.
                        _Values &= "@Code_TbXLaw"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXLaw)
                    End If
                    If ._Text_TbXLaw <> String.Empty Then
                        If B_Set Then
                            _Fields &= _Str_Comma
                            _Values &= _Str_Comma
                        End If
                        B_Set = True
                        _Fields &= "Col2052"
                        _Values &= "@Text_TbXLaw"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXLaw))
                    End If
                End If
            End With
            ' With code -1 and empty text, no SQL runs and -1 is returned. Example: code 4 and
            ' text set give "( Col2051 , Col2052 ) values ( @Code_TbXLaw , @Text_TbXLaw )".
            If _Fields.Trim = String.Empty Or _Values.Trim = String.Empty Then Return -1

            Dim _Str_Sql As String = String.Empty
            _Str_Sql &= " Insert into Tb97"
            _Str_Sql &= " ( " & _Fields & " ) values ( " & _Values & " )"

            _ClsDataBase._StrSql = _Str_Sql
            ' The function name carries the return value; the path is forwarded only with an
            ' explicit type.
            _Insert = _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' The error result equals the "nothing to insert" result.
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Updates the supplied columns of the Tb97 row whose Col2050 equals the InfoTable ID and
    ''' returns _ExecuteData's result, or False.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXLawData As ClsTbXLawData.InfoTable _
                                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                    , Optional ByVal _StrPath As String = "") As Boolean
        Try

            Dim _Str_Sql As String = String.Empty
            Dim B_Set As Boolean = False
            Dim _Str_Comma As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            ' SET entries are appended directly after this prefix.
            _Str_Sql &= " Update Tb97 Set "

            With InfoClsTbXLawData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXLaw <> -1 Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        ' Here the helper with _Update_Value yields the assignment fragment for
                        ' Col2051.
                        _Str_Sql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2051", "Code_TbXLaw", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXLaw)
                    End If
                    If ._Text_TbXLaw <> String.Empty Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        _Str_Sql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2052", "Text_TbXLaw", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXLaw))
                    End If
                Else
                    If ._Code_TbXLaw <> -1 Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        _Str_Sql &= "Col2051=@Code_TbXLaw"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXLaw)
                    End If
                    If ._Text_TbXLaw <> String.Empty Then
                        If B_Set Then
                            _Str_Sql &= _Str_Comma
                        End If
                        B_Set = True
                        _Str_Sql &= "Col2052=@Text_TbXLaw"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXLaw")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXLaw))
                    End If
                End If
                ' The WHERE clause and its parameter come after all SET entries in both branches.
                ' An ID of 0 still targets rows with Col2050 equal to 0.
                _Str_Sql &= " Where Col2050=@Col2050"
                _ClsDataBase._lstParameterName.Add("@Col2050")
                _ClsDataBase._lstParameterValue.Add(._ID_TbXLaw)
            End With

            ' If neither field is set, False is returned before anything runs.
            If Not B_Set Then Return False

            _ClsDataBase._StrSql = _Str_Sql
            ' The path is cleared when the type is None, as in the other methods.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the Tb97 rows whose Col2050 equals NSerial. _StrPath is forwarded unchanged whatever
    ''' the type.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long _
                                        , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                        , Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            ' The serial is concatenated into the text with no parameters. Example: NSerial 15
            ' gives " Delete From Tb97 Where Col2050  =  15".
            _ClsDataBase._StrSql = " Delete From Tb97 Where Col2050  =  " & NSerial
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            ' On error the message is shown and False is returned.
            Return False
        End Try
    End Function

End Class
