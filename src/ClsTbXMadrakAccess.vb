Public Class ClsTbXMadrakAccess


#Region "Public Search Property And method"

    ''' <summary>
    ''' Returns the rows of Tb98 that match every set field of the info record, joined with AND. If
    ''' no field is set, the query has no WHERE clause. On any exception it shows a message box and
    ''' returns an empty ClsTbXMadrakData.
    ''' </summary>
    Function _Search_ClsTbXMadrakData(ByVal InfoClsTbXMadrakData As ClsTbXMadrakData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXMadrakData
        Try
            ' Collects the condition fragments. Each block adds " And " only when something is
            ' already present, so the clause never starts or ends with a connector.
            Dim _Where As String = String.Empty
            Dim _DataBase As New ClsDataBase

            With InfoClsTbXMadrakData

                ' Takes the passphrase branch only when the caller gives no explicit type and the
                ' global current database is Network or Local_SqlExperss. Any explicit type, or
                ' any other current database, uses the plain branch below.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    With _DataBase

                        ' The select list itself depends on the branch. This branch asks
                        ' GetSqlCommand for the DecryptByPassPhrase form, and the other branch
                        ' asks for the Caption form.
                        ._StrSql &= " Select " & ClsTbXMadrakData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                        ._StrSql &= " From Tb98"

                        ' -1 marks the code as "not set". Any other value, including 0, becomes a
                        ' condition.
                        If InfoClsTbXMadrakData._Code_TbXMadrak <> -1 Then

                            If _Where <> String.Empty Then _Where &= " And "

                            ' The ClsGlobal helper receives the column name and the parameter base
                            ' name, and returns the condition text that is appended here. The
                            ' matching parameter is bound just below.
                            _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2054", "Code_TbXMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)


                            ' Names and values go into two parallel lists at the same moment.
                            ' Adding one without the other would misalign every later parameter.
                            ._lstParameterName.Add("@Code_TbXMadrak")
                            ._lstParameterValue.Add(InfoClsTbXMadrakData._Code_TbXMadrak)

                        End If

                        If InfoClsTbXMadrakData._Text_TbXMadrak <> String.Empty Then

                            If _Where <> String.Empty Then _Where &= " And "

                            _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2055", "Text_TbXMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)


                            ._lstParameterName.Add("@Text_TbXMadrak")
                            ' Text values pass through ClsGlobal._FixFarsi_Hokm before binding.
                            ' Insert and update do the same for Text and Index, so search values
                            ' are prepared the same way as written values.
                            ._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(InfoClsTbXMadrakData._Text_TbXMadrak))

                        End If

                        If InfoClsTbXMadrakData._Index_TbXMadrak <> String.Empty Then

                            If _Where <> String.Empty Then _Where &= " And "

                            _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2056", "Index_TbXMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)


                            ._lstParameterName.Add("@Index_TbXMadrak")
                            ._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(InfoClsTbXMadrakData._Index_TbXMadrak))

                        End If

                        If InfoClsTbXMadrakData._Need_TbXMadrak <> -1 Then

                            If _Where <> String.Empty Then _Where &= " And "

                            _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2057", "Need_TbXMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)


                            ._lstParameterName.Add("@Need_TbXMadrak")
                            ._lstParameterValue.Add(InfoClsTbXMadrakData._Need_TbXMadrak)

                        End If

                    End With

                Else

                    With _DataBase

                        ' Plain branch: the same four optional conditions and parameter names as
                        ' above, but each condition is a literal "column=@parameter" comparison.
                        ._StrSql &= " Select " & ClsTbXMadrakData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                        ._StrSql &= " From Tb98"

                        If InfoClsTbXMadrakData._Code_TbXMadrak <> -1 Then

                            If _Where <> String.Empty Then _Where &= " And "

                            ' Col2054 through Col2057 hold Code, Text, Index and Need, in that
                            ' order, in every method of this class.
                            _Where &= "Col2054=@Code_TbXMadrak"


                            ._lstParameterName.Add("@Code_TbXMadrak")
                            ._lstParameterValue.Add(InfoClsTbXMadrakData._Code_TbXMadrak)

                        End If

                        If InfoClsTbXMadrakData._Text_TbXMadrak <> String.Empty Then

                            If _Where <> String.Empty Then _Where &= " And "

                            _Where &= "Col2055=@Text_TbXMadrak"


                            ._lstParameterName.Add("@Text_TbXMadrak")
                            ._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(InfoClsTbXMadrakData._Text_TbXMadrak))

                        End If

                        If InfoClsTbXMadrakData._Index_TbXMadrak <> String.Empty Then

                            If _Where <> String.Empty Then _Where &= " And "

                            _Where &= "Col2056=@Index_TbXMadrak"


                            ._lstParameterName.Add("@Index_TbXMadrak")
                            ._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(InfoClsTbXMadrakData._Index_TbXMadrak))

                        End If

                        If InfoClsTbXMadrakData._Need_TbXMadrak <> -1 Then

                            If _Where <> String.Empty Then _Where &= " And "

                            _Where &= "Col2057=@Need_TbXMadrak"


                            ._lstParameterName.Add("@Need_TbXMadrak")
                            ._lstParameterValue.Add(InfoClsTbXMadrakData._Need_TbXMadrak)

                        End If

                    End With

                End If

                ' The ID condition sits outside both branches, so it is always a plain Col2053
                ' comparison. Here 0, not -1, means the ID is not set.
                If ._ID_TbXMadrak <> 0 Then

                    If _Where <> String.Empty Then _Where &= " And "

                    _Where &= "Col2053=@ID_TbXMadrak"


                    _DataBase._lstParameterName.Add("@ID_TbXMadrak")
                    _DataBase._lstParameterValue.Add(._ID_TbXMadrak)

                End If
            End With

            ' Example in the plain branch with Code=5, Text="", Index="", Need=-1 and ID=7. The
            ' SQL becomes " Select … From Tb98 WHERE Col2054=@Code_TbXMadrak And
            ' Col2053=@ID_TbXMadrak", with the values 5 and 7 bound in that order.
            If _Where <> String.Empty Then
                _DataBase._StrSql &= " WHERE " & _Where
            End If

            ' The path is sent only when an explicit database type is given, and an empty string
            ' is sent otherwise. The object returned by _ReadData is cast back to
            ' ClsTbXMadrakData.
            Return DirectCast(_DataBase._ReadData(New ClsTbXMadrakData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False), ClsTbXMadrakData)

        Catch ex As Exception
            ' Errors are not rethrown. The caller gets an empty data object, just as it would for
            ' a query with no rows.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXMadrakData
        End Try


    End Function


#End Region


#Region "Public Insert Property And method"


    ''' <summary>
    ''' Inserts one Tb98 row from the set fields and returns what _InsertData reports. Col2053 (the
    ''' ID) is never written here. The method returns -1 when no field is set or when an exception
    ''' occurs.
    ''' </summary>
    Function _Insert(ByVal InfoClsTbXMadrakData As ClsTbXMadrakData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' _ItemAdded makes each later field prepend " , " to both the column list and the
            ' value list, so the two lists always grow in lockstep.
            Dim _ItemAdded As Boolean = False
            Dim _Comma As String = " , "
            Dim _DataBase As New ClsDataBase

            Dim Insert_field As String = String.Empty
            Dim Insert_value As String = String.Empty

            With InfoClsTbXMadrakData

                ' Same dialect choice as in search. The passphrase helpers build the value
                ' expressions, and column names stay plain.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXMadrak <> -1 Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2054"
                        ' In this method the helper receives the parameter base name as both of
                        ' its first two arguments, whereas update passes the column name first.
                        Insert_value &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXMadrak", "Code_TbXMadrak", ClsGlobal._TypeItem._Insert_Value)

                        _DataBase._lstParameterName.Add("@Code_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Code_TbXMadrak)

                    End If

                    If ._Text_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2055"
                        Insert_value &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXMadrak", "Text_TbXMadrak", ClsGlobal._TypeItem._Insert_Value)

                        _DataBase._lstParameterName.Add("@Text_TbXMadrak")
                        ' Text and Index are transformed by _FixFarsi_Hokm before binding. Code
                        ' and Need are bound unchanged.
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrak))

                    End If

                    If ._Index_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2056"
                        Insert_value &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXMadrak", "Index_TbXMadrak", ClsGlobal._TypeItem._Insert_Value)

                        _DataBase._lstParameterName.Add("@Index_TbXMadrak")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrak))

                    End If

                    If ._Need_TbXMadrak <> -1 Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2057"
                        Insert_value &= ClsGlobal._GetString_EncryptByPassPhrase("Need_TbXMadrak", "Need_TbXMadrak", ClsGlobal._TypeItem._Insert_Value)

                        _DataBase._lstParameterName.Add("@Need_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Need_TbXMadrak)

                    End If

                Else

                    ' Plain branch: each value is simply its named parameter, and the parameters
                    ' are bound in the same order as the columns.
                    If ._Code_TbXMadrak <> -1 Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2054"
                        Insert_value &= "@Code_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Code_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Code_TbXMadrak)

                    End If

                    If ._Text_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2055"
                        Insert_value &= "@Text_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Text_TbXMadrak")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrak))

                    End If

                    If ._Index_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2056"
                        Insert_value &= "@Index_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Index_TbXMadrak")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrak))

                    End If

                    If ._Need_TbXMadrak <> -1 Then

                        If _ItemAdded Then Insert_field &= _Comma
                        If _ItemAdded Then Insert_value &= _Comma
                        _ItemAdded = True

                        Insert_field &= "Col2057"
                        Insert_value &= "@Need_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Need_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Need_TbXMadrak)

                    End If

                End If
            End With

            ' With no field set, the column and value lists are empty. The method returns -1
            ' without touching the database.
            If Insert_field.Trim = String.Empty Or Insert_value.Trim = String.Empty Then Return -1


            Dim _StrSql As String = String.Empty

            _StrSql &= " Insert into Tb98"
            ' Example with only Text and Need set: " Insert into Tb98 ( Col2055 , Col2057 ) values
            ' ( @Text_TbXMadrak , @Need_TbXMadrak )".
            _StrSql &= " ( " & Insert_field & " ) values ( " & Insert_value & " )"

            _DataBase._StrSql = _StrSql

            ' The path rule matches search: an empty string is sent when no explicit type is
            ' given. The result of _InsertData is returned as the Long result.
            Return _DataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception
            ' -1 is returned both here and for an empty record, so the caller cannot tell the two
            ' cases apart from the return value.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try

    End Function


