' Reads, inserts, updates and deletes rows of table Tb94 by building SQL text and handing it to a
' new ClsDataBase, together with parallel lists of parameter names and values. The search, insert
' and update methods each choose between two SQL shapes. When no database type is passed and
' ClsGlobal._Current_DataBase is Network or Local_SqlExperss, column text comes from ClsGlobal's
' _GetString_DecryptByPassPhrase or _GetString_EncryptByPassPhrase helpers; otherwise plain
' Col=@Param pairs are written. InfoTable fields count only when they differ from their sentinels:
' -1 for _Code_TbXInc, an empty string for _Text_TbXInc and, in search, 0 for _ID_TbXInc. Every
' method catches its own exceptions, shows them in a message box and returns a fallback value
' instead of rethrowing.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The class has no fields. Each method creates its own ClsDataBase, so separate calls never share
''' SQL text or parameter lists.
''' </summary>
Public Class ClsTbXIncAccess
    ''' <summary>
    ''' خواندن کلاس مشخصات 
    ''' </summary>
    ''' <param name="InfoClsTbXIncData">یک آبجکت از کلاس مشخصات می باشد</param>
    ''' <returns>برمیگرداند ClsTbXIncData</returns>
    Public Function _Search_ClsTbXIncData(ByVal InfoClsTbXIncData As ClsTbXIncData.InfoTable _
                                           , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                           , Optional ByVal _StrPath As String = "") As ClsTbXIncData
        ' Filters are joined with And in a fixed order: code, text, then ID. If all three are at
        ' their sentinels, no WHERE is added and the whole table is read. Example on the plain
        ' branch: _Code_TbXInc = 5, _Text_TbXInc = "" and _ID_TbXInc = 0 give " Select
        ' <GetSqlCommand columns> From Tb93 WHERE Col2034=@Code_TbXInc", with one entry in each
        ' parameter list.
        Try

            ' Conditions are gathered here rather than in _StrSql, so that " WHERE " is written
            ' once and only when at least one filter was set.
            Dim StrWhere As String = String.Empty
            Dim oClsDataBase As New ClsDataBase
            With InfoClsTbXIncData

                ' The decrypting branch runs only when _Var_TypeDataBase is left at None. Passing
                ' any explicit type, even Network or Local_SqlExperss, always leads to the plain
                ' branch.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list comes from GetSqlCommand with the
                    ' _Select_Source_By_DecryptByPassPhrase option here, and with
                    ' _Select_Source_By_Caption in the plain branch.
                    oClsDataBase._StrSql += " Select " & ClsTbXIncData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    oClsDataBase._StrSql += " From Tb93"
                    If ._Code_TbXInc <> -1 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2034", "Code_TbXInc", ClsGlobal._TypeItem._Select_Condition)
                        ' Each name and its value are appended together, so both sit at the same
                        ' index in the two lists. The name is the helper's second argument with @
                        ' in front.
                        oClsDataBase._lstParameterName.Add("@Code_TbXInc")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXInc)
                    End If
                    If ._Text_TbXInc <> String.Empty Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2035", "Text_TbXInc", ClsGlobal._TypeItem._Select_Condition)
                        oClsDataBase._lstParameterName.Add("@Text_TbXInc")
                        ' The text goes through ClsGlobal._FixFarsi_Hokm before binding, the same
                        ' step that insert and update apply to this field.
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXInc))
                    End If

                Else
                    oClsDataBase._StrSql += " Select " & ClsTbXIncData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    oClsDataBase._StrSql += " From Tb93"
                    If ._Code_TbXInc <> -1 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2034=@Code_TbXInc"
                        oClsDataBase._lstParameterName.Add("@Code_TbXInc")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXInc)
                    End If
                    If ._Text_TbXInc <> String.Empty Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2035=@Text_TbXInc"
                        oClsDataBase._lstParameterName.Add("@Text_TbXInc")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXInc))
                    End If
                End If
                ' The ID filter sits outside both branches and is always a plain comparison. Its
                ' sentinel is 0, not the -1 used for the code field.
                If ._ID_TbXInc <> 0 Then
                    If StrWhere <> String.Empty Then StrWhere += " And "
                    StrWhere += "Col2033=@ID_TbXInc"
                    oClsDataBase._lstParameterName.Add("@ID_TbXInc")
                    oClsDataBase._lstParameterValue.Add(._ID_TbXInc)
                End If
            End With
            If StrWhere <> String.Empty Then oClsDataBase._StrSql += " WHERE " & StrWhere
            ' IIf blanks _StrPath whenever no database type is given, so a path reaches _ReadData
            ' only together with an explicit type. The Object result is then cast back to
            ' ClsTbXIncData.
            Return CType(oClsDataBase._ReadData(New ClsTbXIncData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), ClsTbXIncData)


        Catch ex As Exception
            ' On any exception the message is shown and a new ClsTbXIncData is returned, so
            ' callers always get an object and never see the exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXIncData
        End Try
    End Function

    ''' <summary>
    ''' وارد کردن کلاس مشخصات 
    ''' </summary>
    ''' <param name="InfoClsTbXIncData">یک آبجکت از کلاس مشخصات می باشد</param>
    ''' <returns>برمیگرداند شماره شناسایی را</returns>
    Public Function _Insert(ByVal InfoClsTbXIncData As ClsTbXIncData.InfoTable _
                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                    , Optional ByVal _StrPath As String = "") As Long
        ' Only fields away from their sentinels become columns, and _ID_TbXInc is never inserted.
        ' Example on the plain branch: _Code_TbXInc = 3 and _Text_TbXInc = "a" give Field "Col2034
        ' , Col2035" and Values "@Code_TbXInc , @Text_TbXInc", so the statement is " Insert into
        ' Tb93 ( Col2034 , Col2035 ) values ( @Code_TbXInc , @Text_TbXInc )".
        Try


            ' ValueKey records whether a column has been added yet, so the " , " separator goes
            ' before every column except the first, in Field and Values alike.
            Dim ValueKey As Boolean = False
            Dim Value As String = " , "
            Dim oClsDataBase As New ClsDataBase

            Dim Field As String = String.Empty
            Dim Values As String = String.Empty
            With InfoClsTbXIncData
                ' The branch rule is the same as in search. Here the encrypting helper supplies
                ' the value text, while the column name is still written plainly into Field.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXInc <> -1 Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2034"
                        ' For insert the helper receives the parameter name as both arguments,
                        ' whereas update passes the column name first.
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXInc", "Code_TbXInc", ClsGlobal._TypeItem._Insert_Value)
                        oClsDataBase._lstParameterName.Add("@Code_TbXInc")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXInc)
                    End If
                    If ._Text_TbXInc <> String.Empty Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2035"
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXInc", "Text_TbXInc", ClsGlobal._TypeItem._Insert_Value)
                        oClsDataBase._lstParameterName.Add("@Text_TbXInc")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXInc))
                    End If
                Else
                    If ._Code_TbXInc <> -1 Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2034"
                        Values += "@Code_TbXInc"
                        oClsDataBase._lstParameterName.Add("@Code_TbXInc")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXInc)
                    End If
                    If ._Text_TbXInc <> String.Empty Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2035"
                        Values += "@Text_TbXInc"
                        oClsDataBase._lstParameterName.Add("@Text_TbXInc")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXInc))
                    End If
                End If
            End With
            ' If both fields are at their sentinels, nothing is sent and -1 is returned. The Catch
            ' block returns the same -1, so callers cannot tell the two cases apart.
            If Field.Trim = String.Empty Or Values.Trim = String.Empty Then Return -1

            Dim StrWhere As String = String.Empty
            StrWhere += " Insert into Tb93"
            StrWhere += " ( " & Field & " ) values ( " & Values & " )"
            oClsDataBase._StrSql = StrWhere
            ' The Long from _InsertData is returned directly, with the path blanked as in search
            ' when no type is given.
            Return oClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' ویرایش کلاس مشخصات 
    ''' </summary>
    ''' <param name="InfoClsTbXIncData">یک آبجکت از کلاس مشخصات می باشد</param>
    ''' <returns>برمیگرداند درست یا غلط</returns>
    Public Function _Update(ByVal InfoClsTbXIncData As ClsTbXIncData.InfoTable _
                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                    , Optional ByVal _StrPath As String = "") As Boolean
        ' Assignments are written only for set fields, so a code of -1 or an empty text leaves
        ' that column unchanged. The row is always chosen by _ID_TbXInc, with no sentinel check.
        ' Example on the plain branch: _Code_TbXInc = -1, _Text_TbXInc = "x" and _ID_TbXInc = 7
        ' give " Update Tb93 Set Col2035=@Text_TbXInc Where Col2033=@Col2033", with @Col2033 bound
        ' to 7.
        Try

            ' Despite its name, StrWhere holds the whole UPDATE statement, built in order: header,
            ' assignments, then the key condition.
            Dim StrWhere As String = String.Empty
            Dim ValueKey As Boolean = False
            Dim Value As String = " , "
            Dim oClsDataBase As New ClsDataBase

            StrWhere += " Update Tb93 Set "
            With InfoClsTbXIncData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXInc <> -1 Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += ClsGlobal._GetString_EncryptByPassPhrase("Col2034", "Code_TbXInc", ClsGlobal._TypeItem._Update_Value)
                        oClsDataBase._lstParameterName.Add("@Code_TbXInc")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXInc)
                    End If
                    If ._Text_TbXInc <> String.Empty Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += ClsGlobal._GetString_EncryptByPassPhrase("Col2035", "Text_TbXInc", ClsGlobal._TypeItem._Update_Value)
                        oClsDataBase._lstParameterName.Add("@Text_TbXInc")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXInc))
                    End If
                Else
                    If ._Code_TbXInc <> -1 Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += "Col2034=@Code_TbXInc"
                        oClsDataBase._lstParameterName.Add("@Code_TbXInc")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXInc)
                    End If
                    If ._Text_TbXInc <> String.Empty Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += "Col2035=@Text_TbXInc"
                        oClsDataBase._lstParameterName.Add("@Text_TbXInc")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXInc))
                    End If
                End If

                ' With no assignment written, the method returns False before the key clause is
                ' added and before any database call, because " Update Tb93 Set " alone is not a
                ' complete statement.
                If ValueKey = False Then Return False

                StrWhere += " Where Col2033=@Col2033"
                ' The key parameter is appended last, after all assignment parameters, which keeps
                ' names and values at matching indexes.
                oClsDataBase._lstParameterName.Add("@Col2033")
                oClsDataBase._lstParameterValue.Add(._ID_TbXInc)

            End With
            oClsDataBase._StrSql = StrWhere
            ' The Boolean from _ExecuteData is returned unchanged.
            Return oClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' حذف کلاس مشخصات 
    ''' </summary>
    ''' <returns>برمیگرداند درست یا غلط</returns>
    Public Function _Delete(ByVal NSerial As Long _
                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                    , Optional ByVal _StrPath As String = "") As Boolean
        ' Deletes the row whose Col2033, the column that search and update use for _ID_TbXInc,
        ' equals NSerial. The Long is concatenated into the statement, so both parameter lists
        ' stay empty. Unlike the other methods, _StrPath is passed to _ExecuteData as given, even
        ' when _Var_TypeDataBase is None.
        Try

            Dim oClsDataBase As New ClsDataBase
            oClsDataBase._StrSql = " Delete From Tb93 Where Col2033  =  " & NSerial

            Return oClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' A failed delete shows the message and reports False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
