Public Class ClsTbXPostAccess
    ''' <summary>
    ''' Returns the result of ClsDataBase._ReadData for the Tb102 rows matching every field set in
    ''' the InfoTable. With no field set, no WHERE is added and the whole table is read. The
    ''' optional database type and path are handed on to _ReadData, and the path is dropped when the
    ''' type is None.
    ''' </summary>
    Public Function _Search_ClsTbXPostData(ByVal InfoClsTbXPostData As ClsTbXPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXPostData
        Try
            ' The With block lets the field tests below read the InfoTable members directly.
            With InfoClsTbXPostData

                ' Collects the conditions joined with " And ". It stays empty when no field is
                ' set, and that later decides whether a WHERE is appended at all.
                Dim _StrWhere As String = String.Empty
                ' A new ClsDataBase per call holds the SQL text and the two parallel parameter
                ' lists. Each Add to the names list is paired with an Add to the values list in
                ' the same order, so the nth name binds the nth value.
                Dim db As New ClsDataBase

                ' The encrypted-column branch is taken only when the caller leaves the type at
                ' None and the global current database is Network or Local_SqlExperss. An explicit
                ' type, or any other current database, falls to the plain branch in the Else. VB
                ' And/Or evaluate both sides here, which only costs a comparison.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
                And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The select list comes from ClsTbXPostData.GetSqlCommand in its decrypting
                    ' form, so the returned columns match the encrypted storage this branch reads.
                    db._StrSql += " Select " & ClsTbXPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    db._StrSql += " From Tb102"

                    ' -1 is the "not given" marker for the numeric code. Any other value, zero
                    ' included, adds a condition.
                    If ._Code_TbXPost <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        ' The condition text is produced by
                        ' ClsGlobal._GetString_DecryptByPassPhrase from the column name and the
                        ' parameter name without @. The parameter added next must be named
                        ' "@Code_TbXPost" to bind to it.
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2071", "Code_TbXPost", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    ' An empty string skips the text filter. A Nothing string also compares equal
                    ' to String.Empty in VB, so it is skipped too.
                    If ._Text_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2072", "Text_TbXPost", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Text_TbXPost")
                        ' Text values pass through ClsGlobal._FixFarsi_Hokm before binding, as
                        ' Insert and Update do, so a search compares against text prepared the
                        ' same way it was written.
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2073", "Index_TbXPost", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    ' Rasteh uses the same -1 marker as the code field.
                    If ._Rasteh_TbXPost <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Col2074", "Rasteh_TbXPost", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Rasteh_TbXPost")
                        db._lstParameterValue.Add(._Rasteh_TbXPost)
                    End If

                Else
                    ' In the plain branch, the caption-form select list is used with direct
                    ' column=@parameter comparisons and no pass-phrase wrapping.
                    db._StrSql += " Select " & ClsTbXPostData.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    db._StrSql += " From Tb102"

                    If ._Code_TbXPost <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        ' Example: Code 5, empty text and index, and Rasteh 3 give " Select ...
                        ' From Tb102 WHERE Col2071=@Code_TbXPost And Col2074=@Rasteh_TbXPost",
                        ' with names [@Code_TbXPost, @Rasteh_TbXPost] and values [5, 3].
                        _StrWhere += "Col2071=@Code_TbXPost"
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    If ._Text_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2072=@Text_TbXPost"
                        db._lstParameterName.Add("@Text_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2073=@Index_TbXPost"
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    If ._Rasteh_TbXPost <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2074=@Rasteh_TbXPost"
                        db._lstParameterName.Add("@Rasteh_TbXPost")
                        db._lstParameterValue.Add(._Rasteh_TbXPost)
                    End If

                End If

                ' The ID filter is added after either branch and compares the plain column Col2070
                ' on both paths. Comparing with Nothing in VB tests against the type's default
                ' value, so an ID equal to that default (zero for a number) counts as not given.
                If ._ID_TbXPost <> Nothing Then
                    If _StrWhere <> String.Empty Then
                        _StrWhere += " And "
                    End If
                    _StrWhere += "Col2070=@ID_TbXPost"
                    db._lstParameterName.Add("@ID_TbXPost")
                    db._lstParameterValue.Add(._ID_TbXPost)
                End If

                ' Only a non-empty condition list adds WHERE; otherwise every row of Tb102 is
                ' read.
                If _StrWhere <> String.Empty Then
                    db._StrSql += " WHERE " & _StrWhere
                End If

                ' A new ClsTbXPostData is passed to _ReadData as its target, and _ReadData's
                ' result is returned. The path is forced to "" when the type is None, so _StrPath
                ' only matters with an explicit type.
                Return db._ReadData(New ClsTbXPostData, _Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

            End With
        Catch ex As Exception
            ' Any exception, whether from building the text or from the read, is shown to the user
            ' in a message box instead of being rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' Callers get an empty ClsTbXPostData on failure, the same shape as a search that
            ' matched nothing.
            Return New ClsTbXPostData
        End Try
    End Function
    ''' <summary>
    ''' Uses the same filtering scheme as _Search_ClsTbXPostData, but over Tb102 joined to Tb105 on
    ''' the post's Rasteh column equal to Tb105.Col2085. The result goes into a ClsTbXPostView. It
    ''' also accepts filters on the Tb105 code and text.
    ''' </summary>
    Public Function _Search_ClsTbXPostView(ByVal InfoClsTbXPostView As ClsTbXPostView.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbXPostView
        Try
            With InfoClsTbXPostView

                Dim _StrWhere As String = String.Empty
                Dim db As New ClsDataBase

                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
                And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    db._StrSql += " Select " & ClsTbXPostView.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    db._StrSql += " From Tb102"
                    ' The inner join keeps only posts that have a matching Tb105 row, so a post
                    ' whose Rasteh value has no Tb105 entry never appears here.
                    db._StrSql += " inner join Tb105 on "
                    ' Both join columns are decrypted with the pass phrase held in
                    ' ClsDataBase._Keys and converted to nvarchar(MAX) before comparison. The join
                    ' therefore matches on the decrypted values, not on the stored encrypted
                    ' bytes.
                    db._StrSql += "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb102.Col2074))"
                    db._StrSql += "=convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb105.Col2085))"

                    If ._Code_TbXPost <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        ' Columns are qualified with their table on this path because both tables
                        ' take part in the query.
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Tb102.Col2071", "Code_TbXPost", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    If ._Text_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Tb102.Col2072", "Text_TbXPost", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Text_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Tb102.Col2073", "Index_TbXPost", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    ' The Tb105 code filter targets Tb105.Col2085, the same column used in the
                    ' join, so it selects posts by their Rasteh value.
                    If ._Code_TbXRasteh <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Tb105.Col2085", "Code_TbXRasteh", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Code_TbXRasteh")
                        db._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += ClsGlobal._GetString_DecryptByPassPhrase("Tb105.Col2086", "Text_TbXRasteh", ClsGlobal._TypeItem._Select_Condition)
                        db._lstParameterName.Add("@Text_TbXRasteh")
                        ' Text_TbXRasteh is bound as given, with no _FixFarsi_Hokm step, unlike
                        ' the Tb102 text fields.
                        db._lstParameterValue.Add(._Text_TbXRasteh)
                    End If


                Else
                    ' The plain branch uses the caption form of ClsTbXPostView.GetSqlCommand.
                    db._StrSql += " Select " & ClsTbXPostView.GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    db._StrSql += " From Tb102"
                    ' The same two columns are joined directly here, with no decryption.
                    db._StrSql += " inner join Tb105 on "
                    db._StrSql += "Tb102.Col2074"
                    db._StrSql += "=Tb105.Col2085"

                    If ._Code_TbXPost <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2071=@Code_TbXPost"
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    If ._Text_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2072=@Text_TbXPost"
                        db._lstParameterName.Add("@Text_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2073=@Index_TbXPost"
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    If ._Code_TbXRasteh <> -1 Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2085=@Code_TbXRasteh"
                        db._lstParameterName.Add("@Code_TbXRasteh")
                        db._lstParameterValue.Add(._Code_TbXRasteh)
                    End If

                    If ._Text_TbXRasteh <> String.Empty Then
                        If _StrWhere <> String.Empty Then
                            _StrWhere += " And "
                        End If
                        _StrWhere += "Col2086=@Text_TbXRasteh"
                        db._lstParameterName.Add("@Text_TbXRasteh")
                        db._lstParameterValue.Add(._Text_TbXRasteh)
                    End If

                End If

                ' As in the data search, the ID filter comes after the branch-specific conditions
                ' and uses the unqualified Col2070.
                If ._ID_TbXPost <> Nothing Then
                    If _StrWhere <> String.Empty Then
                        _StrWhere += " And "
                    End If
                    _StrWhere += "Col2070=@ID_TbXPost"
                    db._lstParameterName.Add("@ID_TbXPost")
                    db._lstParameterValue.Add(._ID_TbXPost)
                End If

                If _StrWhere <> String.Empty Then
                    db._StrSql += " WHERE " & _StrWhere
                End If

                ' Here _StrPath is passed to _ReadData as given, with no IIf on the type.
                Return db._ReadData(New ClsTbXPostView, _Var_TypeDataBase, _StrPath)

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' On failure, callers get an empty ClsTbXPostView.
            Return New ClsTbXPostView
        End Try
    End Function
    ''' <summary>
    ''' Inserts one Tb102 row holding only the fields that are set, and returns the Long from
    ''' ClsDataBase._InsertData. It returns -1 when no field is set or an exception occurs. Col2070
    ''' is not written by this method.
    ''' </summary>
    Public Function _Insert(ByVal InfoClsTbXPostData As ClsTbXPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Try
            ' The flag stays False until the first column is written, so separators go between
            ' items and never before the first. It is shared by the field list and the value list,
            ' so both get the same number of commas.
            Dim _flag_Add_Comma As Boolean = False
            Dim _StrAddComma As String = " , "

            Dim db As New ClsDataBase
            Dim _StrF As String = String.Empty
            Dim _StrV As String = String.Empty
            With InfoClsTbXPostData

                ' The branch choice matches the searches: pass-phrase values are used only for an
                ' unspecified type with a Network or Local_SqlExperss current database.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
                And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' Each block, under one test, appends to the field text, the value text and
                    ' both parameter lists, keeping all four in step.
                    If ._Code_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2071"
                        ' On the encrypted branch, the value text comes from
                        ' ClsGlobal._GetString_EncryptByPassPhrase in its insert form, while the
                        ' field list still gets the bare column name.
                        _StrV += ClsGlobal._GetString_EncryptByPassPhrase("Code_TbXPost", "Code_TbXPost", ClsGlobal._TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    If ._Text_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2072"
                        _StrV += ClsGlobal._GetString_EncryptByPassPhrase("Text_TbXPost", "Text_TbXPost", ClsGlobal._TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Text_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2073"
                        _StrV += ClsGlobal._GetString_EncryptByPassPhrase("Index_TbXPost", "Index_TbXPost", ClsGlobal._TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    If ._Rasteh_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2074"
                        _StrV += ClsGlobal._GetString_EncryptByPassPhrase("Rasteh_TbXPost", "Rasteh_TbXPost", ClsGlobal._TypeItem._Insert_Value)
                        db._lstParameterName.Add("@Rasteh_TbXPost")
                        db._lstParameterValue.Add(._Rasteh_TbXPost)
                    End If


                Else
                    ' The plain branch writes the parameter names themselves as the values.
                    If ._Code_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2071"
                        ' Example: only Code 5 and Rasteh 3 set give " Insert into Tb102 ( Col2071
                        ' , Col2074 ) values ( @Code_TbXPost , @Rasteh_TbXPost )", with values [5,
                        ' 3].
                        _StrV += "@Code_TbXPost"
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    If ._Text_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2072"
                        _StrV += "@Text_TbXPost"
                        db._lstParameterName.Add("@Text_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2073"
                        _StrV += "@Index_TbXPost"
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    If ._Rasteh_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            _StrF += _StrAddComma
                            _StrV += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        _StrF += "Col2074"
                        _StrV += "@Rasteh_TbXPost"
                        db._lstParameterName.Add("@Rasteh_TbXPost")
                        db._lstParameterValue.Add(._Rasteh_TbXPost)
                    End If


                End If


                ' With no field set, both lists are empty and -1 is returned before any database
                ' call. A blank InfoTable therefore never sends an INSERT with empty column lists.
                If _StrF.Trim = String.Empty Or _StrV.Trim = String.Empty Then
                    Return -1
                End If

                Dim StrSql As String = String.Empty
                StrSql += " Insert into Tb102"
                ' The field and value lists are built in the same order by the same If blocks, so
                ' the nth column pairs with the nth value.
                StrSql += " ( " & _StrF & " ) values ( " & _StrV & " )"

                db._StrSql = StrSql
                ' The path is dropped when the type is None, the same as in the data search.
                Return db._InsertData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            ' An exception also yields -1, so callers cannot tell it apart from "nothing to
            ' insert" by the return value.
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Updates the Tb102 rows whose Col2070 equals the InfoTable's ID, setting only the fields that
    ''' are set, and returns what _ExecuteData returns. It returns False when no field is set or an
    ''' exception occurs.
    ''' </summary>
    Public Function _Update(ByVal InfoClsTbXPostData As ClsTbXPostData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim StrSql As String = String.Empty


            ' The flag both signals that a separator is needed and, at the end, records that at
            ' least one assignment was written.
            Dim _flag_Add_Comma As Boolean = False
            Dim _StrAddComma As String = " , "
            Dim db As New ClsDataBase

            ' "Set" starts the statement before any field is known. If no field is added, this
            ' text is abandoned by the early return below.
            StrSql += " Update Tb102 Set "
            With InfoClsTbXPostData
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
               And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    If ._Code_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        ' On the encrypted branch, the assignment text is made by
                        ' ClsGlobal._GetString_EncryptByPassPhrase from the column and parameter
                        ' names in its update form.
                        StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2071", "Code_TbXPost", ClsGlobal._TypeItem._Update_Value)
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    If ._Text_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2072", "Text_TbXPost", ClsGlobal._TypeItem._Update_Value)
                        db._lstParameterName.Add("@Text_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2073", "Index_TbXPost", ClsGlobal._TypeItem._Update_Value)
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    If ._Rasteh_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2074", "Rasteh_TbXPost", ClsGlobal._TypeItem._Update_Value)
                        db._lstParameterName.Add("@Rasteh_TbXPost")
                        db._lstParameterValue.Add(._Rasteh_TbXPost)
                    End If


                Else
                    If ._Code_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        ' Example: with only Text set, the result is " Update Tb102 Set
                        ' Col2072=@Text_TbXPost Where Col2070=@Col2070", binding _FixFarsi_Hokm of
                        ' the text and then the ID.
                        StrSql += "Col2071=@Code_TbXPost"
                        db._lstParameterName.Add("@Code_TbXPost")
                        db._lstParameterValue.Add(._Code_TbXPost)
                    End If

                    If ._Text_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        StrSql += "Col2072=@Text_TbXPost"
                        db._lstParameterName.Add("@Text_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Text_TbXPost))
                    End If

                    If ._Index_TbXPost <> String.Empty Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        StrSql += "Col2073=@Index_TbXPost"
                        db._lstParameterName.Add("@Index_TbXPost")
                        db._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(._Index_TbXPost))
                    End If

                    If ._Rasteh_TbXPost <> -1 Then
                        If _flag_Add_Comma = True Then
                            StrSql += _StrAddComma
                        End If
                        _flag_Add_Comma = True
                        StrSql += "Col2074=@Rasteh_TbXPost"
                        db._lstParameterName.Add("@Rasteh_TbXPost")
                        db._lstParameterValue.Add(._Rasteh_TbXPost)
                    End If

                End If


                ' With no assignment, nothing runs and False is returned, since a Set with nothing
                ' after it would not form a valid statement.
                If Not _flag_Add_Comma Then Return False
                StrSql += " Where Col2070=@Col2070"
                db._lstParameterName.Add("@Col2070")
                ' The ID is added last, so it is the final entry in both parameter lists. Unlike
                ' the searches, it is bound whatever its value, so a default ID targets whatever
                ' rows hold that value in Col2070.
                db._lstParameterValue.Add(._ID_TbXPost)
                db._StrSql = StrSql
                ' The path is again forced to "" when the type is None.
                Return db._ExecuteData(_Var_TypeDataBase, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, "", _StrPath))
            End With
        Catch ex As Exception
            ' Errors are shown in a message box and reported to the caller only as False.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the Tb102 rows whose Col2070 equals NSerial. It returns the Boolean from
    ''' _ExecuteData, or False on an exception.
    ''' </summary>
    Public Function _Delete(ByVal NSerial As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Try
            Dim db As New ClsDataBase
            ' The statement is the same for every database type, because Col2070 is compared
            ' directly in every method here.
            db._StrSql = " Delete From Tb102 Where Col2070  =  @Col2070"
            db._lstParameterName.Add("@Col2070")
            db._lstParameterValue.Add(NSerial)
            ' Both the type and the path are passed on as given, with no IIf on the path.
            Return db._ExecuteData(_Var_TypeDataBase, _StrPath)
        Catch ex As Exception
            ' As in the other methods, the message box is the only trace of the exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
End Class
