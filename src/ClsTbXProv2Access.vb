' Builds and runs SQL against table Tb103 for search, insert, update and delete, mapping the
' InfoTable fields _ID_TbXProv2, _Code_TbXProv2, _Text_TbXProv2 and _Index_TbXProv2 to columns
' Col2075 through Col2078. Search, insert and update each fill a new ClsDataBase with statement
' text in _StrSql and parallel parameter name and value lists, then pass it to _ReadData,
' _InsertData or _ExecuteData; delete writes its statement directly. A field is used only when it
' differs from its unset value: -1 for the code, an empty string for text and index, and 0 for the
' ID in search. When no database type is passed and ClsGlobal._Current_DataBase is Network or
' Local_SqlExperss, column expressions come from ClsGlobal pass-phrase helpers instead of plain
' Col=@Param text. Each method catches exceptions, shows them in a message box and returns a
' default value.
Imports System.Data.SqlClient
Public Class ClsTbXProv2Access

    ''' <summary>
    ''' Returns the rows of Tb103 that match every filled field of the InfoTable, joined with And.
    ''' If no field is filled, no WHERE clause is added and the whole table is read.
    ''' </summary>
    Public Function _Search_ClsTbXProv2Data(ByVal InfoClsTbXProv2Data As ClsTbXProv2Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXProv2Data
        Try
            ' Collects the conditions. The leading " And " is added only when something is already
            ' present, so the first condition never starts with a connector.
            Dim _StrCondition As String = String.Empty
            ' Each parameter name is added together with its value, so the two lists stay aligned
            ' by index. Adding to one list without the other would pair names with the wrong
            ' values.
            Dim _ObjClsDataBase As New ClsDataBase

            With InfoClsTbXProv2Data
                ' The helper branch is taken only when the caller passes no database type. An
                ' explicit type, even Network, always gets the plain branch. Both branches use the
                ' same parameter names, so only the SQL text differs.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The select list also depends on the branch:
                    ' _Select_Source_By_DecryptByPassPhrase here and _Select_Source_By_Caption in
                    ' the plain branch.
                    _ObjClsDataBase._StrSql &= " Select " & ClsTbXProv2Data.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)

                    _ObjClsDataBase._StrSql &= " From Tb103"

                    ' -1 marks the code as unset, so a real code of -1 can never be searched for.
                    If ._Code_TbXProv2 <> -1 Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        ' The condition text comes from the helper, given the column and the
                        ' parameter name. It still refers to @Code_TbXProv2, which is added just
                        ' below.
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2076", "Code_TbXProv2", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ObjClsDataBase._lstParameterName.Add("@Code_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(._Code_TbXProv2)
                    End If

                    If ._Text_TbXProv2 <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2077", "Text_TbXProv2", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ObjClsDataBase._lstParameterName.Add("@Text_TbXProv2")
                        ' The text value goes through ClsGlobal._FixFarsi_Hokm before it is bound.
                        ' Insert and update do the same, so stored and searched values are handled
                        ' alike.
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXProv2))
                    End If

                    If ._Index_TbXProv2 <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col2078", "Index_TbXProv2", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ObjClsDataBase._lstParameterName.Add("@Index_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXProv2))
                    End If

                Else
                    _ObjClsDataBase._StrSql &= " Select " & ClsTbXProv2Data.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)

                    _ObjClsDataBase._StrSql &= " From Tb103"

                    If ._Code_TbXProv2 <> -1 Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        ' Example, plain branch: code 5, empty text, index "A" and ID 0 give
                        ' "WHERE Col2076=@Code_TbXProv2 And Col2078=@Index_TbXProv2". The names
                        ' are [@Code_TbXProv2, @Index_TbXProv2] and the values are [5, fixed "A"].
                        _StrCondition &= "Col2076=@Code_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Code_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(._Code_TbXProv2)
                    End If

                    If ._Text_TbXProv2 <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= "Col2077=@Text_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Text_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXProv2))
                    End If

                    If ._Index_TbXProv2 <> String.Empty Then
                        If _StrCondition <> String.Empty Then _StrCondition &= " And "
                        _StrCondition &= "Col2078=@Index_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Index_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXProv2))
                    End If

                End If
                ' The ID filter is outside both branches, so it is always plain text. 0 means no
                ' ID filter.
                If ._ID_TbXProv2 <> 0 Then
                    If _StrCondition <> String.Empty Then _StrCondition &= " And "
                    _StrCondition &= "Col2075=@ID_TbXProv2"
                    _ObjClsDataBase._lstParameterName.Add("@ID_TbXProv2")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TbXProv2)
                End If

            End With
            ' The WHERE keyword is written only when at least one condition exists.
            If _StrCondition <> String.Empty Then _ObjClsDataBase._StrSql &= " WHERE " & _StrCondition

            ' When no database type is given, an empty path is passed; otherwise the caller's path
            ' is passed. _ReadData fills the new ClsTbXProv2Data, and the result is cast back to
            ' that type.
            Return CType(_ObjClsDataBase._ReadData(New ClsTbXProv2Data, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False), ClsTbXProv2Data)

        Catch ex As Exception
            ' On any error the user sees the message, and the caller gets an empty new
            ' ClsTbXProv2Data instead of an exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXProv2Data
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row made of the filled fields and returns whatever _InsertData returns. It
    ''' returns -1 when no field is filled or an error occurs. The ID column Col2075 is never
    ''' written here.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXProv2Data As ClsTbXProv2Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' _HasData decides whether a comma goes in front of the next column and value. The
            ' field list and the value list always grow together, so their positions match.
            Dim _HasData As Boolean = False
            Dim _StrComma As String = " , "
            Dim _ObjClsDataBase As New ClsDataBase
            Dim _StrField As String = String.Empty
            Dim _StrValue As String = String.Empty
            Dim _StrSql As String = String.Empty

            With InfoClsTbXProv2Data

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXProv2 <> -1 Then
                        If _HasData = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _HasData = True
                        _StrField &= "Col2076"
                        ' In the helper branch, the value expression comes from
                        ' ClsGlobal._GetString_EncryptByPassPhrase rather than a bare parameter
                        ' name. The parameter @Code_TbXProv2 is still bound below.
                        _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXProv2", "Code_TbXProv2", ClsGlobal._TypeItem._Insert_Value)
                        _ObjClsDataBase._lstParameterName.Add("@Code_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(._Code_TbXProv2)
                    End If

                    If ._Text_TbXProv2 <> String.Empty Then
                        If _HasData = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _HasData = True
                        _StrField &= "Col2077"
                        _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXProv2", "Text_TbXProv2", ClsGlobal._TypeItem._Insert_Value)
                        _ObjClsDataBase._lstParameterName.Add("@Text_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXProv2))
                    End If

                    If ._Index_TbXProv2 <> String.Empty Then
                        If _HasData = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _HasData = True
                        _StrField &= "Col2078"
                        _StrValue &= ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXProv2", "Index_TbXProv2", ClsGlobal._TypeItem._Insert_Value)
                        _ObjClsDataBase._lstParameterName.Add("@Index_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXProv2))
                    End If

                Else
                    If ._Code_TbXProv2 <> -1 Then
                        If _HasData = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _HasData = True
                        _StrField &= "Col2076"
                        ' Example: code -1, text "x", index "y" give fields "Col2077 , Col2078"
                        ' and values "@Text_TbXProv2 , @Index_TbXProv2".
                        _StrValue &= "@Code_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Code_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(._Code_TbXProv2)
                    End If

                    If ._Text_TbXProv2 <> String.Empty Then
                        If _HasData = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _HasData = True
                        _StrField &= "Col2077"
                        _StrValue &= "@Text_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Text_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXProv2))
                    End If

                    If ._Index_TbXProv2 <> String.Empty Then
                        If _HasData = True Then
                            _StrField &= _StrComma
                            _StrValue &= _StrComma
                        End If
                        _HasData = True
                        _StrField &= "Col2078"
                        _StrValue &= "@Index_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Index_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXProv2))
                    End If

                End If
            End With


            ' Both strings are filled together, so they are either both empty or both filled. This
            ' check stops an INSERT with empty column lists from being sent.
            If _StrField.Trim = String.Empty Or _StrValue.Trim = String.Empty Then Return -1


            _StrSql = String.Empty
            _StrSql &= " Insert into Tb103"
            ' The statement is built only after all three fields have been checked, because the
            ' column and value lists are complete only at that point.
            _StrSql &= " ( " & _StrField & " ) values ( " & _StrValue & " )"
            _ObjClsDataBase._StrSql = _StrSql

            ' The path is handled as in search: an empty string when no database type is given.
            Return _ObjClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception
            ' Returns the same -1 as the no-data case, so callers cannot tell an error from an
            ' empty input by the return value.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function


    ''' <summary>
    ''' Updates the filled fields of the row whose Col2075 equals _ID_TbXProv2. Unfilled fields keep
    ''' their stored values.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXProv2Data As ClsTbXProv2Data.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _StrSql As String = String.Empty
            Dim _HasData As Boolean = False
            Dim _StrComma As String = " , "
            Dim _ObjClsDataBase As New ClsDataBase

            ' The SET items are appended directly after this prefix, with " , " between them.
            _StrSql &= " Update Tb103 Set "

            With InfoClsTbXProv2Data
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    If ._Code_TbXProv2 <> -1 Then
                        If _HasData = True Then _StrSql &= _StrComma
                        _HasData = True
                        ' In the helper branch, each SET item comes whole from
                        ' ClsGlobal._GetString_EncryptByPassPhrase with the _Update_Value kind. It
                        ' is given the column and the parameter name, and the parameter is still
                        ' bound below.
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2076", "Code_TbXProv2", ClsGlobal._TypeItem._Update_Value)
                        _ObjClsDataBase._lstParameterName.Add("@Code_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(._Code_TbXProv2)
                    End If

                    If ._Text_TbXProv2 <> String.Empty Then
                        If _HasData = True Then _StrSql &= _StrComma
                        _HasData = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2077", "Text_TbXProv2", ClsGlobal._TypeItem._Update_Value)
                        _ObjClsDataBase._lstParameterName.Add("@Text_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXProv2))
                    End If

                    If ._Index_TbXProv2 <> String.Empty Then
                        If _HasData = True Then _StrSql &= _StrComma
                        _HasData = True
                        _StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2078", "Index_TbXProv2", ClsGlobal._TypeItem._Update_Value)
                        _ObjClsDataBase._lstParameterName.Add("@Index_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXProv2))
                    End If

                Else
                    If ._Code_TbXProv2 <> -1 Then
                        If _HasData = True Then _StrSql &= _StrComma
                        _HasData = True
                        _StrSql &= "Col2076=@Code_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Code_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(._Code_TbXProv2)
                    End If

                    If ._Text_TbXProv2 <> String.Empty Then
                        If _HasData = True Then _StrSql &= _StrComma
                        _HasData = True
                        _StrSql &= "Col2077=@Text_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Text_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXProv2))
                    End If

                    If ._Index_TbXProv2 <> String.Empty Then
                        If _HasData = True Then _StrSql &= _StrComma
                        _HasData = True
                        _StrSql &= "Col2078=@Index_TbXProv2"
                        _ObjClsDataBase._lstParameterName.Add("@Index_TbXProv2")
                        _ObjClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXProv2))
                    End If

                End If

                ' The row filter is added in every case, even when _ID_TbXProv2 is 0. Its
                ' parameter is named @Col2075, unlike the @ID_TbXProv2 name used in search.
                _StrSql &= " Where Col2075=@Col2075"
                _ObjClsDataBase._lstParameterName.Add("@Col2075")
                _ObjClsDataBase._lstParameterValue.Add(._ID_TbXProv2)

            End With


            ' The statement is stored before the _HasData check, but it runs only when at least
            ' one SET item was written.
            _ObjClsDataBase._StrSql = _StrSql

            ' With no filled field nothing is sent and False is returned.
            If _HasData = False Then Return False

            ' Otherwise True or False comes from _ExecuteData. An exception shows a message and returns
            ' False.
            Return _ObjClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath), False)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Deletes the rows whose Col2075 equals NSerial.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim _ObjClsDataBase As New ClsDataBase
            ' NSerial is a Long, so it is written into the text as a number and no parameter lists
            ' are used.
            _ObjClsDataBase._StrSql = " Delete From Tb103 Where Col2075  =  " & NSerial
            ' Unlike the other methods, _StrPath is passed as given, even when no database type is
            ' set.
            Return _ObjClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)

        Catch ex As Exception
            ' Errors show the message and return False, the same result as a delete that
            ' _ExecuteData reports as failed.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function


End Class
