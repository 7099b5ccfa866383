Public Class ClsTbXSexAccess
#Region "Search"
    Public Function _Search_ClsTbXSexData(ByVal InfoClsTbXSexData As ClsTbXSexData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXSexData
        Try
            ' Collects the filter text; each block adds ' And ' only when something is already
            ' there, so the first condition never starts with And.
            Dim _Str_Condition As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase

            With InfoClsTbXSexData
                ' The pass-phrase branch is taken only for the default database type while the
                ' global current database is Network or Local_SqlExperss; an explicit
                ' _Var_TypeDataBase always leads to the plain branch. And and Or here are not
                ' short-circuit, so every operand is evaluated.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    _ClsDataBase._StrSql += " Select " & ClsTbXSexData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql += " From Tb108"
                    ' -1 means no code filter; any other value, including 0, is filtered on.
                    If ._Code_TbXSex <> -1 Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        ' The helper builds the condition for column Col2097 with parameter
                        ' Code_TbXSex, so the parameter name added next must match it.
                        _Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2097", "Code_TbXSex", ClsGlobal._TypeItem._Select_Condition)
                        ' Names and values are always added as a pair, which keeps the two lists
                        ' index-aligned for ClsDataBase.
                        _ClsDataBase._lstParameterName.Add("@Code_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSex)
                    End If
                    If ._Text_TbXSex <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2098", "Text_TbXSex", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Text_TbXSex")
                        ' Text is passed through _FixFarsi_Hokm before binding here and in insert
                        ' and update alike, so searched and stored text get the same conversion.
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSex))
                    End If
                    If ._Index_TbXSex <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += ClsGlobal._GetString_DecryptByPassPhrase("Col2099", "Index_TbXSex", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Index_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXSex))
                    End If
                Else
                    ' In the plain branch, the select list uses the caption form and each
                    ' condition compares a column directly with its parameter.
                    _ClsDataBase._StrSql += " Select " & ClsTbXSexData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql += " From Tb108"
                    If ._Code_TbXSex <> -1 Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += "Col2097=@Code_TbXSex"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSex)
                    End If
                    If ._Text_TbXSex <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += "Col2098=@Text_TbXSex"
                        _ClsDataBase._lstParameterName.Add("@Text_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSex))
                    End If
                    If ._Index_TbXSex <> String.Empty Then
                        If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                        _Str_Condition += "Col2099=@Index_TbXSex"
                        _ClsDataBase._lstParameterName.Add("@Index_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXSex))
                    End If
                End If
                ' The ID filter sits outside both branches: 0 means no ID filter, and Col2096 is
                ' compared without a pass-phrase helper in either case.
                If ._ID_TbXSex <> 0 Then
                    If _Str_Condition <> String.Empty Then _Str_Condition += " And "
                    _Str_Condition += "Col2096=@ID_TbXSex"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXSex")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXSex)
                End If
            End With

            ' The WHERE keyword is appended only when at least one condition was built.
            If _Str_Condition <> String.Empty Then _ClsDataBase._StrSql += " WHERE " & _Str_Condition

            ' The path is forwarded only when an explicit database type is given; with the default
            ' type an empty string is passed instead.
            Return CType(_ClsDataBase._ReadData(New ClsTbXSexData, _Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False), ClsTbXSexData)
        Catch ex As Exception
            ' On any exception an empty ClsTbXSexData is returned, so from the return value alone
            ' a failure looks like a search with no rows.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXSexData
        End Try
    End Function
#End Region

#Region "Insert"
    Public Function _Insert(ByVal InfoClsTbXSexData As ClsTbXSexData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            Dim ThereAreFields As Boolean = False
            Dim cm As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            Dim Fields As String = String.Empty
            Dim Values As String = String.Empty


            With InfoClsTbXSexData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXSex <> -1 Then
                        ' The single-line If applies to both statements after Then, so the
                        ' separator goes into Fields and Values together.
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2097"
                        ' In this branch the value slot holds the helper's expression for
                        ' parameter Code_TbXSex rather than the bare parameter, while the column
                        ' list still names Col2097.
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXSex", "Code_TbXSex", ClsGlobal._TypeItem._Insert_Value)

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSex)
                    End If
                    If ._Text_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2098"
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXSex", "Text_TbXSex", ClsGlobal._TypeItem._Insert_Value)

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSex))
                    End If
                    If ._Index_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2099"
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXSex", "Index_TbXSex", ClsGlobal._TypeItem._Insert_Value)

                        _ClsDataBase._lstParameterName.Add("@Index_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXSex))
                    End If
                Else
                    If ._Code_TbXSex <> -1 Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2097"
                        ' In the plain branch the value slot is the parameter name itself,
                        ' matching the name added below.
                        Values += "@Code_TbXSex"

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSex)
                    End If
                    If ._Text_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2098"
                        Values += "@Text_TbXSex"

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSex))
                    End If
                    If ._Index_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then Fields += cm : Values += cm
                        ThereAreFields = True
                        Fields += "Col2099"
                        Values += "@Index_TbXSex"

                        _ClsDataBase._lstParameterName.Add("@Index_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXSex))
                    End If
                End If
            End With


            ' With every field at its sentinel both lists are empty, and -1 is returned before any
            ' SQL is sent.
            If Fields.Trim = String.Empty Or Values.Trim = String.Empty Then
                Return -1
            End If

            Dim _Str_Sql As String = String.Empty

            _Str_Sql += " Insert into Tb108"
            _Str_Sql += " ( " & Fields & " ) values ( " & Values & " )"

            _ClsDataBase._StrSql = _Str_Sql
            ' Same path rule as search: an explicit database type forwards _StrPath, the default
            ' type sends an empty string.
            Return _ClsDataBase._InsertData(_Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' -1 on error is the same value as the nothing-to-insert result.
            Return -1
        End Try
    End Function
#End Region

#Region "Update"
    Public Function _Update(ByVal InfoClsTbXSexData As ClsTbXSexData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _Str_Sql As String = String.Empty
            Dim ThereAreFields As Boolean = False
            Dim cm As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            _Str_Sql += " Update Tb108 Set "

            With InfoClsTbXSexData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXSex <> -1 Then
                        ' ThereAreFields records whether an assignment is already present, so a
                        ' separator is placed only between assignments.
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase("Col2097", "Code_TbXSex", ClsGlobal._TypeItem._Update_Value)

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSex)
                    End If
                    If ._Text_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase("Col2098", "Text_TbXSex", ClsGlobal._TypeItem._Update_Value)

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSex))
                    End If
                    If ._Index_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += ClsGlobal._GetString_EncryptByPassPhrase("Col2099", "Index_TbXSex", ClsGlobal._TypeItem._Update_Value)

                        _ClsDataBase._lstParameterName.Add("@Index_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXSex))
                    End If
                Else
                    If ._Code_TbXSex <> -1 Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += "Col2097=@Code_TbXSex"

                        _ClsDataBase._lstParameterName.Add("@Code_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXSex)
                    End If
                    If ._Text_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += "Col2098=@Text_TbXSex"

                        _ClsDataBase._lstParameterName.Add("@Text_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXSex))
                    End If
                    If ._Index_TbXSex <> String.Empty Then
                        If ThereAreFields = True Then _Str_Sql += cm
                        ThereAreFields = True
                        _Str_Sql += "Col2099=@Index_TbXSex"

                        _ClsDataBase._lstParameterName.Add("@Index_TbXSex")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXSex))
                    End If
                End If

                ' With no assignment the method returns False before the WHERE clause is added and
                ' before any SQL runs, since ' Set ' followed directly by ' Where' is not a valid
                ' statement.
                If Not ThereAreFields Then Return False
                ' Unlike search, the ID has no sentinel here and is always bound, 0 included.
                _Str_Sql += " Where Col2096=@Col2096"
                _ClsDataBase._lstParameterName.Add("@Col2096")
                _ClsDataBase._lstParameterValue.Add(._ID_TbXSex)
            End With

            _ClsDataBase._StrSql = _Str_Sql
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, CStr(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), False)
        Catch ex As Exception
            ' Any exception is shown in a message box and reported as False, the same value as the
            ' nothing-to-update case.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Deletes the Tb108 rows whose Col2096 equals NSerial and returns the result of _ExecuteData.
    ''' No parameters are added: the number goes straight into the statement text. Unlike the other
    ''' methods, _StrPath is passed through as given whatever the database type.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            _ClsDataBase._StrSql = " Delete From Tb108 Where Col2096  =  " & NSerial
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region

End Class
