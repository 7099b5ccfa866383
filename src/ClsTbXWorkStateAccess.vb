' Builds parameterized SQL for the Tb112 table and hands it to ClsDataBase to search, insert,
' update or delete one set of work-state rows. Each method except _Delete reads a
' ClsTbXWorkStateData.InfoTable and adds a column only when its field differs from its "unset"
' value (-1 for the code, empty string for text and index, 0 for the ID). Each such column adds a
' SQL fragment plus a matching pair in the parallel _lstParameterName/_lstParameterValue lists. A
' branch picks between ClsGlobal pass-phrase helper fragments and plain "Col=@Param" fragments.
' Errors are shown in a message box and turned into a default return value.
Option Explicit On

''' <summary>
''' Holds no state between calls: every method creates its own ClsDataBase, so SQL text and
''' parameter lists never leak from one call to the next.
''' </summary>
Public Class ClsTbXWorkStateAccess
    ''' <summary>
    ''' متد جستجو رکورد جدولTbXWorkState موجود در اطلاعات
    ''' </summary>
    ''' <param name="InfoClsTbXWorkStateData">اطلاعات جستجو اشیا معادل تمامی فیلد های جدول</param>
    ''' <param name="_Var_TypeDataBase">مکان جستجو</param>
    ''' <param name="_StrPath">آدرس فایل یا نام سرور در صورت استفاده</param>
    ''' <returns>مقادیر جستجو در قالب یک شی برگشت داده می شود</returns>
    Public Function _Search_ClsTbXWorkStateData(ByVal InfoClsTbXWorkStateData As ClsTbXWorkStateData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXWorkStateData
        Try
            ' Collects the WHERE terms; each new term is prefixed with " And " only when one
            ' already exists, so the first term has no leading connector.
            Dim _StrCondition As String = String.Empty
            Dim _ClsDataBase As New ClsDataBase
            With InfoClsTbXWorkStateData
                ' The helper-fragment branch runs only when no target database is passed and the
                ' current database is Network or Local_SqlExperss; any explicit target, or any
                ' other current database, takes the plain-fragment branch below.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list also comes from ClsTbXWorkStateData.GetSqlCommand, with a
                    ' return type matching the branch, so the columns read agree with the way
                    ' conditions are written.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXWorkStateData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    _ClsDataBase._StrSql &= " From Tb112"
                    ' -1 is the "no filter" value for the code; any other number, including 0,
                    ' becomes a condition.
                    If ._Code_TbXWorkState <> -1 Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        ' The helper gets the column name, the parameter name and the item type,
                        ' and its result is used as the condition text, so the parameter name
                        ' given here must match the one added to the list on the next line.
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2112", "Code_TbXWorkState", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(._Code_TbXWorkState)
                    End If
                    If ._Text_TbXWorkState <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2113", "TeXt_TbXWorkState", ClsGlobal._TypeItem._Select_Condition)
                        ' Text values go through ClsGlobal._FixFarsi_Hokm before binding, the same
                        ' step _Insert and _Update apply, so searched and stored text are prepared
                        ' alike.
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXWorkState))
                    End If
                    If ._Index_TbXWorkState <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2114", "IndeX_TbXWorkState", ClsGlobal._TypeItem._Select_Condition)
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXWorkState))
                    End If
 
                Else
                    ' Plain branch: conditions are written directly as "Column=@Parameter" with
                    ' the same parameter names as the branch above.
                    _ClsDataBase._StrSql &= " Select " & ClsTbXWorkStateData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    _ClsDataBase._StrSql &= " From Tb112"
                    If ._Code_TbXWorkState <> -1 Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= "Col2112=@Code_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(._Code_TbXWorkState)
                    End If
                    If ._Text_TbXWorkState <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= "Col2113=@TeXt_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXWorkState))
                    End If
                    ' Example for this branch: Code=5, Text="", Index="" and ID=3 give " Select
                    ' ... From Tb112 WHERE Col2112=@Code_TbXWorkState And
                    ' Col2111=@ID_TbXWorkState" with the values 5 and 3 bound in that order.
                    If ._Index_TbXWorkState <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= "Col2114=@IndeX_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXWorkState))
                    End If
 
                End If
                ' The ID filter is added after either branch and is always plain; 0 means "no ID
                ' filter".
                If ._ID_TbXWorkState <> 0 Then
                    If _StrCondition <> String.Empty Then _StrCondition &= " And "
                    _StrCondition &= "Col2111=@ID_TbXWorkState" : _ClsDataBase._lstParameterName.Add("@ID_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(._ID_TbXWorkState)
                End If
            End With
            ' With no filter at all the query has no WHERE clause and reads every row of Tb112.
            If _StrCondition <> String.Empty Then
                _ClsDataBase._StrSql &= " WHERE " & _StrCondition
            End If
            ' An empty path is passed when no target database is given, so ClsDataBase falls back
            ' to its own current connection; otherwise _StrPath is forwarded. The result is cast
            ' back to ClsTbXWorkStateData.
            Return CType(_ClsDataBase._ReadData(New ClsTbXWorkStateData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), ClsTbXWorkStateData)
        Catch ex As Exception
            ' On any exception the user sees the message, and the caller gets an empty new object
            ' rather than an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXWorkStateData
        End Try
    End Function
    ''' <summary>
    ''' افزودن اطلاعات به جدول TbXWorkState
    ''' </summary>
    ''' <param name="InfoClsTbXWorkStateData">اطلاعات رکورد جدید مطابق جدول</param>
    ''' <param name="_Var_TypeDataBase">مکان ایجاد رکورد جدید</param>
    ''' <param name="_StrPath">آدرس فایل یا نام سرور در صورت استفاده</param>
    ''' <returns>شماره رکورد جدید در صورت انجام صحیح عملیات، 1- در صورت بروز خطا</returns>
    ''' <remarks>میتوانید ناموفق بودن عمل را از کد 1- تشخیص دهید</remarks>
    Public Function _Insert(ByVal InfoClsTbXWorkStateData As ClsTbXWorkStateData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            Dim _ExistColumn As Boolean = False
            ' Separator placed between both the column list and the value list, so the two lists
            ' stay aligned position by position.
            Dim _StrSpace_Insert As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            Dim _StrField As String = String.Empty
            Dim _StrParameter As String = String.Empty
            With InfoClsTbXWorkStateData
                ' Same branch rule as in the search: helper-built value expressions only when no
                ' target is given and the current database is Network or Local_SqlExperss.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXWorkState <> -1 Then
                        ' _ExistColumn records that an earlier column was added, so the separator
                        ' is written before every column except the first.
                        If _ExistColumn Then _StrField &= _StrSpace_Insert : _StrParameter &= _StrSpace_Insert
                        ' In this branch the value slot is the expression returned by the
                        ' pass-phrase helper, while the column list still gets the plain column
                        ' name.
                        _ExistColumn = True : _StrField &= "Col2112" : _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXWorkState", "Code_TbXWorkState", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(._Code_TbXWorkState)
                    End If
                    If ._Text_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrField &= _StrSpace_Insert : _StrParameter &= _StrSpace_Insert
                        _ExistColumn = True : _StrField &= "Col2113" : _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("TeXt_TbXWorkState", "TeXt_TbXWorkState", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXWorkState))
                    End If
                    If ._Index_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrField &= _StrSpace_Insert : _StrParameter &= _StrSpace_Insert
                        _ExistColumn = True : _StrField &= "Col2114" : _StrParameter &= ClsGlobal._GetString_EncryptByPassPhrase("IndeX_TbXWorkState", "IndeX_TbXWorkState", ClsGlobal._TypeItem._Insert_Value)
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXWorkState))
                    End If
 
                Else
                    If ._Code_TbXWorkState <> -1 Then
                        If _ExistColumn Then _StrField &= _StrSpace_Insert : _StrParameter &= _StrSpace_Insert
                        _ExistColumn = True : _StrField &= "Col2112" : _StrParameter &= "@Code_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(._Code_TbXWorkState)
                    End If
                    ' Example: Code=-1, Text="A" and Index="B" give "( Col2113 , Col2114 ) values
                    ' ( @TeXt_TbXWorkState , @IndeX_TbXWorkState )".
                    If ._Text_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrField &= _StrSpace_Insert : _StrParameter &= _StrSpace_Insert
                        _ExistColumn = True : _StrField &= "Col2113" : _StrParameter &= "@TeXt_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXWorkState))
                    End If
                    If ._Index_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrField &= _StrSpace_Insert : _StrParameter &= _StrSpace_Insert
                        _ExistColumn = True : _StrField &= "Col2114" : _StrParameter &= "@IndeX_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXWorkState))
                    End If
 
                End If
                ' With no field set there is nothing to insert, and -1 is returned without
                ' touching the database, the same value as the error path.
                If _StrField.Trim = String.Empty Or _StrParameter.Trim = String.Empty Then Return -1
                Dim _StrSql As String = String.Empty
                _StrSql &= " Insert into Tb112"
                ' Col2111 is never listed, so the insert does not supply the ID value that _Update
                ' and _Delete match on.
                _StrSql &= " ( " & _StrField & " ) values ( " & _StrParameter & " )"
                _ClsDataBase._StrSql = _StrSql
            End With
            ' The value from _InsertData is returned unchanged as the documented record number;
            ' the path rule matches the search.
            Return _ClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' ویرایش اطلاعات جدول TbXWorkState
    ''' </summary>
    ''' <param name="InfoClsTbXWorkStateData">اطلاعات رکورد ویرایش شده مطابق با جدول</param>
    ''' <param name="_Var_TypeDataBase">مکان رکورد مورد نظر</param>
    ''' <param name="_StrPath">آدرس فایل یا نام سرور در صورت استفاده</param>
    ''' <returns>
    ''' وضعیت موفقیت آمیز بودن عمل
    ''' </returns>
    Public Function _Update(ByVal InfoClsTbXWorkStateData As ClsTbXWorkStateData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrSql As String = String.Empty
            Dim _ExistColumn As Boolean = False
            Dim _StrSpace_Insert As String = " , "
            Dim _ClsDataBase As New ClsDataBase
            ' The SET list is appended directly to this statement text, with " , " between
            ' assignments.
            _StrSql &= " Update Tb112 Set "
            With InfoClsTbXWorkStateData
                ' Same branch rule as in the other methods; here the helper returns the whole
                ' assignment for a column.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXWorkState <> -1 Then
                        If _ExistColumn Then _StrSql &= _StrSpace_Insert
                        _ExistColumn = True : _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2112", "Code_TbXWorkState", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@Code_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(._Code_TbXWorkState)
                    End If
                    If ._Text_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrSql &= _StrSpace_Insert
                        _ExistColumn = True : _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2113", "TeXt_TbXWorkState", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXWorkState))
                    End If
                    If ._Index_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrSql &= _StrSpace_Insert
                        _ExistColumn = True : _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2114", "IndeX_TbXWorkState", ClsGlobal._TypeItem._Update_Value)
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXWorkState))
                    End If
 
                Else
                    If ._Code_TbXWorkState <> -1 Then
                        If _ExistColumn Then _StrSql &= _StrSpace_Insert
                        _ExistColumn = True : _StrSql &= "Col2112=@Code_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@Code_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(._Code_TbXWorkState)
                    End If
                    If ._Text_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrSql &= _StrSpace_Insert
                        _ExistColumn = True : _StrSql &= "Col2113=@TeXt_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@TeXt_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXWorkState))
                    End If
                    If ._Index_TbXWorkState <> String.Empty Then
                        If _ExistColumn Then _StrSql &= _StrSpace_Insert
                        _ExistColumn = True : _StrSql &= "Col2114=@IndeX_TbXWorkState"
                        _ClsDataBase._lstParameterName.Add("@IndeX_TbXWorkState") : _ClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXWorkState))
                    End If
 
                End If
                ' Returns False without running SQL when no field is set, so an update never sends
                ' "Set" with an empty list.
                If Not _ExistColumn Then Return False
                ' The WHERE clause is always added and matches Col2111 against the ID field, even
                ' when the ID is 0.
                _StrSql &= " Where Col2111=@Col2111"
                ' The ID is bound last, under the name @Col2111, after all SET parameters.
                _ClsDataBase._lstParameterName.Add("@Col2111") : _ClsDataBase._lstParameterValue.Add(._ID_TbXWorkState)
            End With
            _ClsDataBase._StrSql = _StrSql
            ' The Boolean from _ExecuteData is returned as the success state; the path rule
            ' matches the other methods.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            ' Nothing converts to False for a Boolean return, so callers see a failure.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' حذف اطلاعات جدول TbXWorkState به ازای یک رکورد مشخص
    ''' </summary>
    ''' <param name="NSerial">کلید رکورد مورد نظر برای حذف</param>
    ''' <param name="_Var_TypeDataBase">مکان رکورد مورد نظر</param>
    ''' <param name="_StrPath">آدرس فایل یا نام سرور در صورت استفاده</param>
    ''' <returns> فرمان انجام شده یا نشده
    ''' </returns>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ClsDataBase As New ClsDataBase
            ' The key is written into the SQL text as its decimal string rather than bound through
            ' the parameter lists, so no parameters are added here.
            _ClsDataBase._StrSql = " Delete From Tb112 Where Col2111  =  " & CStr(NSerial)
            ' _StrPath is passed as given, without the empty-path substitution the other methods
            ' make when no target database is specified.
            Return _ClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            ' As in _Update, Nothing becomes False after the error message is shown.
            Return Nothing
        End Try
    End Function
 
End Class
