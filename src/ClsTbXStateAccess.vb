Public Class ClsTbXStateAccess
    Public Function _Search_ClsTbXStateData(ByVal InfoClsTbXStateData As ClsTbXStateData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXStateData
        Try
            ' Collects only the WHERE conditions; the SELECT and FROM parts go straight into
            ' ObjDb._StrSql, and the two are joined once at the end.
            Dim Sqlstr As String = String.Empty
            Dim ObjDb As New ClsDataBase
            With InfoClsTbXStateData
                ' The pass-phrase form is chosen only when the caller passes no database type, so
                ' any explicit type, even for the same server kind, takes the plain branch below.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ObjDb._StrSql &= " Select " & ClsTbXStateData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    ObjDb._StrSql &= " From Tb110"
                    ' A code of -1 marks "not set", so a real code of -1 can never be used as a
                    ' filter here.
                    If ._Code_TbXState <> -1 Then
                        ' The " And " separator is added only after the first condition, so the
                        ' clause never starts with a dangling And.
                        If Sqlstr <> String.Empty Then Sqlstr &= " And "
                        Sqlstr &= ClsGlobal._GetString_DecryptByPassPhrase("Col2104", "Code_TbXState", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Parameter names and values are added as a pair at the same moment; the
                        ' two lists must stay the same length and in the same order for the
                        ' binding in ClsDataBase to line up.
                        ObjDb._lstParameterName.Add("@Code_TbXState") : ObjDb._lstParameterValue.Add(._Code_TbXState)
                    End If
                    If ._Text_TbXState <> String.Empty Then
                        If Sqlstr <> String.Empty Then Sqlstr &= " And "
                        Sqlstr &= ClsGlobal._GetString_DecryptByPassPhrase("Col2105", "Text_TbXState", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Text and index values pass through ClsGlobal._FixFarsi_Hokm before
                        ' binding; _Insert and _Update do the same, so stored and searched values
                        ' get the same treatment.
                        ObjDb._lstParameterName.Add("@Text_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXState))
                    End If
                    If ._Index_TbXState <> String.Empty Then
                        If Sqlstr <> String.Empty Then Sqlstr &= " And "
                        Sqlstr &= ClsGlobal._GetString_DecryptByPassPhrase("Col2106", "Index_TbXState", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ObjDb._lstParameterName.Add("@Index_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXState))
                    End If
                Else
                    ' The plain form selects columns via the _Select_Source_By_Caption return type
                    ' and compares each column directly to its parameter.
                    ObjDb._StrSql &= " Select " & ClsTbXStateData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    ObjDb._StrSql &= " From Tb110"
                    If ._Code_TbXState <> -1 Then
                        If Sqlstr <> String.Empty Then Sqlstr &= " And "
                        Sqlstr &= "Col2104=@Code_TbXState"
                        ObjDb._lstParameterName.Add("@Code_TbXState") : ObjDb._lstParameterValue.Add(._Code_TbXState)
                    End If
                    If ._Text_TbXState <> String.Empty Then
                        If Sqlstr <> String.Empty Then Sqlstr &= " And "
                        Sqlstr &= "Col2105=@Text_TbXState"
                        ObjDb._lstParameterName.Add("@Text_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXState))
                    End If
                    If ._Index_TbXState <> String.Empty Then
                        If Sqlstr <> String.Empty Then Sqlstr &= " And "
                        Sqlstr &= "Col2106=@Index_TbXState"
                        ObjDb._lstParameterName.Add("@Index_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXState))
                    End If
                End If
                ' The ID test sits outside both branches, so it is applied the same way on either
                ' path; an ID equal to Nothing (its type's default) adds no filter.
                If ._ID_TbXState <> Nothing Then
                    If Sqlstr <> String.Empty Then Sqlstr &= " And "
                    Sqlstr &= "Col2103=@ID_TbXState"
                    ObjDb._lstParameterName.Add("@ID_TbXState") : ObjDb._lstParameterValue.Add(._ID_TbXState)
                End If
            End With
            ' WHERE is appended only if at least one condition was built.
            If Sqlstr <> String.Empty Then ObjDb._StrSql &= " WHERE " & Sqlstr
            ' When no database type is given the path is forced to "", so _StrPath only matters
            ' together with an explicit type.
            Return ObjDb._ReadData(New ClsTbXStateData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' On failure the caller gets a new, unfilled ClsTbXStateData rather than Nothing, so
            ' it must not treat a non-null result as proof that the read worked.
            Return New ClsTbXStateData
        End Try

    End Function

    ''' <summary>
    ''' Builds an INSERT from the InfoTable fields that are set, keeping the column list and the
    ''' value list in step. Returns -1 when no field is set or when an exception is caught;
    ''' otherwise it returns what ClsDataBase._InsertData gives back.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXStateData As ClsTbXStateData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' HasField says whether a column has already been written, so Comma is put before every
        ' column except the first, in both StrField and StrValue.
        Dim HasField As Boolean = False
        Const Comma As String = " , "
        Try
            Dim ObjDb As New ClsDataBase
            Dim StrField As String = String.Empty
            Dim StrValue As String = String.Empty
            With InfoClsTbXStateData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXState <> -1 Then
                        If HasField Then : StrField &= Comma : StrValue &= Comma : End If
                        HasField = True
                        StrField &= "Col2104"
                        ' On this path the value text comes from _GetString_EncryptByPassPhrase
                        ' with _Insert_Value, and the parameter name is still added below, so the
                        ' produced text is expected to refer to @Code_TbXState.
                        StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXState", "Code_TbXState", ClsGlobal._TypeItem._Insert_Value)
                        ObjDb._lstParameterName.Add("@Code_TbXState") : ObjDb._lstParameterValue.Add(._Code_TbXState)
                    End If
                    If ._Text_TbXState <> String.Empty Then
                        If HasField Then : StrField &= Comma : StrValue &= Comma : End If
                        HasField = True
                        StrField &= "Col2105"
                        StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXState", "Text_TbXState", ClsGlobal._TypeItem._Insert_Value)
                        ObjDb._lstParameterName.Add("@Text_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXState))
                    End If
                    If ._Index_TbXState <> String.Empty Then
                        If HasField Then : StrField &= Comma : StrValue &= Comma : End If
                        HasField = True
                        StrField &= "Col2106"
                        StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXState", "Index_TbXState", ClsGlobal._TypeItem._Insert_Value)
                        ObjDb._lstParameterName.Add("@Index_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXState))
                    End If
                Else
                    If ._Code_TbXState <> -1 Then
                        If HasField Then : StrField &= Comma : StrValue &= Comma : End If
                        HasField = True
                        StrField &= "Col2104"
                        ' The plain path puts the parameter name itself into the VALUES list.
                        StrValue &= "@Code_TbXState"
                        ObjDb._lstParameterName.Add("@Code_TbXState") : ObjDb._lstParameterValue.Add(._Code_TbXState)
                    End If
                    If ._Text_TbXState <> String.Empty Then
                        If HasField Then : StrField &= Comma : StrValue &= Comma : End If
                        HasField = True
                        StrField &= "Col2105"
                        StrValue &= "@Text_TbXState"
                        ObjDb._lstParameterName.Add("@Text_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXState))
                    End If
                    If ._Index_TbXState <> String.Empty Then
                        If HasField Then : StrField &= Comma : StrValue &= Comma : End If
                        HasField = True
                        StrField &= "Col2106"
                        StrValue &= "@Index_TbXState"
                        ObjDb._lstParameterName.Add("@Index_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXState))
                    End If
                End If
            End With
            ' With no set fields both lists stay empty, and the method returns -1 without touching
            ' the database.
            If StrField.Trim = String.Empty Or StrValue.Trim = String.Empty Then Return -1
            Dim Str As String = String.Empty
            Str &= " Insert into Tb110"
            ' For example, if only text and index are set on the plain path, this gives "Insert
            ' into Tb110 ( Col2105 , Col2106 ) values ( @Text_TbXState , @Index_TbXState )".
            Str &= " ( " & StrField & " ) values ( " & StrValue & " )"
            ObjDb._StrSql = Str
            Return ObjDb._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Builds "Update Tb110 Set ..." from the set fields and always limits it to the row whose
    ''' Col2103 equals the InfoTable's ID. Returns False when no field is set or an exception
    ''' occurs; otherwise it returns the result of _ExecuteData.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXStateData As ClsTbXStateData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Const Comma As String = " , "
        Try
            Dim Str As String = String.Empty
            Dim HasField As Boolean = False
            Dim ObjDb As New ClsDataBase
            ' The SET assignments are appended directly after this prefix, with Comma between
            ' them.
            Str &= " Update Tb110 " & "Set "
            With InfoClsTbXStateData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXState <> -1 Then
                        If HasField = True Then
                            Str &= Comma
                        End If
                        HasField = True
                        ' On this path each assignment text comes from
                        ' _GetString_EncryptByPassPhrase with _Update_Value, given the column name
                        ' and the parameter name.
                        Str &= ClsGlobal._GetString_EncryptByPassPhrase("Col2104", "Code_TbXState", ClsGlobal._TypeItem._Update_Value)
                        ObjDb._lstParameterName.Add("@Code_TbXState") : ObjDb._lstParameterValue.Add(._Code_TbXState)
                    End If
                    If ._Text_TbXState <> String.Empty Then
                        If HasField = True Then
                            Str &= Comma
                        End If
                        HasField = True
                        Str &= ClsGlobal._GetString_EncryptByPassPhrase("Col2105", "Text_TbXState", ClsGlobal._TypeItem._Update_Value)
                        ObjDb._lstParameterName.Add("@Text_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXState))
                    End If
                    If ._Index_TbXState <> String.Empty Then
                        If HasField = True Then
                            Str &= Comma
                        End If
                        HasField = True
                        Str &= ClsGlobal._GetString_EncryptByPassPhrase("Col2106", "Index_TbXState", ClsGlobal._TypeItem._Update_Value)
                        ObjDb._lstParameterName.Add("@Index_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXState))
                    End If

                Else
                    If ._Code_TbXState <> -1 Then
                        If HasField = True Then
                            Str &= Comma
                        End If
                        HasField = True
                        ' For example, with only the code set, the final text becomes "Update
                        ' Tb110 Set Col2104=@Code_TbXState Where Col2103=@Col2103".
                        Str &= "Col2104=@Code_TbXState"
                        ObjDb._lstParameterName.Add("@Code_TbXState") : ObjDb._lstParameterValue.Add(._Code_TbXState)
                    End If
                    If ._Text_TbXState <> String.Empty Then
                        If HasField = True Then
                            Str &= Comma
                        End If
                        HasField = True
                        Str &= "Col2105=@Text_TbXState"
                        ObjDb._lstParameterName.Add("@Text_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXState))
                    End If
                    If ._Index_TbXState <> String.Empty Then
                        If HasField = True Then
                            Str &= Comma
                        End If
                        HasField = True
                        Str &= "Col2106=@Index_TbXState"
                        ObjDb._lstParameterName.Add("@Index_TbXState") : ObjDb._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXState))
                    End If
                End If
                ' Returning before the WHERE is added means an InfoTable with nothing set never
                ' sends a statement whose SET list is empty.
                If Not HasField Then Return False
                Str &= " Where Col2103=@Col2103"
                ' Unlike the search, the ID is bound here without any check, so the caller must
                ' fill _ID_TbXState with the target row's key.
                ObjDb._lstParameterName.Add("@Col2103") : ObjDb._lstParameterValue.Add(._ID_TbXState)
            End With
            ObjDb._StrSql = Str
            ' As in the other methods, _StrPath is passed only when an explicit database type is
            ' given.
            Return ObjDb._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the Tb110 row whose Col2103 equals NSerial and returns _ExecuteData's result, or
    ''' False after an exception.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim ObjDb As New ClsDataBase
            ' NSerial is a Long, so it is written straight into the SQL text as digits, with no
            ' parameter.
            ObjDb._StrSql = " Delete From Tb110 Where Col2103  =  " & NSerial
            ' Here _StrPath is passed exactly as given, with no IIf based on the database type as
            ' in the other methods.
            Return ObjDb._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
End Class
