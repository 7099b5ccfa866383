Public Class ClsTbXDEGREEAccess
    ''' <summary>
    ''' فراخوانی اطلاعات مدارک تحصیلی
    ''' </summary>
    ''' <param name="InfoClsTbXDEGREEData">اطلاعات مدارک تحصیلی را ارسال کنید</param>
    Public Function _Search_ClsTbXDEGREEData(ByVal InfoClsTbXDEGREEData As ClsTbXDEGREEData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXDEGREEData
        Try
            ' Str_Condition collects the filter terms joined by " And ". It stays empty when no
            ' field is set, which leaves the query without a WHERE clause.
            Dim Str_Condition As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase
            With InfoClsTbXDEGREEData
                ' The helper-built fragments are used only when the caller passed None and the
                ' global current database is Network or Local_SqlExperss. Any explicit database
                ' type, or any other current database, takes the plain branch.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list also comes from ClsTbXDEGREEData.GetSqlCommand. This branch
                    ' asks for the _Select_Source_By_DecryptByPassPhrase form and the other branch
                    ' for the _Select_Source_By_Caption form.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXDEGREEData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql &= " From Tb89"
                    'Code_TbXDEGREE
                    If ._Code_TbXDEGREE <> -1 Then
                        ' The separator is added only when a term already exists, so the first
                        ' term never starts with " And " and later terms are always joined.
                        If Str_Condition <> String.Empty Then Str_Condition &= " And "
                        ' The term text is produced by the ClsGlobal helper from the column
                        ' Col2018 and the name Code_TbXDEGREE. The value itself never goes into
                        ' the text; it is added to the parameter lists below.
                        Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2018", "Code_TbXDEGREE", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Each name and its value are added together, so every name sits at the
                        ' same index as its value in the two lists. Any new field must add exactly
                        ' one of each.
                        _ClsDataBase._lstParameterName.Add("@Code_TbXDEGREE")
                        ' The code is stored as is, while the text and index values below pass
                        ' through ClsGlobal._FixFarsi_Hokm before being stored.
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXDEGREE)
                    End If
                    'Text_TbXDEGREE()
                    If ._Text_TbXDEGREE <> String.Empty Then
                        If Str_Condition <> String.Empty Then Str_Condition &= " And "
                        Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2019", "TeXt_TbXDEGREE", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDEGREE))
                    End If
                    'Index_TbXDEGREE()
                    If ._Index_TbXDEGREE <> String.Empty Then
                        If Str_Condition <> String.Empty Then Str_Condition &= " And "
                        Str_Condition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2020", "IndeX_TbXDEGREE", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDEGREE))
                    End If
                Else
                    _ClsDataBase._StrSql &= " Select " & ClsTbXDEGREEData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql &= " From Tb89"
                    'Code_TbXDEGREE
                    If ._Code_TbXDEGREE <> -1 Then
                        If Str_Condition <> String.Empty Then Str_Condition &= " And "
                        ' Example: with Code 5 and Text set, Str_Condition becomes
                        ' "Col2018=@Code_TbXDEGREE And Col2019=@TeXt_TbXDEGREE". The lists then
                        ' hold those two names with 5 and the adjusted text.
                        Str_Condition &= "Col2018=@Code_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXDEGREE)
                    End If
                    'Text_TbXDEGREE()
                    If ._Text_TbXDEGREE <> String.Empty Then
                        If Str_Condition <> String.Empty Then Str_Condition &= " And "
                        ' The spelling "@TeXt_TbXDEGREE" is the same in the term and in the name
                        ' list, and both must be changed together.
                        Str_Condition &= "Col2019=@TeXt_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDEGREE))
                    End If
                    'Index_TbXDEGREE()
                    If ._Index_TbXDEGREE <> String.Empty Then
                        If Str_Condition <> String.Empty Then Str_Condition &= " And "
                        Str_Condition &= "Col2020=@IndeX_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDEGREE))
                    End If
                End If
                'سریال
                If ._ID_TbXDEGREE <> Nothing Then
                    ' The serial filter on Col2017 sits outside both branches, so it always uses a
                    ' plain term. It is skipped when _ID_TbXDEGREE equals Nothing, which is its
                    ' default value.
                    If Str_Condition <> String.Empty Then Str_Condition &= " And "
                    Str_Condition &= "Col2017=@ID_TbXDEGREE"
                    _ClsDataBase._lstParameterName.Add("@ID_TbXDEGREE")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbXDEGREE)
                End If
            End With
            ' With no terms the statement stays "Select ... From Tb89" and asks for every row of
            ' the table.
            If Str_Condition <> String.Empty Then
                _ClsDataBase._StrSql &= " WHERE " & Str_Condition
            End If
            ' The path is forwarded only with an explicit database type; with None an empty string
            ' is sent. _ReadData receives a fresh ClsTbXDEGREEData, and its result is returned.
            Return _ClsDataBase._ReadData(New ClsTbXDEGREEData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            ' The exception is shown to the user, and the caller gets a new empty ClsTbXDEGREEData
            ' instead of the exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXDEGREEData
        End Try
    End Function
    ''' <summary>
    ''' درج در اطلاعات مدارک تحصیلی
    ''' </summary>
    ''' <param name="InfoClsTbXDEGREEData">اطلاعات مدارک تحصیلی را ارسال کنید</param>
    Public Function _Insert(ByVal InfoClsTbXDEGREEData As ClsTbXDEGREEData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long

        Try
            ' ThereIsPreviewsParameter records whether a column has already been added. It decides
            ' when KamaInsert goes in front of the next column and value.
            Dim ThereIsPreviewsParameter As Boolean = False
            Dim KamaInsert As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            ' StrField and StrValue grow in lockstep: each used field adds its column to one and
            ' its value text to the other. This keeps both lists the same length and in the same
            ' order.
            Dim StrField As String = String.Empty
            Dim StrValue As String = String.Empty
            With InfoClsTbXDEGREEData
                ' The branch rule is the same as in the search: helper fragments only for None
                ' with a Network or Local_SqlExperss current database.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    '_Code_TbXDEGREE
                    If ._Code_TbXDEGREE <> -1 Then
                        If ThereIsPreviewsParameter = True Then
                            StrField &= KamaInsert
                            StrValue &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        StrField &= "Col2018"
                        ' In this branch the value text comes from the ClsGlobal encrypt helper
                        ' with _Insert_Value, while the parameter value added below is the raw
                        ' code.
                        StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXDEGREE", "Code_TbXDEGREE", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXDEGREE)
                    End If
                    '_Text_TbXDEGREE
                    If ._Text_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            StrField &= KamaInsert
                            StrValue &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        StrField &= "Col2019"
                        StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("TeXt_TbXDEGREE", "TeXt_TbXDEGREE", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDEGREE))
                    End If
                    '_Index_TbXDEGREE
                    If ._Index_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            StrField &= KamaInsert
                            StrValue &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        StrField &= "Col2020"
                        StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("IndeX_TbXDEGREE", "IndeX_TbXDEGREE", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDEGREE))
                    End If
                Else
                    '_Code_TbXDEGREE
                    If ._Code_TbXDEGREE <> -1 Then
                        If ThereIsPreviewsParameter = True Then
                            StrField &= KamaInsert
                            StrValue &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        StrField &= "Col2018"
                        ' In the plain branch the value text is just the parameter name, and the
                        ' value itself is supplied through the lists.
                        StrValue &= "@Code_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXDEGREE)
                    End If
                    '_Text_TbXDEGREE
                    If ._Text_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            StrField &= KamaInsert
                            StrValue &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        StrField &= "Col2019"
                        StrValue &= "@TeXt_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDEGREE))
                    End If
                    '_Index_TbXDEGREE
                    If ._Index_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            StrField &= KamaInsert
                            StrValue &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        StrField &= "Col2020"
                        StrValue &= "@IndeX_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDEGREE))
                    End If
                End If
            End With


            ' When no field is set, both strings are empty and -1 is returned before any SQL runs.
            ' -1 is also the Catch result, so a caller cannot tell the two cases apart by the
            ' return value.
            If StrField.Trim = String.Empty Or StrValue.Trim = String.Empty Then
                Return -1
            End If
            Dim _Str As String = String.Empty
            _Str &= " Insert into Tb89"
            ' Example: with only Text and Index set, the plain branch gives " Insert into Tb89 (
            ' Col2019 , Col2020 ) values ( @TeXt_TbXDEGREE , @IndeX_TbXDEGREE )". Col2017 is never
            ' written here.
            _Str &= " ( " & StrField & " ) values ( " & StrValue & " )"
            _ClsDataBase._StrSql = _Str
            ' The Long from _InsertData is returned unchanged. The path follows the same rule as
            ' in the search.
            Return _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            ' The error is shown, and -1 is returned as for an insert with no fields.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' ویرایش در اطلاعات مدارک تحصیلی
    ''' </summary>
    ''' <param name="InfoClsTbXDEGREEData">اطلاعات مدارک تحصیلی را ارسال کنید</param>
    ''' <returns>True or False</returns>
    Public Function _Update(ByVal InfoClsTbXDEGREEData As ClsTbXDEGREEData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean

        Try
            Dim _Str As String = String.Empty
            ' This is the same comma flag as in _Insert, but here one string _Str holds the
            ' "Column=value" pairs of the Set clause.
            Dim ThereIsPreviewsParameter As Boolean = False
            Dim KamaInsert As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            _Str &= " Update Tb89 Set "
            With InfoClsTbXDEGREEData
                ' The branch rule is the same as in the search and insert.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    '_Code_TbXDEGREE
                    If ._Code_TbXDEGREE <> -1 Then
                        If ThereIsPreviewsParameter = True Then
                            _Str &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        ' The helper gets the column Col2018, the name Code_TbXDEGREE and
                        ' _Update_Value, and its result becomes one Set item.
                        _Str &= ClsGlobal._GetString_EncryptByPassPhrase("Col2018", "Code_TbXDEGREE", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXDEGREE)
                    End If
                    '_Text_TbXDEGREE
                    If ._Text_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            _Str &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        _Str &= ClsGlobal._GetString_EncryptByPassPhrase("Col2019", "TeXt_TbXDEGREE", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDEGREE))
                    End If
                    '_Index_TbXDEGREE
                    If ._Index_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            _Str &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        _Str &= ClsGlobal._GetString_EncryptByPassPhrase("Col2020", "IndeX_TbXDEGREE", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDEGREE))
                    End If
                Else
                    '_Code_TbXDEGREE
                    If ._Code_TbXDEGREE <> -1 Then
                        If ThereIsPreviewsParameter = True Then
                            _Str &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        ' Example: with Code 3 and Index set, the final text is " Update Tb89 Set
                        ' Col2018=@Code_TbXDEGREE , Col2020=@IndeX_TbXDEGREE Where
                        ' Col2017=@Col2017".
                        _Str &= "Col2018=@Code_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(._Code_TbXDEGREE)
                    End If
                    '_Text_TbXDEGREE
                    If ._Text_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            _Str &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        _Str &= "Col2019=@TeXt_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXDEGREE))
                    End If
                    '_Index_TbXDEGREE
                    If ._Index_TbXDEGREE <> String.Empty Then
                        If ThereIsPreviewsParameter = True Then
                            _Str &= KamaInsert
                        End If
                        ThereIsPreviewsParameter = True
                        _Str &= "Col2020=@IndeX_TbXDEGREE"
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXDEGREE")
                        _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXDEGREE))
                    End If
                End If
                ' With no field to set, the method returns False before any SQL runs. Otherwise "
                ' Set " would be followed directly by the Where clause.
                If Not ThereIsPreviewsParameter Then Return False
                ' The row is chosen only by Col2017. Its parameter is added last, after all Set
                ' parameters, so the lists follow the order in which the placeholders appear in
                ' the text.
                _Str &= " Where Col2017=@Col2017"
                _ClsDataBase._lstParameterName.Add("@Col2017")
                _ClsDataBase._lstParameterValue.Add(._ID_TbXDEGREE)
            End With
            _ClsDataBase._StrSql = _Str
            ' The Boolean from _ExecuteData is returned unchanged, with the path passed under the
            ' same rule as the other methods.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' حذف از اطلاعات مدارک تحصیلی
    ''' </summary>
    ''' <param name="NSerial">کد سریال</param>
    ''' <returns>True or False</returns>	
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            ' NSerial is a Long and is written into the text as a number, with no parameter lists.
            ' Every row whose Col2017 equals it is removed.
            _ClsDataBase._StrSql = " Delete From Tb89 Where Col2017  =  " & NSerial
            ' Unlike the other methods, _StrPath is forwarded as given even when _Var_TypeDataBase
            ' is None.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            ' The error is shown, and False is returned, the same value as a failed execution.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try

    End Function
End Class