#End Region

#Region "Public Upadate Property And method"


    ''' <summary>
    ''' Updates the Tb98 row whose Col2053 equals the record's ID, setting only the fields that are
    ''' set. It returns the result of _ExecuteData, or False on an exception.
    ''' </summary>
    Function _Update(ByVal InfoClsTbXMadrakData As ClsTbXMadrakData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim Update_value As String = String.Empty
            Dim _ItemAdded As Boolean = False
            Dim _Comma As String = " , "
            Dim _DataBase As New ClsDataBase

            ' With no field set the SET list would be empty, so nothing is sent and False is
            ' returned.
            Update_value &= " Update Tb98 Set "

            With InfoClsTbXMadrakData

                ' Same dialect choice as insert and search. In this branch each SET item comes
                ' whole from the encrypt helper, called with the column name and the parameter
                ' base name.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXMadrak <> -1 Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= ClsGlobal._GetString_EncryptByPassPhrase("Col2054", "Code_TbXMadrak", ClsGlobal._TypeItem._Update_Value)

                        _DataBase._lstParameterName.Add("@Code_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Code_TbXMadrak)

                    End If

                    If ._Text_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= ClsGlobal._GetString_EncryptByPassPhrase("Col2055", "Text_TbXMadrak", ClsGlobal._TypeItem._Update_Value)

                        _DataBase._lstParameterName.Add("@Text_TbXMadrak")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrak))

                    End If

                    If ._Index_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= ClsGlobal._GetString_EncryptByPassPhrase("Col2056", "Index_TbXMadrak", ClsGlobal._TypeItem._Update_Value)

                        _DataBase._lstParameterName.Add("@Index_TbXMadrak")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrak))

                    End If

                    If ._Need_TbXMadrak <> -1 Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= ClsGlobal._GetString_EncryptByPassPhrase("Col2057", "Need_TbXMadrak", ClsGlobal._TypeItem._Update_Value)

                        _DataBase._lstParameterName.Add("@Need_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Need_TbXMadrak)

                    End If

                Else

                    ' Plain branch: each SET item is "column=@parameter". Items are separated by "
                    ' , " once a first item exists.
                    If ._Code_TbXMadrak <> -1 Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= "Col2054=@Code_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Code_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Code_TbXMadrak)

                    End If

                    If ._Text_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= "Col2055=@Text_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Text_TbXMadrak")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXMadrak))

                    End If

                    If ._Index_TbXMadrak <> String.Empty Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= "Col2056=@Index_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Index_TbXMadrak")
                        _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXMadrak))

                    End If

                    If ._Need_TbXMadrak <> -1 Then

                        If _ItemAdded Then Update_value &= _Comma
                        _ItemAdded = True

                        Update_value &= "Col2057=@Need_TbXMadrak"

                        _DataBase._lstParameterName.Add("@Need_TbXMadrak")
                        _DataBase._lstParameterValue.Add(._Need_TbXMadrak)

                    End If

                End If

                If Not _ItemAdded Then Return False
                ' The row is selected by a parameter named @Col2053, bound last after all SET
                ' parameters. The ID is used even when it is 0, unlike in search. Example with
                ' only Need=3 and ID=7: " Update Tb98 Set Col2057=@Need_TbXMadrak Where
                ' Col2053=@Col2053", with the values 3 and 7.
                Update_value &= " Where Col2053=@Col2053"

                _DataBase._lstParameterName.Add("@Col2053")
                _DataBase._lstParameterValue.Add(._ID_TbXMadrak)

            End With

            _DataBase._StrSql = Update_value

            ' The path is sent only when an explicit database type is given. The Boolean result of
            ' _ExecuteData is returned as is.
            Return _DataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try

    End Function


#End Region

#Region "Public Delete Property And method"

    ''' <summary>
    ''' Deletes the Tb98 rows whose Col2053 equals NSerial. There is no dialect choice, because only
    ''' the ID column is compared.
    ''' </summary>
    Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _DataBase As New ClsDataBase
            With _DataBase
                ' The serial is written into the SQL text rather than bound as a parameter.
                ' Because it is a Long, the text is digits with an optional minus sign, so
                ' NSerial=12 yields " Delete From Tb98 Where Col2053  =  12".
                ._StrSql = " Delete From Tb98 Where Col2053  =  " & NSerial
                ' Unlike the other methods, the path is passed as given even when the database
                ' type is None.
                Return ._ExecuteData(_Var_TypeDataBase, _StrPath, False)
            End With
        Catch ex As Exception
            ' Failures show a message box and return False, the same value a failed execution may
            ' report.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

#End Region

End Class
