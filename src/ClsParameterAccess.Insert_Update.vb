' Builds and runs parameterized INSERT and UPDATE statements for table Tb20 from a
' ClsParameter.InfoTable record. Each method walks the same five fields in a fixed order and
' includes a column only when its field is set. For each included column it adds the SQL text,
' then a matching parameter name and value, to a new ClsDataBase. When no database type is passed
' and the current database is Network or Local_SqlExperss, the SQL text for each column comes from
' ClsGlobal._GetString_EncryptByPassPhrase; in every other case plain "@Name" placeholders are
' written. The finished statement goes to _InsertData or _ExecuteData, along with the caller's
' database type and path.
Imports System.Data.SqlClient

Partial Public Class ClsParameterAccess

    ''' <summary>
    ''' Returns -1 without touching the database when no field qualifies for a column; otherwise it
    ''' returns whatever _InsertData returns for the built statement.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsParameter.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Int64


        ' A new instance per call holds this statement's SQL text and its parameter name and value
        ' lists.
        Dim ClsLocal_DataBase As New ClsDataBase
        With ClsLocal_DataBase


            ' The column list and the values list are built in two separate strings and joined
            ' only once the statement is known to have at least one column.
            ._StrSql = "Insert Into Tb20 ( "

            Dim _strColumnName As String = String.Empty
            Dim _strColumnValue As String = String.Empty

            ' _Comma becomes True as soon as one column is added. From then on it puts a comma
            ' before each later column, and at the end it decides whether the statement is sent at
            ' all.
            Dim _Comma As Boolean = False

            With _info
                ' The helper-generated text is used only when the caller passed None and the
                ' current database is Network or Local_SqlExperss. Passing any explicit type, even
                ' Network, selects the plain-placeholder branch below.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The comparison is against Nothing, which is the type's default value, so a
                    ' default-valued _Type_TbPara is left out. As the first possible column it
                    ' assigns the name rather than appending, and it needs no leading comma.
                    If Not ._Type_TbPara = Nothing Then
                        _Comma = True
                        _strColumnName = "Col106"
                        ' The value text for this column is produced by the helper from the field
                        ' name and the _Insert_Value item kind, instead of a literal placeholder.
                        _strColumnValue &= ClsGlobal._GetString_EncryptByPassPhrase("Type_TbPara", "Type_TbPara", ClsGlobal._TypeItem._Insert_Value)

                        ' Names and values are always added as a pair, so index i in
                        ' _lstParameterName matches index i in _lstParameterValue.
                        ClsLocal_DataBase._lstParameterName.Add("@Type_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Type_TbPara))
                    End If
                    ' A string field is skipped only when it is empty and its update flag is _No.
                    ' An empty string whose flag is anything other than _No is still written as a
                    ' column.
                    If Not (._Value_TbPara = String.Empty And ._Update_Value_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col107"
                        _strColumnValue &= ClsGlobal._GetString_EncryptByPassPhrase("Value_TbPara", "Value_TbPara", ClsGlobal._TypeItem._Insert_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Value_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Value_TbPara)
                    End If
                    If Not (._Relation_TbPara = String.Empty And ._Update_Relation_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col2211"
                        _strColumnValue &= ClsGlobal._GetString_EncryptByPassPhrase("Relation_TbPara", "Relation_TbPara", ClsGlobal._TypeItem._Insert_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Relation_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Relation_TbPara)
                    End If
                    ' A default-valued (Nothing) user id is treated as unset and its column is
                    ' omitted.
                    If ._Id_TbUser <> Nothing Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col1179"
                        _strColumnValue &= ClsGlobal._GetString_EncryptByPassPhrase("Id_TbUser", "Id_TbUser", ClsGlobal._TypeItem._Insert_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbUser")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbUser))
                    End If
                    ' The same default-value test applies to _Id_TbMantaghe, which is the last
                    ' column in the fixed order.
                    If ._Id_TbMantaghe <> Nothing Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col453"
                        _strColumnValue &= ClsGlobal._GetString_EncryptByPassPhrase("Id_TbMantaghe", "Id_TbMantaghe", ClsGlobal._TypeItem._Insert_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbMantaghe")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbMantaghe))
                    End If
                Else

                    ' This branch mirrors the one above field for field, but writes literal
                    ' "@Name" placeholders so the parameter names line up directly with the values
                    ' list.
                    If Not ._Type_TbPara = Nothing Then
                        _Comma = True
                        _strColumnName = "Col106"
                        _strColumnValue = "@Type_TbPara"

                        ClsLocal_DataBase._lstParameterName.Add("@Type_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Type_TbPara))
                    End If
                    ' Same rule as before: an empty value is written only when its update flag
                    ' differs from _No.
                    If Not (._Value_TbPara = String.Empty And ._Update_Value_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col107"
                        _strColumnValue &= "@Value_TbPara"

                        ClsLocal_DataBase._lstParameterName.Add("@Value_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Value_TbPara)
                    End If
                    If Not (._Relation_TbPara = String.Empty And ._Update_Relation_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col2211"
                        _strColumnValue &= "@Relation_TbPara"

                        ClsLocal_DataBase._lstParameterName.Add("@Relation_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Relation_TbPara)
                    End If
                    If ._Id_TbUser <> Nothing Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col1179"
                        _strColumnValue &= "@Id_TbUser"

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbUser")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbUser))
                    End If
                    If ._Id_TbMantaghe <> Nothing Then
                        If _Comma = True Then
                            _strColumnName &= ","
                            _strColumnValue &= ","
                        End If
                        _Comma = True
                        _strColumnName &= "Col453"
                        _strColumnValue &= "@Id_TbMantaghe"

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbMantaghe")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbMantaghe))
                    End If


                End If


            End With


            ' With no column included, the statement is not sent and -1 (no row inserted) is returned.
            If _Comma = True Then
                ' Example: with only _Type_TbPara and _Value_TbPara set in the plain branch, this
                ' yields "Insert Into Tb20 ( Col106,Col107 ) Values ( @Type_TbPara,@Value_TbPara)"
                ' with two parameters.
                ._StrSql &= _strColumnName & " ) Values ( " & _strColumnValue & ")"
            Else
                Return -1
            End If


        End With


        ' The database type and path passed by the caller are forwarded unchanged, so _InsertData
        ' receives the same None or explicit type that chose the branch above.
        Return ClsLocal_DataBase._InsertData(_Var_TypeDataBase, _Var_Path, False)


    End Function
    ''' <summary>
    ''' Updates the Tb20 row whose Col108 equals _info._Id_TbPara, setting only the columns whose
    ''' fields qualify by the same rules as _Insert. Returns False when no column qualifies;
    ''' otherwise it returns the result of _ExecuteData.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsParameter.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "") As Boolean


        ' Left at its default of False when no SET item is produced, because the execute call is
        ' then skipped.
        Dim _Result As Boolean

        Dim ClsLocal_DataBase As New ClsDataBase
        With ClsLocal_DataBase
            ' Unlike the insert, each "column = value" item is appended straight onto _StrSql, so
            ' the order of the If blocks is the order of the SET list.
            ._StrSql = "Update Tb20 Set "

            Dim _Comma As Boolean = False

            With _info

                ' This is the same branch condition as in _Insert: the helper is used only for
                ' None plus a Network or Local_SqlExperss current database.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then


                    If Not ._Type_TbPara = Nothing Then
                        _Comma = True
                        ' The helper receives the column name and the field name along with
                        ' _Update_Value, and returns the whole assignment text for this SET item.
                        ClsLocal_DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col106", "Type_TbPara", ClsGlobal._TypeItem._Update_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Type_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Type_TbPara))
                    End If
                    ' An empty string field is still set when its update flag is not _No, so an
                    ' UPDATE can write an empty value.
                    If Not (._Value_TbPara = String.Empty And ._Update_Value_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col107", "Value_TbPara", ClsGlobal._TypeItem._Update_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Value_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Value_TbPara)
                    End If
                    If Not (._Relation_TbPara = String.Empty And ._Update_Relation_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2211", "Relation_TbPara", ClsGlobal._TypeItem._Update_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Relation_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Relation_TbPara)
                    End If
                    If ._Id_TbUser <> Nothing Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1179", "Id_TbUser", ClsGlobal._TypeItem._Update_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbUser")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbUser))
                    End If
                    If ._Id_TbMantaghe <> Nothing Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col453", "Id_TbMantaghe", ClsGlobal._TypeItem._Update_Value)

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbMantaghe")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbMantaghe))
                    End If


                Else


                    ' The plain branch writes literal "Column=@Name" assignments, each paired with
                    ' one added parameter.
                    If Not ._Type_TbPara = Nothing Then
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= "Col106=@Type_TbPara"

                        ClsLocal_DataBase._lstParameterName.Add("@Type_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Type_TbPara))
                    End If
                    If Not (._Value_TbPara = String.Empty And ._Update_Value_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= "Col107=@Value_TbPara"

                        ClsLocal_DataBase._lstParameterName.Add("@Value_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Value_TbPara.ToString)
                    End If
                    If Not (._Relation_TbPara = String.Empty And ._Update_Relation_TbPara = ClsGlobal._Updated._No) Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= "Col2211=@Relation_TbPara"

                        ClsLocal_DataBase._lstParameterName.Add("@Relation_TbPara")
                        ClsLocal_DataBase._lstParameterValue.Add(._Relation_TbPara.ToString)
                    End If
                    If ._Id_TbUser <> Nothing Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= "Col1179=@Id_TbUser"

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbUser")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbUser))
                    End If
                    If ._Id_TbMantaghe <> Nothing Then
                        If _Comma = True Then
                            ClsLocal_DataBase._StrSql &= ","
                        End If
                        _Comma = True
                        ClsLocal_DataBase._StrSql &= "Col453=@Id_TbMantaghe"

                        ClsLocal_DataBase._lstParameterName.Add("@Id_TbMantaghe")
                        ClsLocal_DataBase._lstParameterValue.Add(CStr(._Id_TbMantaghe))
                    End If

                End If

            End With


            ' The WHERE clause and its key parameter are added only after at least one SET item
            ' exists, which keeps the key as the last entry in both parameter lists.
            If _Comma = True Then
                ' Example: with only _Id_TbUser set in the plain branch, the statement becomes
                ' "Update Tb20 Set Col1179=@Id_TbUser Where Col108=@Id_TbPara" with two
                ' parameters.
                ._StrSql &= " Where Col108=@Id_TbPara"

                ._lstParameterName.Add("@Id_TbPara")
                ._lstParameterValue.Add(CStr(_info._Id_TbPara))

                ' The caller's database type and path are passed through, just as in _Insert.
                _Result = ._ExecuteData(_Var_TypeDataBase, _Var_Path, False)

            End If
        End With


        ' The value returned is either the result of _ExecuteData or the default False when
        ' nothing qualified.
        Return _Result

    End Function
End Class
