Public Class ClsTbXSortAccess
#Region "Search"
    Public Function _Search_ClsTbXSortData(ByVal InfoClsTbXSortData As ClsTbXSortData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXSortData
        Try
            Dim _Str_Condition As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase

            With InfoClsTbXSortData
                ' Explicit database types always take the plain branch; only the default type can
                ' use the pass-phrase helpers, depending on the global current database.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    _ClsDataBase._StrSql += " Select " & ClsTbXSortData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql += " From Tb109"
                    ' -1 means no code filter; 0 and every other value are filtered on.
                    If ._Code_TbXSort <> -1 Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        ' The helper builds the Col2101 condition for parameter Code_TbXSort, so
                        ' the name added next must match it.
                        _Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2101", "Code_TbXSort", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSort)
                    End If
                    If ._Text_TbXSort <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2102", "Text_TbXSort", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXSort")
                        ' Text is converted by _FixFarsi_Hokm before binding, the same way insert
                        ' and update store it.
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSort))
                    End If
                Else
                    _ClsDataBase._StrSql += " Select " & ClsTbXSortData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql += " From Tb109"
                    If ._Code_TbXSort <> -1 Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += "Col2101=@Code_TbXSort"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSort)
                    End If
                    If ._Text_TbXSort <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += "Col2102=@Text_TbXSort"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSort))
                    End If
                End If
                ' 0 means no ID filter; the ID comparison is plain text in both branches.
                If ._ID_TbXSort <> 0 Then
                    If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                    _Str_Condition += "Col2100=@ID_TbXSort"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXSort")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXSort)
                End If
            End With

            ' WHERE is appended only when a condition exists.
            If _Str_Condition <> String.Empty Then _ClsDataBase._StrSql += " WHERE " & _Str_Condition

            ' With the default database type an empty path is sent; the given _StrPath is used
            ' only with an explicit type.
            Return CType(_ClsDataBase._ReadData(New ClsTbXSortData, _Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False), ClsTbXSortData)
        Catch ex As Exception
            ' Errors yield an empty ClsTbXSortData, which from the return value alone looks the
            ' same as a search with no rows.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXSortData
        End Try
    End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' Inserts a Tb109 row from the set fields and returns the value from _InsertData, or -1 when
    ''' nothing is set or on error. Example, pass-phrase branch with Code=1 and empty text: Fields
    ''' is 'Col2101' and Values is the helper's expression for Code_TbXSort, bound to 1. The ID
    ''' column is not written here.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXSortData As ClsTbXSortData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            Dim ThereAreFields As Boolean = False
            Dim cm As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            Dim Fields As String = String.Empty
            Dim Values As String = String.Empty


            With InfoClsTbXSortData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXSort <> -1 Then
                        ' Both statements after Then belong to the single-line If, keeping Fields
                        ' and Values separated in step.
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2101"
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXSort", "Code_TbXSort", ClsGlobal._TypeItem._Insert_Value)

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSort)
                    End If
                    If ._Text_TbXSort <> String.Empty Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2102"
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXSort", "Text_TbXSort", ClsGlobal._TypeItem._Insert_Value)

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSort))
                    End If
                Else
                    If ._Code_TbXSort <> -1 Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2101"
                        ' Plain branch: the value slot is the parameter name itself, matching the
                        ' name added below.
                        Values += "@Code_TbXSort"

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSort)
                    End If
                    If ._Text_TbXSort <> String.Empty Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2102"
                        Values += "@Text_TbXSort"

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSort))
                    End If
                End If
            End With


            ' No set field leaves both lists empty; -1 is returned before any SQL is sent.
            If Fields.Trim = String.Empty Or Values.Trim = String.Empty Then
                Return -1
            End If

            Dim _Str_Sql As String = String.Empty

            _Str_Sql += " Insert into Tb109"
            _Str_Sql += " ( " & Fields & " ) values ( " & Values & " )"

            _ClsDataBase._StrSql = _Str_Sql
            Return _ClsDataBase._InsertData(_Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' -1 on error is the same value as the nothing-to-insert result.
            Return -1
        End Try
    End Function
#End Region

#Region "Update"
    Public Function _Update(ByVal InfoClsTbXSortData As ClsTbXSortData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _Str_Sql As String = String.Empty
            Dim ThereAreFields As Boolean = False
            Dim cm As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            _Str_Sql += " Update Tb109 Set "

            With InfoClsTbXSortData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXSort <> -1 Then
                        ' A separator is added only when an earlier assignment exists.
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase("Col2101", "Code_TbXSort", ClsGlobal._TypeItem._Update_Value)

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSort)
                    End If
                    If ._Text_TbXSort <> String.Empty Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase("Col2102", "Text_TbXSort", ClsGlobal._TypeItem._Update_Value)

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSort))
                    End If
                Else
                    If ._Code_TbXSort <> -1 Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += "Col2101=@Code_TbXSort"

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSort)
                    End If
                    If ._Text_TbXSort <> String.Empty Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += "Col2102=@Text_TbXSort"

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSort")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSort))
                    End If
                End If

                ' The WHERE clause and ID parameter are appended before the empty-SET check below,
                ' which is harmless because that check returns before the text reaches
                ' ClsDataBase.
                _Str_Sql += " Where Col2100=@Col2100"
                _ClsDataBase._lstParameterName.Add("@Col2100")
                _ClsDataBase._lstParameterValue.Add(._ID_TbXSort)
            End With

            ' Prevents sending an update with an empty SET list.
            If ThereAreFields = False Then Return False

            ' Reached only when at least one assignment was added.
            _ClsDataBase._StrSql = _Str_Sql
            ' Same path rule as search and insert.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Deletes Tb109 rows whose Col2100 equals NSerial, with the number written straight into the
    ''' statement and no parameters. _StrPath is forwarded as given, regardless of the database
    ''' type.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            _ClsDataBase._StrSql = " Delete From Tb109 Where Col2100  =  " & NSerial
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            ' Errors are reported as False after the message box.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region

End Class
