' Builds and runs SELECT, INSERT, UPDATE and DELETE statements for table Tb104 from the fields of
' a ClsTbXProvData.InfoTable. Each call creates its own ClsDataBase and gives it the SQL text plus
' parameter name and value lists. Search, insert and update choose between two SQL shapes. When no
' database type is passed and the global _Current_DataBase is Network or Local_SqlExperss, the
' column fragments come from the _GetString_EncryptByPassPhrase and _GetString_DecryptByPassPhrase
' helpers; otherwise plain Col=@Param text is used. Unset fields are marked by sentinels and are
' left out, and every error is caught, shown in a message box, and turned into an empty result, -1
' or False.
Imports misarel.ClsGlobal

''' <summary>
''' Holds no fields. Every method creates its own ClsDataBase, so calls do not affect one another
''' and can be made in any order.
''' </summary>
Public Class ClsTbXProvAccess

    ''' <summary>
    ''' Returns the Tb104 rows that match every field set in InfoClsTbXProvData, combined with And.
    ''' If no field is set, there is no WHERE clause and every row is read. On any exception it
    ''' returns a new, empty ClsTbXProvData instead of throwing.
    ''' </summary>
    Public Function _Search_ClsTbXProvData(ByVal InfoClsTbXProvData As ClsTbXProvData.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXProvData

        Try

            ' Collects the WHERE predicates. It stays empty when every field holds its sentinel.
            Dim _Condition_Str As String = String.Empty

            ' SQL is appended to this instance's _StrSql with &=, so a fresh instance per call
            ' keeps earlier statements from leaking in.
            Dim _Class_DataBase As New ClsDataBase

            With InfoClsTbXProvData



                ' Uses the helper-built fragments only when the caller left the type at None and
                ' the global current database is Network or Local_SqlExperss. An explicit type, or
                ' any other current database, takes the plain branch below.
                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                    ' The select list comes from ClsTbXProvData.GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase. The plain branch asks for
                    ' _Select_Source_By_Caption instead.
                    _Class_DataBase._StrSql &= " Select " & ClsTbXProvData.GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _Class_DataBase._StrSql &= " From Tb104"


                    ' -1 marks an unset code, so a real code of -1 can never be searched for.
                    If ._Code_TbXProv <> -1 Then

                        ' The " And " is added only after the first predicate. With code 5 and
                        ' prov 3 set, the plain branch gives "Col2080=@Code_TbXProv And
                        ' Col2083=@Prov_TbXProv".
                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        ' The helper builds the predicate for column Col2080 around the
                        ' Code_TbXProv name. The parameter added next must carry that same name
                        ' with an @ prefix.
                        _Condition_Str &= _GetString_DecryptByPassPhrase("Col2080", "Code_TbXProv", _TypeItem._Select_Condition, False, "", False)

                        ' Names and values are always added in pairs, so the two lists stay the
                        ' same length and in the same order.
                        _Class_DataBase._lstParameterName.Add("@Code_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(CType(._Code_TbXProv, String))

                    End If

                    If ._Text_TbXProv <> String.Empty Then

                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        _Condition_Str &= _GetString_DecryptByPassPhrase("Col2081", "Text_TbXProv", _TypeItem._Select_Condition, False, "", False)

                        _Class_DataBase._lstParameterName.Add("@Text_TbXProv")
                        ' Text, index and prov values go through _FixFarsi_Hokm before binding in
                        ' all three methods. Code and ID values do not.
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXProv))

                    End If

                    If ._Index_TbXProv <> String.Empty Then

                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        _Condition_Str &= _GetString_DecryptByPassPhrase("Col2082", "Index_TbXProv", _TypeItem._Select_Condition, False, "", False)

                        _Class_DataBase._lstParameterName.Add("@Index_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXProv))

                    End If

                    ' Prov is a number with -1 as its unset marker. It is converted to String
                    ' before _FixFarsi_Hokm, because every parameter value here is a string.
                    If ._Prov_TbXProv <> -1 Then

                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        _Condition_Str &= _GetString_DecryptByPassPhrase("Col2083", "Prov_TbXProv", _TypeItem._Select_Condition, False, "", False)

                        _Class_DataBase._lstParameterName.Add("@Prov_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(CType(._Prov_TbXProv, String)))

                    End If


                Else

                    ' This plain branch writes each predicate as literal Col=@Param text, with the
                    ' same sentinels and parameter names as the helper branch.
                    _Class_DataBase._StrSql &= " Select " & ClsTbXProvData.GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption)
                    _Class_DataBase._StrSql &= " From Tb104"


                    If ._Code_TbXProv <> -1 Then

                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        ' Equality on Col2080. Code 0 is a real filter here, because only -1 means
                        ' unset.
                        _Condition_Str &= "Col2080=@Code_TbXProv"


                        _Class_DataBase._lstParameterName.Add("@Code_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(CType(._Code_TbXProv, String))

                    End If

                    If ._Text_TbXProv <> String.Empty Then

                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        _Condition_Str &= "Col2081=@Text_TbXProv"


                        _Class_DataBase._lstParameterName.Add("@Text_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXProv))

                    End If

                    If ._Index_TbXProv <> String.Empty Then

                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        _Condition_Str &= "Col2082=@Index_TbXProv"


                        _Class_DataBase._lstParameterName.Add("@Index_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXProv))

                    End If

                    If ._Prov_TbXProv <> -1 Then

                        If _Condition_Str <> String.Empty Then
                            _Condition_Str &= " And "
                        End If

                        _Condition_Str &= "Col2083=@Prov_TbXProv"


                        _Class_DataBase._lstParameterName.Add("@Prov_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(CType(._Prov_TbXProv, String)))

                    End If

                End If


                ' The ID filter sits outside both branches, so it is always a plain Col2079
                ' equality. Here 0, not -1, means unset. For example, ID 12 alone gives "WHERE
                ' Col2079=@ID_TbXProv" with value "12".
                If ._ID_TbXProv <> 0 Then

                    If _Condition_Str <> String.Empty Then
                        _Condition_Str &= " And "
                    End If

                    _Condition_Str &= "Col2079=@ID_TbXProv"
                    _Class_DataBase._lstParameterName.Add("@ID_TbXProv")
                    _Class_DataBase._lstParameterValue.Add(CType(._ID_TbXProv, String))

                End If

            End With

            ' WHERE is added only if some predicate was built. An all-sentinel InfoTable reads the
            ' whole table.
            If _Condition_Str <> String.Empty Then
                _Class_DataBase._StrSql &= " WHERE " & _Condition_Str
            End If


            ' The path is forwarded only when the caller named a database type. Type None with
            ' path "x" sends "", and type Local with path "x" sends "x". _ReadData fills the new
            ' ClsTbXProvData it is given, and its result is cast back to that type.
            Return CType(_Class_DataBase._ReadData(New ClsTbXProvData, _Var_TypeDataBase, CType(IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath), String), False), ClsTbXProvData)


        Catch ex As Exception

            ' The exception text is shown in an information box with a Persian caption. Nothing is
            ' rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' Assigning to the function name sets the return value, so the caller gets an empty
            ' ClsTbXProvData rather than Nothing.
            _Search_ClsTbXProvData = New ClsTbXProvData
        End Try

    End Function

    ''' <summary>
    ''' Inserts one Tb104 row that holds only the set fields, and returns _InsertData's Long result.
    ''' It returns -1 when no field is set or an exception occurs, so -1 from _InsertData cannot be
    ''' told apart from those cases. The ID column Col2079 is never written here.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXProvData As ClsTbXProvData.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long

        Try

            ' Becomes True after the first column, so later columns are preceded by a separator.
            Dim _Comma_Separator As Boolean = False
            Dim _Str_Col, _Str_Value As String
            ' The same separator joins both the column list and the value list, so the two lists
            ' stay aligned.
            Dim _Param_Str As String = " , "

            Dim _Class_DataBase As New ClsDataBase

            _Str_Col = String.Empty
            _Str_Value = String.Empty

            With InfoClsTbXProvData

                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2080"
                        ' The column name is written plainly on the line above. Only the value
                        ' fragment comes from the helper, built with _Insert_Value for the
                        ' Code_TbXProv parameter.
                        _Str_Value &= _GetString_EncryptByPassPhrase("Code_TbXProv", "Code_TbXProv", _TypeItem._Insert_Value)

                        _Class_DataBase._lstParameterName.Add("@Code_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(CType(._Code_TbXProv, String))

                    End If

                    If ._Text_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2081"
                        _Str_Value &= _GetString_EncryptByPassPhrase("Text_TbXProv", "Text_TbXProv", _TypeItem._Insert_Value)

                        _Class_DataBase._lstParameterName.Add("@Text_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXProv))

                    End If

                    If ._Index_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2082"
                        _Str_Value &= _GetString_EncryptByPassPhrase("Index_TbXProv", "Index_TbXProv", _TypeItem._Insert_Value)

                        _Class_DataBase._lstParameterName.Add("@Index_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXProv))

                    End If

                    If ._Prov_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2083"
                        _Str_Value &= _GetString_EncryptByPassPhrase("Prov_TbXProv", "Prov_TbXProv", _TypeItem._Insert_Value)

                        _Class_DataBase._lstParameterName.Add("@Prov_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(CType(._Prov_TbXProv, String)))

                    End If


                Else

                    ' The plain branch binds each set field directly as @Name in the values list.
                    If ._Code_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2080"
                        ' This placeholder must match the name added to _lstParameterName just
                        ' below.
                        _Str_Value &= "@Code_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Code_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(CType(._Code_TbXProv, String))

                    End If

                    If ._Text_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2081"
                        _Str_Value &= "@Text_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Text_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXProv))

                    End If

                    If ._Index_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2082"
                        _Str_Value &= "@Index_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Index_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXProv))

                    End If

                    If ._Prov_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Col &= _Param_Str
                            _Str_Value &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Col &= "Col2083"
                        _Str_Value &= "@Prov_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Prov_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(CType(._Prov_TbXProv, String)))

                    End If

                End If

            End With

            ' No column was set, so there is nothing to insert. -1 is returned without touching
            ' the database.
            If _Str_Col.Trim = String.Empty Or _Str_Value.Trim = String.Empty Then
                Return -1
            End If

            Dim StrSql As String = String.Empty

            StrSql &= " Insert into Tb104"
            ' With code 5 and index "A" set on the plain branch, this gives " Insert into Tb104 (
            ' Col2080 , Col2082 ) values ( @Code_TbXProv , @Index_TbXProv )".
            StrSql &= " ( " & _Str_Col & " ) values ( " & _Str_Value & " )"

            _Class_DataBase._StrSql = StrSql
            ' Path forwarding follows the same rule as the search.
            Return _Class_DataBase._InsertData(_Var_TypeDataBase, CType(IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath), String), False)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' Same -1 as the empty-column guard, after the message box.
            Return -1

        End Try

    End Function

    ''' <summary>
    ''' Sets only the columns whose fields are set, on the row whose Col2079 equals _ID_TbXProv. It
    ''' returns False when there is nothing to set or an exception occurs; otherwise it returns
    ''' _ExecuteData's result.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXProvData As ClsTbXProvData.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean

        Try

            Dim _Str_Update As String = String.Empty
            Dim _Comma_Separator As Boolean = False
            Dim _Param_Str As String = " , "

            Dim _Class_DataBase As New ClsDataBase

            ' The statement starts with " Update Tb104 Set ", and each assignment is appended
            ' after it.
            _Str_Update &= " Update Tb104 Set "

            With InfoClsTbXProvData

                If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        ' With _Update_Value, the helper returns the whole assignment for Col2080
                        ' from the Code_TbXProv parameter. Only the " , " separator is added
                        ' around it here.
                        _Str_Update &= _GetString_EncryptByPassPhrase("Col2080", "Code_TbXProv", _TypeItem._Update_Value)

                        _Class_DataBase._lstParameterName.Add("@Code_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(CType(._Code_TbXProv, String))

                    End If

                    If ._Text_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Update &= _GetString_EncryptByPassPhrase("Col2081", "Text_TbXProv", _TypeItem._Update_Value)

                        _Class_DataBase._lstParameterName.Add("@Text_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXProv))

                    End If

                    If ._Index_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Update &= _GetString_EncryptByPassPhrase("Col2082", "Index_TbXProv", _TypeItem._Update_Value)

                        _Class_DataBase._lstParameterName.Add("@Index_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXProv))

                    End If

                    If ._Prov_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Update &= _GetString_EncryptByPassPhrase("Col2083", "Prov_TbXProv", _TypeItem._Update_Value)

                        _Class_DataBase._lstParameterName.Add("@Prov_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(CType(._Prov_TbXProv, String)))

                    End If

                Else

                    ' The plain branch writes Col=@Param assignments with the same sentinels as
                    ' the search and insert methods.
                    If ._Code_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Update &= "Col2080=@Code_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Code_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(CType(._Code_TbXProv, String))

                    End If

                    If ._Text_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Update &= "Col2081=@Text_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Text_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Text_TbXProv))

                    End If

                    If ._Index_TbXProv <> String.Empty Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Update &= "Col2082=@Index_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Index_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(._Index_TbXProv))

                    End If

                    If ._Prov_TbXProv <> -1 Then

                        If _Comma_Separator Then
                            _Str_Update &= _Param_Str
                        End If

                        _Comma_Separator = True
                        _Str_Update &= "Col2083=@Prov_TbXProv"

                        _Class_DataBase._lstParameterName.Add("@Prov_TbXProv")
                        _Class_DataBase._lstParameterValue.Add(_FixFarsi_Hokm(CType(._Prov_TbXProv, String)))

                    End If

                End If


                ' Stops before the WHERE clause when no assignment was added. Otherwise the
                ' statement would end right after "Set ".
                If Not _Comma_Separator Then Return False
                ' The key parameter is named @Col2079 here, while the search uses @ID_TbXProv.
                ' _ID_TbXProv is not checked, so an ID of 0 is still used as the key.
                _Str_Update &= " Where Col2079=@Col2079"
                _Class_DataBase._lstParameterName.Add("@Col2079")
                _Class_DataBase._lstParameterValue.Add(CType(._ID_TbXProv, String))

            End With


            _Class_DataBase._StrSql = _Str_Update
            ' _ExecuteData's Boolean is returned directly. The path is forwarded by the same rule
            ' as the search and insert methods.
            Return _Class_DataBase._ExecuteData(_Var_TypeDataBase, CType(IIf(_Var_TypeDataBase = _TypeDataBase.None, "", _StrPath), String), False)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Deletes the Tb104 rows whose Col2079 equals NSerial, and returns _ExecuteData's result, or
    ''' False on an exception.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean

        Try

            Dim _Class_DataBase As New ClsDataBase
            ' NSerial is written into the statement text with CStr. No parameters are added to the
            ' lists.
            _Class_DataBase._StrSql = " Delete From Tb104 Where Col2079  =  " & CStr(NSerial)

            ' _StrPath is passed as given, even when _Var_TypeDataBase is None, unlike the other
            ' three methods.
            Return _Class_DataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            ' After the message box the failure is reported as False, the same as an unsuccessful
            ' execute.
            Return False

        End Try

    End Function

End Class
