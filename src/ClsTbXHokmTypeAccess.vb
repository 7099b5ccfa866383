Public Class ClsTbXHokmTypeAccess
#Region " _Search_ClsTbXHokmTypeData "

    ''' <summary>
    ''' Builds a SELECT over Tb92 whose WHERE clause holds one condition per set field, joined by "
    ''' And ", then reads the rows into a new ClsTbXHokmTypeData through ObjDB._ReadData.
    ''' </summary>
    Public Function _Search_ClsTbXHokmTypeData(ByVal InfoClsTbXHokmTypeData As ClsTbXHokmTypeData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXHokmTypeData
        Try
            Dim Condition As String = String.Empty
            Dim ObjDB As New ClsDataBase

            With InfoClsTbXHokmTypeData
                ' The pass-phrase form is used only when the caller names no database type and the
                ' global current database is Network or Local_SqlExperss. An explicit database
                ' type always falls to the plain form in the Else part.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list also comes in two forms from GetSqlCommand, so the columns
                    ' read match the form of the conditions built below.
                    ObjDB._StrSql &= " Select " & ClsTbXHokmTypeData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    ObjDB._StrSql &= " From Tb92"


                    ' -1 is the marker for "no code given", so a real code of -1 cannot be
                    ' searched for.
                    If ._Hokm_Code_TbXHokmType <> -1 Then
                        ' Condition is empty only before the first filter is added, so " And "
                        ' goes between filters and never in front of the first one.
                        If Condition <> String.Empty Then
                            Condition &= " And "
                        End If
                        ' The condition text for this column comes from ClsGlobal's decrypt
                        ' helper, not a literal. The parameter added next must still be named
                        ' @Hokm_Code_TbXHokmType so the text and the value line up.
                        Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2030", "Hokm_Code_TbXHokmType", ClsGlobal._TypeItem._Select_Condition, False, "")
                        ObjDB._lstParameterName.Add("@Hokm_Code_TbXHokmType")
                        ' Names and values are added in pairs, so position i in _lstParameterName
                        ' always matches position i in _lstParameterValue.
                        ObjDB._lstParameterValue.Add(._Hokm_Code_TbXHokmType)
                    End If

                    If ._Hokm_Desc_TbXHokmType <> String.Empty Then
                        If Condition <> String.Empty Then
                            Condition &= " And "
                        End If
                        Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2031", "Hokm_Desc_TbXHokmType", ClsGlobal._TypeItem._Select_Condition, False, "")
                        ObjDB._lstParameterName.Add("@Hokm_Desc_TbXHokmType")
                        ' Text values pass through ClsGlobal._FixFarsi_Hokm before binding, in
                        ' every branch of every method. The numeric code is bound as it is.
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Hokm_Desc_TbXHokmType))
                    End If

                    If ._indexed_name_TbXHokmType <> String.Empty Then
                        If Condition <> String.Empty Then
                            Condition &= " And "
                        End If
                        Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2032", "indexed_name_TbXHokmType", ClsGlobal._TypeItem._Select_Condition, False, "")
                        ObjDB._lstParameterName.Add("@indexed_name_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._indexed_name_TbXHokmType))
                    End If
                Else
                    ' Plain form: conditions are literal column=@parameter pairs and need no
                    ' helper.
                    ObjDB._StrSql &= " Select " & ClsTbXHokmTypeData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    ObjDB._StrSql &= " From Tb92"

                    If ._Hokm_Code_TbXHokmType <> -1 Then
                        If Condition <> String.Empty Then
                            Condition &= " And "
                        End If
                        Condition &= "Col2030=@Hokm_Code_TbXHokmType"
                        ObjDB._lstParameterName.Add("@Hokm_Code_TbXHokmType")
                        ObjDB._lstParameterValue.Add(._Hokm_Code_TbXHokmType)
                    End If
                    If ._Hokm_Desc_TbXHokmType <> String.Empty Then
                        If Condition <> String.Empty Then
                            Condition &= " And "
                        End If
                        Condition &= "Col2031=@Hokm_Desc_TbXHokmType"
                        ObjDB._lstParameterName.Add("@Hokm_Desc_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Hokm_Desc_TbXHokmType))
                    End If

                    If ._indexed_name_TbXHokmType <> String.Empty Then
                        If Condition <> String.Empty Then
                            Condition &= " And "
                        End If
                        Condition &= "Col2032=@indexed_name_TbXHokmType"
                        ObjDB._lstParameterName.Add("@indexed_name_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._indexed_name_TbXHokmType))
                    End If

                End If
                

                ' The ID filter is added after either branch and always in plain form. An ID of 0
                ' means "no ID filter".
                If ._ID_TbXHokmType <> 0 Then
                    If Condition <> String.Empty Then
                        Condition &= " And "
                    End If
                    Condition &= "Col2029=@ID_TbXHokmType"
                    ObjDB._lstParameterName.Add("@ID_TbXHokmType")
                    ObjDB._lstParameterValue.Add(._ID_TbXHokmType)
                End If



            End With


            ' With no set fields, no WHERE is added and every row of Tb92 is read. For example,
            ' code 5 with description "x" in the plain form gives " WHERE
            ' Col2030=@Hokm_Code_TbXHokmType And Col2031=@Hokm_Desc_TbXHokmType", with those two
            ' parameters in that order.
            If Condition <> String.Empty Then
                ObjDB._StrSql &= " WHERE " & Condition
            End If

            ' The path is forwarded only when a database type was named. With None, an empty
            ' string is passed whatever _StrPath holds.
            Return ObjDB._ReadData(New ClsTbXHokmTypeData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
            
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' On any exception the caller gets an empty ClsTbXHokmTypeData, not Nothing, after the
            ' message box.
            Return New ClsTbXHokmTypeData()
        End Try
    End Function

#End Region

#Region " Select Data Function "


#Region " _Insert _Update _Delete "

#Region " _Insert "

    ''' <summary>
    ''' Builds "Insert into Tb92 ( columns ) values ( values )" from the set fields and returns what
    ''' ObjDB._InsertData returns. It returns -1 when no field is set or an exception occurs.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXHokmTypeData As ClsTbXHokmTypeData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' IsFirst turns True once a column has been added. After that, each later column is
            ' preceded by a comma in both lists, so the column list and the value list stay the
            ' same length and order.
            Dim IsFirst As Boolean = False
            Dim stcomma As String = " , "
            Dim ObjDB As ClsDataBase = New ClsDataBase
            Dim _ColumnList As String = String.Empty
            Dim _ValueList As String = String.Empty
            With InfoClsTbXHokmTypeData

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Hokm_Code_TbXHokmType <> -1 Then
                        If IsFirst = True Then
                            _ColumnList &= stcomma
                            _ValueList &= stcomma
                        End If
                        IsFirst = True
                        ' In the pass-phrase form the column name is a literal, but the value slot
                        ' is produced by ClsGlobal's encrypt helper around the parameter, not a
                        ' bare @name.
                        _ColumnList &= "Col2030"
                        'Key Encryption
                        _ValueList &= ClsGlobal._GetString_EncryptByPassPhrase("Hokm_Code_TbXHokmType", "Hokm_Code_TbXHokmType", ClsGlobal._TypeItem._Insert_Value)
                        ObjDB._lstParameterName.Add("@Hokm_Code_TbXHokmType")
                        ObjDB._lstParameterValue.Add(._Hokm_Code_TbXHokmType)
                    End If

                    If ._Hokm_Desc_TbXHokmType <> String.Empty Then
                        If IsFirst = True Then
                            _ColumnList &= stcomma
                            _ValueList &= stcomma
                        End If
                        IsFirst = True
                        _ColumnList &= "Col2031"
                        'Key Encryption
                        _ValueList &= ClsGlobal._GetString_EncryptByPassPhrase("Hokm_Desc_TbXHokmType", "Hokm_Desc_TbXHokmType", ClsGlobal._TypeItem._Insert_Value)
                        ObjDB._lstParameterName.Add("@Hokm_Desc_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Hokm_Desc_TbXHokmType))
                    End If

                    If ._indexed_name_TbXHokmType <> String.Empty Then

                        If IsFirst = True Then
                            _ColumnList &= stcomma
                            _ValueList &= stcomma
                        End If
                        IsFirst = True
                        _ColumnList &= "Col2032"
                        'Key Encryption
                        _ValueList &= ClsGlobal._GetString_EncryptByPassPhrase("indexed_name_TbXHokmType", "indexed_name_TbXHokmType", ClsGlobal._TypeItem._Insert_Value)
                        ObjDB._lstParameterName.Add("@indexed_name_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._indexed_name_TbXHokmType))
                    End If

                Else
                    ' Plain form: each value slot is just the parameter name.
                    If ._Hokm_Code_TbXHokmType <> -1 Then
                        If IsFirst = True Then
                            _ColumnList &= stcomma
                            _ValueList &= stcomma
                        End If
                        IsFirst = True
                        _ColumnList &= "Col2030"
                        _ValueList &= "@Hokm_Code_TbXHokmType"
                        ObjDB._lstParameterName.Add("@Hokm_Code_TbXHokmType")
                        ObjDB._lstParameterValue.Add(._Hokm_Code_TbXHokmType)
                    End If

                    If ._Hokm_Desc_TbXHokmType <> String.Empty Then
                        If IsFirst = True Then
                            _ColumnList &= stcomma
                            _ValueList &= stcomma
                        End If
                        IsFirst = True
                        _ColumnList &= "Col2031"
                        _ValueList &= "@Hokm_Desc_TbXHokmType"
                        ObjDB._lstParameterName.Add("@Hokm_Desc_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Hokm_Desc_TbXHokmType))
                    End If

                    If ._indexed_name_TbXHokmType <> String.Empty Then
                        If IsFirst = True Then
                            _ColumnList &= stcomma
                            _ValueList &= stcomma
                        End If
                        IsFirst = True
                        _ColumnList &= "Col2032"
                        _ValueList &= "@indexed_name_TbXHokmType"
                        ObjDB._lstParameterName.Add("@indexed_name_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._indexed_name_TbXHokmType))
                    End If

                  
                End If

            End With

            ' With every field unset, both lists are empty, so -1 is returned without reaching the
            ' database.
            If _ColumnList.Trim = String.Empty Or _ValueList.Trim = String.Empty Then
                Return -1
            End If

            Dim _StrSql As String = String.Empty

            _StrSql &= " Insert into Tb92"
            ' Code and indexed name set in the plain form give " ( Col2030 , Col2032 ) values (
            ' @Hokm_Code_TbXHokmType , @indexed_name_TbXHokmType )".
            _StrSql &= " ( " & _ColumnList & " " & ") values ( " & _ValueList & " )"

            ObjDB._StrSql = _StrSql

            ' As in the search, the path reaches ObjDB only when a database type was named.
            Return ObjDB._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' -1 is returned both for "nothing to insert" and for a caught failure, so callers
            ' cannot tell them apart from the value alone.
            Return -1
        End Try

    End Function

#End Region

#Region " _Update "

    ''' <summary>
    ''' Builds "Update Tb92 Set ..." from the set fields and targets the row whose Col2029 equals
    ''' the info's ID. Returns the Boolean from ObjDB._ExecuteData, or False when nothing is set or
    ''' an exception occurs.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXHokmTypeData As ClsTbXHokmTypeData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrSql As String = String.Empty
            Dim IsFirst As Boolean = False
            Dim stcomma As String = " , "
            Dim ObjDB As ClsDataBase = New ClsDataBase
            ' The SET list is added straight onto the statement, so the " , " separators depend on
            ' IsFirst just as in _Insert.
            _StrSql &= " Update Tb92 Set "

            With InfoClsTbXHokmTypeData

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Hokm_Code_TbXHokmType <> -1 Then
                        If IsFirst = True Then
                            _StrSql &= stcomma
                        End If
                        IsFirst = True
                        ' In the pass-phrase form the whole "column = value" piece comes from
                        ' ClsGlobal's encrypt helper with _Update_Value. Only the parameter
                        ' binding is done here.
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2030", "Hokm_Code_TbXHokmType", ClsGlobal._TypeItem._Update_Value)
                        ObjDB._lstParameterName.Add("@Hokm_Code_TbXHokmType")
                        ObjDB._lstParameterValue.Add(._Hokm_Code_TbXHokmType)
                    End If

                    If ._Hokm_Desc_TbXHokmType <> String.Empty Then
                        If IsFirst = True Then
                            _StrSql &= stcomma
                        End If
                        IsFirst = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2031", "Hokm_Desc_TbXHokmType", ClsGlobal._TypeItem._Update_Value)
                        ObjDB._lstParameterName.Add("@Hokm_Desc_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Hokm_Desc_TbXHokmType))
                    End If

                    If ._indexed_name_TbXHokmType <> String.Empty Then
                        If IsFirst = True Then
                            _StrSql &= stcomma
                        End If
                        IsFirst = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2032", "indexed_name_TbXHokmType", ClsGlobal._TypeItem._Update_Value)
                        ObjDB._lstParameterName.Add("@indexed_name_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._indexed_name_TbXHokmType))
                    End If
                  
                Else
                    ' Plain form: literal column=@parameter assignments.
                    If ._Hokm_Code_TbXHokmType <> -1 Then
                        If IsFirst = True Then
                            _StrSql &= stcomma
                        End If
                        IsFirst = True
                        _StrSql &= "Col2030=@Hokm_Code_TbXHokmType"
                        ObjDB._lstParameterName.Add("@Hokm_Code_TbXHokmType")
                        ObjDB._lstParameterValue.Add(._Hokm_Code_TbXHokmType)
                    End If

                    If ._Hokm_Desc_TbXHokmType <> String.Empty Then
                        If IsFirst = True Then
                            _StrSql &= stcomma
                        End If
                        IsFirst = True
                        _StrSql &= "Col2031=@Hokm_Desc_TbXHokmType"
                        ObjDB._lstParameterName.Add("@Hokm_Desc_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Hokm_Desc_TbXHokmType))
                    End If

                    If ._indexed_name_TbXHokmType <> String.Empty Then
                        If IsFirst = True Then
                            _StrSql &= stcomma
                        End If
                        IsFirst = True
                        _StrSql &= "Col2032=@indexed_name_TbXHokmType"
                        ObjDB._lstParameterName.Add("@indexed_name_TbXHokmType")
                        ObjDB._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._indexed_name_TbXHokmType))
                    End If
                 
                End If


                ' With every field unset there is nothing to set, so False is returned without
                ' contacting the database, as _Insert does.
                If IsFirst = False Then
                    Return False
                End If

                ' The ID is bound with no check, even when it is 0, under the name @Col2029,
                ' unlike the @ID_TbXHokmType name used by the search. The key column itself is
                ' never in the SET list.
                _StrSql &= " Where Col2029=@Col2029"
                ObjDB._lstParameterName.Add("@Col2029")
                ObjDB._lstParameterValue.Add(._ID_TbXHokmType)
            End With
            ObjDB._StrSql = _StrSql

            ' The path is forwarded only when a database type was named, as in the other builders.
            Return ObjDB._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            ' A caught failure returns the same False as an update with no fields set.
            Return False
        End Try

    End Function

#End Region

#Region " _Delete "

    ''' <summary>
    ''' Deletes the Tb92 row whose Col2029 equals NSerial and returns the Boolean from
    ''' ObjDB._ExecuteData, or False on an exception.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Int64, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim ObjDB As New ClsDataBase
            ' NSerial is joined into the SQL as its number text, so no parameter lists are filled
            ' for this call.
            ObjDB._StrSql = " Delete From Tb92 Where Col2029  =  " & NSerial
            ' Unlike the other methods, _StrPath is passed as given even when _Var_TypeDataBase is
            ' None.
            Return ObjDB._ExecuteData(_Var_TypeDataBase, _StrPath)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try

    End Function

#End Region


#End Region

#End Region

End Class
