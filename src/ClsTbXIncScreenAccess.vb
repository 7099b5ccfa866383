' Provides search, insert, update and delete for table Tb94, turning a
' ClsTbXIncScreenData.InfoTable into SQL text plus matching parameter-name and parameter-value
' lists on a ClsDataBase that is created per call. Each method except delete picks a decrypting or
' encrypting form of its column text through ClsGlobal helpers, but only when no database type is
' passed and the global current database is Network or Local_SqlExperss; otherwise it writes plain
' Col=@Param text. A code of -1, an empty text and, in search, an ID of 0 mean "not given" and are
' skipped. Any exception is reported in a message box and replaced by a fallback return value.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' The class keeps no state between calls, because every method builds a fresh ClsDataBase.
''' </summary>
Public Class ClsTbXIncScreenAccess
    ''' <summary>
    ''' خواندن کلاس مشخصات 
    ''' </summary>
    ''' <param name="InfoClsTbXIncScreenData">یک آبجکت از کلاس مشخصات می باشد</param>
    ''' <returns>برمیگرداند ClsTbXIncScreenData</returns>
    Public Function _Search_ClsTbXIncScreenData(ByVal InfoClsTbXIncScreenData As ClsTbXIncScreenData.InfoTable _
                                           , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                           , Optional ByVal _StrPath As String = "") As ClsTbXIncScreenData
        ' Given filters are joined with And in the order code, text, ID. With none given, the
        ' SELECT has no WHERE and covers all of Tb94. Example on the plain branch:
        ' _Code_TbXIncScreen = -1, _Text_TbXIncScreen = "b" and _ID_TbXIncScreen = 4 give "...
        ' From Tb94 WHERE Col2038=@TeXt_TbXIncScreen And Col2036=@ID_TbXIncScreen", with two names
        ' and two values in that order.
        Try

            ' StrWhere gathers conditions only. The " WHERE " keyword is added once, at the end,
            ' if it is not empty.
            Dim StrWhere As String = String.Empty
            Dim oClsDataBase As New ClsDataBase
            With InfoClsTbXIncScreenData

                ' An explicit _Var_TypeDataBase, whatever its value, always selects the plain
                ' branch. Only None combined with a Network or Local_SqlExperss current database
                ' selects the decrypting one.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    oClsDataBase._StrSql += " Select " & ClsTbXIncScreenData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    oClsDataBase._StrSql += " From Tb94"
                    If ._Code_TbXIncScreen <> -1 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' The helper builds the condition text from the column name and the
                        ' parameter name, and the parameter list gets that same name with @ in
                        ' front.
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2037", "Code_TbXIncScreen", ClsGlobal._TypeItem._Select_Condition)
                        oClsDataBase._lstParameterName.Add("@Code_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXIncScreen)
                    End If
                    If ._Text_TbXIncScreen <> String.Empty Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        ' The parameter is spelled @TeXt_TbXIncScreen, with that casing, in every
                        ' method of this class. The condition text and the parameter list must
                        ' keep using the same spelling if it is renamed.
                        StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2038", "TeXt_TbXIncScreen", ClsGlobal._TypeItem._Select_Condition)
                        oClsDataBase._lstParameterName.Add("@TeXt_TbXIncScreen")
                        ' The text is passed through ClsGlobal._FixFarsi_Hokm before being bound,
                        ' just as insert and update do for this field.
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIncScreen))
                    End If

                Else
                    oClsDataBase._StrSql += " Select " & ClsTbXIncScreenData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    oClsDataBase._StrSql += " From Tb94"
                    If ._Code_TbXIncScreen <> -1 Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2037=@Code_TbXIncScreen"
                        oClsDataBase._lstParameterName.Add("@Code_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXIncScreen)
                    End If
                    If ._Text_TbXIncScreen <> String.Empty Then
                        If StrWhere <> String.Empty Then StrWhere += " And "
                        StrWhere += "Col2038=@TeXt_TbXIncScreen"
                        oClsDataBase._lstParameterName.Add("@TeXt_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIncScreen))
                    End If
                End If
                ' The ID condition is shared by both branches and always plain. Its "not given"
                ' value is 0, unlike the -1 used for the code.
                If ._ID_TbXIncScreen <> 0 Then
                    If StrWhere <> String.Empty Then StrWhere += " And "
                    StrWhere += "Col2036=@ID_TbXIncScreen"
                    oClsDataBase._lstParameterName.Add("@ID_TbXIncScreen")
                    oClsDataBase._lstParameterValue.Add(._ID_TbXIncScreen)
                End If
            End With
            If StrWhere <> String.Empty Then oClsDataBase._StrSql += " WHERE " & StrWhere
            ' The path is replaced with an empty string unless an explicit database type was
            ' passed. _ReadData fills the new ClsTbXIncScreenData, and the Object it returns is
            ' cast back to that type.
            Return CType(oClsDataBase._ReadData(New ClsTbXIncScreenData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath)), ClsTbXIncScreenData)


        Catch ex As Exception
            ' On failure a new ClsTbXIncScreenData is returned after the message, so the caller
            ' never receives Nothing from this method.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbXIncScreenData
        End Try
    End Function

    ''' <summary>
    ''' وارد کردن کلاس مشخصات 
    ''' </summary>
    ''' <param name="InfoClsTbXIncScreenData">یک آبجکت از کلاس مشخصات می باشد</param>
    ''' <returns>برمیگرداند شماره شناسایی را</returns>
    Public Function _Insert(ByVal InfoClsTbXIncScreenData As ClsTbXIncScreenData.InfoTable _
                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                    , Optional ByVal _StrPath As String = "") As Long
        ' _ID_TbXIncScreen is not part of the insert. Only the code and text fields can become
        ' columns. Example with both set on the plain branch: " Insert into Tb94 ( Col2037 ,
        ' Col2038 ) values ( @Code_TbXIncScreen , @TeXt_TbXIncScreen )", with the code first in
        ' both parameter lists.
        Try


            ' ValueKey turns True after the first column, and from then on each new column and
            ' value is preceded by " , ".
            Dim ValueKey As Boolean = False
            Dim Value As String = " , "
            Dim oClsDataBase As New ClsDataBase

            Dim Field As String = String.Empty
            Dim Values As String = String.Empty
            With InfoClsTbXIncScreenData
                ' The branch test matches search. The encrypting helper writes the value text
                ' here, while Field always gets the bare column name.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXIncScreen <> -1 Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2037"
                        ' The insert form passes the parameter name twice to the helper; update
                        ' passes the column name and then the parameter name.
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXIncScreen", "Code_TbXIncScreen", ClsGlobal._TypeItem._Insert_Value)
                        oClsDataBase._lstParameterName.Add("@Code_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXIncScreen)
                    End If
                    If ._Text_TbXIncScreen <> String.Empty Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2038"
                        Values += ClsGlobal._GetString_EncryptByPassPhrase("TeXt_TbXIncScreen", "TeXt_TbXIncScreen", ClsGlobal._TypeItem._Insert_Value)
                        oClsDataBase._lstParameterName.Add("@TeXt_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIncScreen))
                    End If
                Else
                    If ._Code_TbXIncScreen <> -1 Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2037"
                        Values += "@Code_TbXIncScreen"
                        oClsDataBase._lstParameterName.Add("@Code_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXIncScreen)
                    End If
                    If ._Text_TbXIncScreen <> String.Empty Then
                        If ValueKey = True Then
                            Field += Value
                            Values += Value
                        End If
                        ValueKey = True
                        Field += "Col2038"
                        Values += "@TeXt_TbXIncScreen"
                        oClsDataBase._lstParameterName.Add("@TeXt_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIncScreen))
                    End If
                End If
            End With
            ' If neither field is set, -1 is returned without touching the database. This is the
            ' same value the Catch block uses for a failed insert.
            If Field.Trim = String.Empty Or Values.Trim = String.Empty Then Return -1

            Dim StrWhere As String = String.Empty
            StrWhere += " Insert into Tb94"
            StrWhere += " ( " & Field & " ) values ( " & Values & " )"
            oClsDataBase._StrSql = StrWhere
            ' Whatever Long _InsertData produces is returned to the caller unchanged.
            Return oClsDataBase._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' ویرایش کلاس مشخصات 
    ''' </summary>
    ''' <param name="InfoClsTbXIncScreenData">یک آبجکت از کلاس مشخصات می باشد</param>
    ''' <returns>برمیگرداند درست یا غلط</returns>
    Public Function _Update(ByVal InfoClsTbXIncScreenData As ClsTbXIncScreenData.InfoTable _
                    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                    , Optional ByVal _StrPath As String = "") As Boolean
        ' Only set fields become assignments, and the key clause always uses _ID_TbXIncScreen,
        ' even when it is 0. Example on the plain branch: _Code_TbXIncScreen = 2,
        ' _Text_TbXIncScreen = "" and _ID_TbXIncScreen = 9 give " Update Tb94 Set
        ' Col2037=@Code_TbXIncScreen Where Col2036=@Col2036", with the values 2 and 9 in that
        ' order.
        Try

            ' StrWhere holds the full UPDATE text, not just a condition: the header is written
            ' first, then the assignments, then the key clause.
            Dim StrWhere As String = String.Empty
            Dim ValueKey As Boolean = False
            Dim Value As String = " , "
            Dim oClsDataBase As New ClsDataBase

            StrWhere += " Update Tb94 Set "
            With InfoClsTbXIncScreenData
                ' The branch choice uses the same rule as search and insert.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXIncScreen <> -1 Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += ClsGlobal._GetString_EncryptByPassPhrase("Col2037", "Code_TbXIncScreen", ClsGlobal._TypeItem._Update_Value)
                        oClsDataBase._lstParameterName.Add("@Code_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXIncScreen)
                    End If
                    If ._Text_TbXIncScreen <> String.Empty Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += ClsGlobal._GetString_EncryptByPassPhrase("Col2038", "TeXt_TbXIncScreen", ClsGlobal._TypeItem._Update_Value)
                        oClsDataBase._lstParameterName.Add("@TeXt_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIncScreen))
                    End If
                Else
                    If ._Code_TbXIncScreen <> -1 Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += "Col2037=@Code_TbXIncScreen"
                        oClsDataBase._lstParameterName.Add("@Code_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(._Code_TbXIncScreen)
                    End If
                    If ._Text_TbXIncScreen <> String.Empty Then
                        If ValueKey = True Then
                            StrWhere += Value
                        End If
                        ValueKey = True
                        StrWhere += "Col2038=@TeXt_TbXIncScreen"
                        oClsDataBase._lstParameterName.Add("@TeXt_TbXIncScreen")
                        oClsDataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXIncScreen))
                    End If
                End If

                ' With nothing to assign, False is returned before the key clause and before any
                ' database call, which keeps an incomplete " Update Tb94 Set " from being
                ' executed.
                If Not ValueKey Then Return False
                StrWhere += " Where Col2036=@Col2036"
                ' The key parameter is added after all assignment parameters, so every name keeps
                ' the index of its value.
                oClsDataBase._lstParameterName.Add("@Col2036")
                oClsDataBase._lstParameterValue.Add(._ID_TbXIncScreen)

            End With
            oClsDataBase._StrSql = StrWhere
            ' The Boolean from _ExecuteData is passed back as the method's result.
            Return oClsDataBase._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

        Catch ex As Exception
            ' A failed update shows the message and returns False, the same value as an update
            ' with nothing to set.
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
        ' Removes rows whose Col2036 equals NSerial, the column that search and update use for the
        ' ID. The number is concatenated into the text, so no parameters are added. _StrPath is
        ' handed on as given, without the blanking used in the other methods.
        Try

            Dim oClsDataBase As New ClsDataBase
            oClsDataBase._StrSql = " Delete From Tb94 Where Col2036  =  " & NSerial

            Return oClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' Any exception is shown in a message box and the delete reports False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function

End Class
