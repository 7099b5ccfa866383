' Builds and runs one parameterised UPDATE of Tb85 for the record whose key is held in an
' InfoTable, and writes only the fields that the InfoTable marks as set. _Update checks 45 fields
' in a fixed order. For each field whose value differs from its unset marker, or whose _Update_
' flag is _Yes, it appends a column assignment to the InfoTable's own _StrSql and a matching name
' and value to its two parallel parameter lists, and a flag puts commas between the assignments.
' The assignment text comes either from a ClsGlobal helper or from literal strings, depending on
' the requested and current database types. The WHERE clause on Col1454 comes next; then the
' InfoTable's text and parameters are copied after " Update Tb85 Set " in a new ClsDataBase, and
' the result of its _ExecuteData is returned, while any exception becomes a message box and False.
Partial Public Class ClsTbHeaderHokm580Access


#Region "Edit"

    ''' <summary>
    ''' _Var_TypeDataBase defaults to None and _StrPath to an empty string, and both reach
    ''' _ExecuteData unchanged. Passing any type other than None sends every field through the
    ''' literal fragments in the Else branch, whatever ClsGlobal._Current_DataBase holds. The row
    ''' changed is the one whose Col1454 equals the InfoTable's _Id_TbHeaderHokm580, and that value
    ''' is sent with no default test like the other fields have. The call also changes the
    ''' InfoTable: its _StrSql and parameter lists receive the built assignments and keep them after
    ''' the return.
    ''' </summary>
    Function _Update(ByVal InfoClsTbHeaderHokm580Data As ClsTbHeaderHokm580Data.InfoTable _
                     , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                     , Optional ByVal _StrPath As String = "") As Boolean

        ' Building and running the command share this one Try. An exception from reading the
        ' InfoTable, from the fragment helper or from _ExecuteData ends the same way, with a
        ' message box and False. The caller cannot tell from the result which stage failed, or
        ' whether a False came from _ExecuteData or from an exception.
        Try
            ' This comma flag is False until the first field is chosen and True for the rest of
            ' the call. Each block tests it before appending and sets it afterwards, so the
            ' separator goes before every assignment except the first. Example in the literal
            ' branch with only MSum and Sal chosen: MSum adds "Col1465=@MSum_TbHeaderHokm580" with
            ' no comma, and Sal then adds ",Col1466=@Sal_TbHeaderHokm580". Setting the flag ahead
            ' of the test would put a comma straight after "Set".
            Dim _Boolean_IsAnyFieldForUpdate As Boolean = False
            Dim _Comma As String = ","
            ' A new ClsDataBase on each call holds the final command text and parameter lists that
            ' go to _ExecuteData. Nothing here clears it, so whatever its constructor leaves in
            ' _StrSql or in the lists stays in front of what this method appends.
            Dim _Obj_ClsDataBase As New ClsDataBase

            With _Obj_ClsDataBase
                ' Only this keyword text and the copies made after the inner With are written
                ' straight to the ClsDataBase object. "Set " ends with a space, so the assignment
                ' text copied in later needs no separator of its own.
                ._StrSql &= " Update Tb85 Set "
                ' Inside this inner With, a leading dot resolves to the InfoTable. Every ._StrSql,
                ' ._lstParameterName and ._lstParameterValue below, up to and including the WHERE
                ' clause, therefore appends to the InfoTable's members and not to the ClsDataBase
                ' object. Anything the InfoTable already held in those members stays in front of
                ' the new assignments, so after the copy it sits straight after "Set ".
                With InfoClsTbHeaderHokm580Data

                    ' The helper form is used only when the caller passed None and the current
                    ' database is Network or Local_SqlExperss; the parentheses keep the two Or
                    ' tests together under the And. (None, Network) and (None, Local_SqlExperss)
                    ' take this branch. None with any other current type, or any explicit type
                    ' such as Network, takes the Else branch with literal fragments. Both branches
                    ' test the same fields in the same order, so the parameter lists come out in
                    ' the same order on either path as long as a new field goes into the same
                    ' place in both.
                    If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And _
                        (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
                         ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                        ' Key-like fields such as this one have no _Update_ flag. They are written
                        ' only when they differ from their type's default, so this method cannot
                        ' set them back to that default. Id_TbPrs, ID_TbUser and ID_TbH580 below
                        ' follow the same rule.
                        If ._ID_TbHeaderHokm580_Transfer <> Nothing Then
                            ' In this first block the flag is still False, so no comma is added
                            ' here. The test stays so that the block still works if another block
                            ' is ever placed above it.
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ' The helper receives the column name, the parameter name without its
                            ' @, and _TypeItem._Update_Value, and its result is appended as this
                            ' field's assignment. The second argument repeats the name added to
                            ' the list just below, minus the @, so a rename has to touch both
                            ' strings.
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1458", "ID_TbHeaderHokm580_Transfer", ClsGlobal._TypeItem._Update_Value)

                            ' Names and values go into two separate lists whose positions pair up.
                            ' Each Add to the name list is followed by exactly one Add to the
                            ' value list for the same field. Dropping or reordering one half of a
                            ' pair moves every later value onto the wrong name.
                            ._lstParameterName.Add("@ID_TbHeaderHokm580_Transfer")
                            ' The value is added as it is read from the InfoTable, with no
                            ' conversion or range check in this method. A value equal to the
                            ' type's default never reaches this line, because the test above
                            ' filters it out.
                            ._lstParameterValue.Add(._ID_TbHeaderHokm580_Transfer)
                        End If
                        ' The member is spelled Id_TbPrs while the parameter string is
                        ' "@ID_TbPrs". VB identifiers ignore case, and only the parameter string
                        ' goes into the command, so the two spellings do not need to agree.
                        If ._Id_TbPrs <> Nothing Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1455", "ID_TbPrs", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@ID_TbPrs")
                            ._lstParameterValue.Add(._Id_TbPrs)
                        End If
                        If ._ID_TbUser <> Nothing Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1457", "ID_TbUser", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@ID_TbUser")
                            ._lstParameterValue.Add(._ID_TbUser)
                        End If
                        ' Text fields are compared with String.Empty, and VB string comparison
                        ' treats Nothing as equal to an empty string, so both count as unset.
                        ' Example: DtEnd = "" with its flag not _Yes skips the column; DtEnd = ""
                        ' with the flag _Yes writes an empty string; DtEnd holding any non-empty
                        ' text writes that text whatever the flag says. Or evaluates both sides,
                        ' so the flag is read even when the first test already decides.
                        If ._DtEnd_TbHeaderHokm580 <> String.Empty Or ._Update_DtEnd_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1460", "DtEnd_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@DtEnd_TbHeaderHokm580")
                            ._lstParameterValue.Add(._DtEnd_TbHeaderHokm580)
                        End If
                        ' The helper argument and the parameter name are both spelled "Dtstart",
                        ' which differs from the member name only in case. They match each other,
                        ' and in the literal branch the fragment uses the same spelling.
                        If ._DtStart_TbHeaderHokm580 <> String.Empty Or ._Update_DtStart_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1459", "Dtstart_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Dtstart_TbHeaderHokm580")
                            ._lstParameterValue.Add(._DtStart_TbHeaderHokm580)
                        End If
                        ' For non-string fields, "<> Nothing" compares with the default of the
                        ' field's type, such as 0 for a number or False for a Boolean. The default
                        ' value itself is therefore written only through the _Update_ flag.
                        ' Example: MSum = 0 with the flag not _Yes is skipped; MSum = 0 with the
                        ' flag _Yes is written as 0; MSum = 1500 is written whatever the flag
                        ' says.
                        If ._MSum_TbHeaderHokm580 <> Nothing Or ._Update_MSum_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1465", "MSum_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@MSum_TbHeaderHokm580")
                            ._lstParameterValue.Add(._MSum_TbHeaderHokm580)
                        End If
                        If ._Per_TbHeaderHokm580 <> Nothing Or ._Update_Per_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1461", "Per_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Per_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Per_TbHeaderHokm580)
                        End If
                        If ._Post_TbHeaderHokm580 <> String.Empty Or ._Update_Post_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1464", "Post_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Post_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Post_TbHeaderHokm580)
                        End If
                        ' This field uses -1 as its unset marker rather than the type's default.
                        ' Example: CodePost_Calrorio = -1 with the flag not _Yes is skipped; -1
                        ' with the flag _Yes writes -1; 5 is written whatever the flag says.
                        ' Col2144 sits out of numeric order among the columns here, which does not
                        ' affect the SQL because each assignment names its own column.
                        If ._CodePost_Calrorio_TbHeaderHokm580 <> -1 Or ._Update_CodePost_Calrorio_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2144", "CodePost_Calrorio_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@CodePost_Calrorio_TbHeaderHokm580")
                            ._lstParameterValue.Add(._CodePost_Calrorio_TbHeaderHokm580)
                        End If
                        If ._RotbeShoghli_TbHeaderHokm580 <> Nothing Or ._Update_RotbeShoghli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1463", "RotbeShoghli_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@RotbeShoghli_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeShoghli_TbHeaderHokm580)
                        End If
                        If ._PerfectTalent_TbHeaderHokm580 <> Nothing Or ._Update_PerfectTalent_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2132", "PerfectTalent_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@PerfectTalent_TbHeaderHokm580")
                            ._lstParameterValue.Add(._PerfectTalent_TbHeaderHokm580)
                        End If
                        If ._Sal_TbHeaderHokm580 <> Nothing Or ._Update_Sal_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1466", "Sal_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Sal_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Sal_TbHeaderHokm580)
                        End If
                        If ._Raste_TbHeaderHokm580 <> Nothing Or ._Update_Raste_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1467", "Raste_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Raste_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Raste_TbHeaderHokm580)
                        End If
                        If ._Tabaghe_TbHeaderHokm580 <> Nothing Or ._Update_Tabaghe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1462", "Tabaghe_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Tabaghe_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Tabaghe_TbHeaderHokm580)
                        End If
                        ' Post_Maghamat is tested against Nothing, while Post above is tested
                        ' against String.Empty. For a String member VB treats the two tests alike,
                        ' and for any other type Nothing means that type's default, so both behave
                        ' as an "is set" check.
                        If ._Post_Maghamat_TbHeaderHokm580 <> Nothing Or ._Update_Post_Maghamat_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1485", "Post_Maghamat_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Post_Maghamat_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Post_Maghamat_TbHeaderHokm580)
                        End If
                        If ._Post_Maghamat_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Post_Maghamat_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1486", "Post_Maghamat_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Post_Maghamat_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Post_Maghamat_Hokm_TbHeaderHokm580)
                        End If
                        If ._Type_TbHeaderHokm580 <> Nothing Or ._Update_Type_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1468", "Type_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Type_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Type_TbHeaderHokm580)
                        End If
                        If ._TypeEstekhdam_TbHeaderHokm580 <> Nothing Or ._Update_TypeEstekhdam_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1472", "TypeEstekhdam_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@TypeEstekhdam_TbHeaderHokm580")
                            ._lstParameterValue.Add(._TypeEstekhdam_TbHeaderHokm580)
                        End If
                        If ._TypeIsar_TbHeaderHokm580 <> Nothing Or ._Update_TypeIsar_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1473", "TypeIsar_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@TypeIsar_TbHeaderHokm580")
                            ._lstParameterValue.Add(._TypeIsar_TbHeaderHokm580)
                        End If
                        ' ID_TbH580 is written only when it is non-default and sits between
                        ' TypeIsar and RotbeHerfei. Its position in the block order decides where
                        ' its assignment appears in the text and where its pair lands in the
                        ' lists. It does not decide which column is set.
                        If ._ID_TbH580 <> Nothing Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1456", "ID_TbH580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@ID_TbH580")
                            ._lstParameterValue.Add(._ID_TbH580)
                        End If
                        If ._RotbeHerfei_TbHeaderHokm580 <> Nothing Or ._Update_RotbeHerfei_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1474", "RotbeHerfei_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@RotbeHerfei_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeHerfei_TbHeaderHokm580)
                        End If
                        If ._Score_TbHeaderHokm580 <> Nothing Or ._Update_Score_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1475", "Score_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Score_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Score_TbHeaderHokm580)
                        End If
                        ' Like every flagged block, this one is chosen by its value or by its
                        ' flag, whichever is true. Clearing the flag does not remove a non-default
                        ' value from the update, so a value meant to be left alone has to sit at
                        ' its type's default as well.
                        If ._Load_From_Personli_TbHeaderHokm580 <> Nothing Or ._Update_Load_From_Personli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1484", "Load_From_Personli_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Load_From_Personli_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Load_From_Personli_TbHeaderHokm580)
                        End If
                        If ._GradeRotbe_TbHeaderHokm580 <> Nothing Or ._Update_GradeRotbe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1476", "GradeRotbe_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@GradeRotbe_TbHeaderHokm580")
                            ._lstParameterValue.Add(._GradeRotbe_TbHeaderHokm580)
                        End If
                        If ._Course_TbHeaderHokm580 <> Nothing Or ._Update_Course_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1471", "Course_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Course_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Course_TbHeaderHokm580)
                        End If
                        If ._ChildNo_TbHeaderHokm580 <> Nothing Or ._Update_ChildNo_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1469", "ChildNo_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@ChildNo_TbHeaderHokm580")
                            ._lstParameterValue.Add(._ChildNo_TbHeaderHokm580)
                        End If
                        If ._Show_None_Calc_TbHeaderHokm580 <> Nothing Or ._Update_Show_None_Calc_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1470", "Show_None_Calc_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Show_None_Calc_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Show_None_Calc_TbHeaderHokm580)
                        End If
                        ' Each "_Hokm" member has its own column and its own flag, separate from
                        ' the plain member with the same stem. Tabaghe writes Col1462 and
                        ' Tabaghe_Hokm writes Col1477, and flagging one does not bring in the
                        ' other.
                        If ._Tabaghe_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Tabaghe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1477", "Tabaghe_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Tabaghe_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Tabaghe_Hokm_TbHeaderHokm580)
                        End If
                        If ._RotbeShoghli_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_RotbeShoghli_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1478", "RotbeShoghli_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@RotbeShoghli_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeShoghli_Hokm_TbHeaderHokm580)
                        End If
                        If ._PerfectTalent_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_PerfectTalent_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2133", "PerfectTalent_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@PerfectTalent_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._PerfectTalent_Hokm_TbHeaderHokm580)
                        End If
                        If ._RotbeHerfei_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_RotbeHerfei_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1479", "RotbeHerfei_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@RotbeHerfei_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeHerfei_Hokm_TbHeaderHokm580)
                        End If
                        If ._GradeRotbe_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_GradeRotbe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1480", "GradeRotbe_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@GradeRotbe_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._GradeRotbe_Hokm_TbHeaderHokm580)
                        End If
                        If ._DarsadZarib_TbHeaderHokm580 <> Nothing Or ._Update_DarsadZarib_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1481", "DarsadZarib_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@DarsadZarib_TbHeaderHokm580")
                            ._lstParameterValue.Add(._DarsadZarib_TbHeaderHokm580)
                        End If
                        If ._Course_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Course_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1482", "Course_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Course_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Course_Hokm_TbHeaderHokm580)
                        End If
                        ' Calculated_Parameter has no _Update_ flag and is written only when it is
                        ' non-empty. An empty string or Nothing leaves the stored value as it is
                        ' rather than clearing it. Current_Parameter below follows the same rule.
                        If ._Calculated_Parameter_TbHeaderHokm580 <> String.Empty Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1488", "Calculated_Parameter_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Calculated_Parameter_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Calculated_Parameter_TbHeaderHokm580)
                        End If
                        If ._Current_Parameter_TbHeaderHokm580 <> String.Empty Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1489", "Current_Parameter_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Current_Parameter_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Current_Parameter_TbHeaderHokm580)
                        End If
                        ' If every field is chosen, this branch adds 45 assignments and 45
                        ' name/value pairs, and the key adds one more pair, giving 46 ahead of
                        ' anything the InfoTable already held. Rank (Col1490) and Rank_Hokm
                        ' (Col1491) are separate columns with separate flags.
                        If ._Rank_TbHeaderHokm580 <> Nothing Or ._Update_Rank_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1490", "Rank_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Rank_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Rank_TbHeaderHokm580)
                        End If
                        If ._Rank_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Rank_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1491", "Rank_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Rank_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Rank_Hokm_TbHeaderHokm580)
                        End If
                        If ._Last_Tadil_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Last_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ' This field's helper argument and parameter name start with an
                            ' underscore ("_Last_Tadil_Hokm_TbHeaderHokm580"), unlike every other
                            ' field here. The literal branch uses
                            ' "@_Last_Tadil_Hokm_TbHeaderHokm580" as well, so all these strings
                            ' agree and have to be renamed together.
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1492", "_Last_Tadil_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@_Last_Tadil_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Last_Tadil_Hokm_TbHeaderHokm580)
                        End If
                        If ._Last_TafavotBandYe98_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1493", "Last_TafavotBandYe98_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Last_TafavotBandYe98_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Last_TafavotBandYe98_Hokm_TbHeaderHokm580)
                        End If
                        If ._Max_Score_Tadil_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1494", "Max_Score_Tadil_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Max_Score_Tadil_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_Tadil_Hokm_TbHeaderHokm580)
                        End If
                        If ._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1495", "Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580)
                        End If
                        ' Max_Score_Tadil (Col2142) and Max_Score_Tadil_Hokm (Col1494) are
                        ' separate members, each tested with its own flag. The same split holds
                        ' for Max_Score_TafavotBandYe98 (Col2143) and its _Hokm form (Col1495).
                        If ._Max_Score_Tadil_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_Tadil_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2142", "Max_Score_Tadil_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Max_Score_Tadil_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_Tadil_TbHeaderHokm580)
                        End If
                        If ._Max_Score_TafavotBandYe98_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_TafavotBandYe98_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2143", "Max_Score_TafavotBandYe98_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Max_Score_TafavotBandYe98_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_TafavotBandYe98_TbHeaderHokm580)
                        End If
                        ' This is the last field in the helper branch. A column added after it
                        ' would get its comma from the flag like the others, and its pair would
                        ' land just before @Col1454 in the lists.
                        If ._Raste_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Raste_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1483", "Raste_Hokm_TbHeaderHokm580", ClsGlobal._TypeItem._Update_Value)

                            ._lstParameterName.Add("@Raste_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Raste_Hokm_TbHeaderHokm580)
                        End If

                    Else

                        ' In the literal branch each assignment is a fixed "Column=@Parameter"
                        ' string whose parameter text equals the name added to the list beneath
                        ' it; for example, "Col1458=@ID_TbHeaderHokm580_Transfer" goes with
                        ' "@ID_TbHeaderHokm580_Transfer". The tests, the comma handling and the
                        ' list order match the helper branch block for block.
                        If ._ID_TbHeaderHokm580_Transfer <> Nothing Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1458=@ID_TbHeaderHokm580_Transfer"

                            ._lstParameterName.Add("@ID_TbHeaderHokm580_Transfer")
                            ._lstParameterValue.Add(._ID_TbHeaderHokm580_Transfer)
                        End If
                        If ._Id_TbPrs <> Nothing Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1455=@ID_TbPrs"

                            ._lstParameterName.Add("@ID_TbPrs")
                            ._lstParameterValue.Add(._Id_TbPrs)
                        End If
                        If ._ID_TbUser <> Nothing Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1457=@ID_TbUser"

                            ._lstParameterName.Add("@ID_TbUser")
                            ._lstParameterValue.Add(._ID_TbUser)
                        End If
                        ' Example: if DtEnd holds non-empty text t and no other field is chosen,
                        ' the InfoTable text gains "Col1460=@DtEnd_TbHeaderHokm580 Where
                        ' Col1454=@Col1454". Its name list gains [@DtEnd_TbHeaderHokm580,
                        ' @Col1454] and its value list gains [t, _Id_TbHeaderHokm580].
                        If ._DtEnd_TbHeaderHokm580 <> String.Empty Or ._Update_DtEnd_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1460=@DtEnd_TbHeaderHokm580"

                            ._lstParameterName.Add("@DtEnd_TbHeaderHokm580")
                            ._lstParameterValue.Add(._DtEnd_TbHeaderHokm580)
                        End If
                        If ._DtStart_TbHeaderHokm580 <> String.Empty Or ._Update_DtStart_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1459=@Dtstart_TbHeaderHokm580"

                            ._lstParameterName.Add("@Dtstart_TbHeaderHokm580")
                            ._lstParameterValue.Add(._DtStart_TbHeaderHokm580)
                        End If
                        ' Example: MSum is left at its type's default but flagged _Yes, Per holds
                        ' a non-default value p, and nothing else is chosen. The text gains
                        ' "Col1465=@MSum_TbHeaderHokm580,Col1461=@Per_TbHeaderHokm580", and the
                        ' lists gain those two names with MSum's default value and p, ahead of the
                        ' key pair.
                        If ._MSum_TbHeaderHokm580 <> Nothing Or ._Update_MSum_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1465=@MSum_TbHeaderHokm580"

                            ._lstParameterName.Add("@MSum_TbHeaderHokm580")
                            ._lstParameterValue.Add(._MSum_TbHeaderHokm580)
                        End If
                        If ._Per_TbHeaderHokm580 <> Nothing Or ._Update_Per_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1461=@Per_TbHeaderHokm580"

                            ._lstParameterName.Add("@Per_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Per_TbHeaderHokm580)
                        End If
                        If ._Post_TbHeaderHokm580 <> String.Empty Or ._Update_Post_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1464=@Post_TbHeaderHokm580"

                            ._lstParameterName.Add("@Post_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Post_TbHeaderHokm580)
                        End If
                        ' Worked example for this branch: DtStart = "" with its flag _Yes,
                        ' CodePost_Calrorio = 0, and no other field set or flagged. The text appended
                        ' is
                        ' "Col1459=@Dtstart_TbHeaderHokm580,Col2144=@CodePost_Calrorio_TbHeaderHokm580
                        ' Where Col1454=@Col1454". The names are [@Dtstart_TbHeaderHokm580,
                        ' @CodePost_Calrorio_TbHeaderHokm580, @Col1454] and the values ["", 0,
                        ' _Id_TbHeaderHokm580].
                        If ._CodePost_Calrorio_TbHeaderHokm580 <> -1 Or ._Update_CodePost_Calrorio_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col2144=@CodePost_Calrorio_TbHeaderHokm580"

                            ._lstParameterName.Add("@CodePost_Calrorio_TbHeaderHokm580")
                            ._lstParameterValue.Add(._CodePost_Calrorio_TbHeaderHokm580)
                        End If
                        If ._RotbeShoghli_TbHeaderHokm580 <> Nothing Or ._Update_RotbeShoghli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1463=@RotbeShoghli_TbHeaderHokm580"

                            ._lstParameterName.Add("@RotbeShoghli_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeShoghli_TbHeaderHokm580)
                        End If
                        ' PerfectTalent writes Col2132 here and PerfectTalent_Hokm writes Col2133
                        ' further down. The column numbers in the fragments are the only place the
                        ' two are told apart in the SQL, so a typo in one would write to the
                        ' other's column.
                        If ._PerfectTalent_TbHeaderHokm580 <> Nothing Or ._Update_PerfectTalent_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col2132=@PerfectTalent_TbHeaderHokm580"

                            ._lstParameterName.Add("@PerfectTalent_TbHeaderHokm580")
                            ._lstParameterValue.Add(._PerfectTalent_TbHeaderHokm580)
                        End If
                        If ._Sal_TbHeaderHokm580 <> Nothing Or ._Update_Sal_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1466=@Sal_TbHeaderHokm580"

                            ._lstParameterName.Add("@Sal_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Sal_TbHeaderHokm580)
                        End If
                        If ._Raste_TbHeaderHokm580 <> Nothing Or ._Update_Raste_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1467=@Raste_TbHeaderHokm580"

                            ._lstParameterName.Add("@Raste_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Raste_TbHeaderHokm580)
                        End If
                        If ._Tabaghe_TbHeaderHokm580 <> Nothing Or ._Update_Tabaghe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1462=@Tabaghe_TbHeaderHokm580"

                            ._lstParameterName.Add("@Tabaghe_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Tabaghe_TbHeaderHokm580)
                        End If
                        If ._Post_Maghamat_TbHeaderHokm580 <> Nothing Or ._Update_Post_Maghamat_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1485=@Post_Maghamat_TbHeaderHokm580"

                            ._lstParameterName.Add("@Post_Maghamat_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Post_Maghamat_TbHeaderHokm580)
                        End If
                        If ._Post_Maghamat_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Post_Maghamat_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1486=@Post_Maghamat_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Post_Maghamat_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Post_Maghamat_Hokm_TbHeaderHokm580)
                        End If
                        If ._Type_TbHeaderHokm580 <> Nothing Or ._Update_Type_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1468=@Type_TbHeaderHokm580"

                            ._lstParameterName.Add("@Type_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Type_TbHeaderHokm580)
                        End If
                        If ._TypeEstekhdam_TbHeaderHokm580 <> Nothing Or ._Update_TypeEstekhdam_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1472=@TypeEstekhdam_TbHeaderHokm580"

                            ._lstParameterName.Add("@TypeEstekhdam_TbHeaderHokm580")
                            ._lstParameterValue.Add(._TypeEstekhdam_TbHeaderHokm580)
                        End If
                        If ._TypeIsar_TbHeaderHokm580 <> Nothing Or ._Update_TypeIsar_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1473=@TypeIsar_TbHeaderHokm580"

                            ._lstParameterName.Add("@TypeIsar_TbHeaderHokm580")
                            ._lstParameterValue.Add(._TypeIsar_TbHeaderHokm580)
                        End If
                        ' Without a flag, ID_TbH580 is skipped whenever it equals its type's
                        ' default, so this literal block, like its helper twin, can change the
                        ' stored value but cannot reset it to that default.
                        If ._ID_TbH580 <> Nothing Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1456=@ID_TbH580"

                            ._lstParameterName.Add("@ID_TbH580")
                            ._lstParameterValue.Add(._ID_TbH580)
                        End If
                        If ._RotbeHerfei_TbHeaderHokm580 <> Nothing Or ._Update_RotbeHerfei_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1474=@RotbeHerfei_TbHeaderHokm580"

                            ._lstParameterName.Add("@RotbeHerfei_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeHerfei_TbHeaderHokm580)
                        End If
                        If ._Score_TbHeaderHokm580 <> Nothing Or ._Update_Score_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1475=@Score_TbHeaderHokm580"

                            ._lstParameterName.Add("@Score_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Score_TbHeaderHokm580)
                        End If
                        ' The value of a chosen field is passed on as read, so its type decides
                        ' how _ExecuteData binds it. Nothing in this method converts text to
                        ' numbers or checks lengths.
                        If ._Load_From_Personli_TbHeaderHokm580 <> Nothing Or ._Update_Load_From_Personli_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1484=@Load_From_Personli_TbHeaderHokm580"

                            ._lstParameterName.Add("@Load_From_Personli_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Load_From_Personli_TbHeaderHokm580)
                        End If
                        If ._GradeRotbe_TbHeaderHokm580 <> Nothing Or ._Update_GradeRotbe_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1476=@GradeRotbe_TbHeaderHokm580"

                            ._lstParameterName.Add("@GradeRotbe_TbHeaderHokm580")
                            ._lstParameterValue.Add(._GradeRotbe_TbHeaderHokm580)
                        End If
                        If ._Course_TbHeaderHokm580 <> Nothing Or ._Update_Course_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1471=@Course_TbHeaderHokm580"

                            ._lstParameterName.Add("@Course_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Course_TbHeaderHokm580)
                        End If
                        If ._ChildNo_TbHeaderHokm580 <> Nothing Or ._Update_ChildNo_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1469=@ChildNo_TbHeaderHokm580"

                            ._lstParameterName.Add("@ChildNo_TbHeaderHokm580")
                            ._lstParameterValue.Add(._ChildNo_TbHeaderHokm580)
                        End If
                        If ._Show_None_Calc_TbHeaderHokm580 <> Nothing Or ._Update_Show_None_Calc_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1470=@Show_None_Calc_TbHeaderHokm580"

                            ._lstParameterName.Add("@Show_None_Calc_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Show_None_Calc_TbHeaderHokm580)
                        End If
                        If ._Tabaghe_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Tabaghe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1477=@Tabaghe_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Tabaghe_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Tabaghe_Hokm_TbHeaderHokm580)
                        End If
                        If ._RotbeShoghli_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_RotbeShoghli_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1478=@RotbeShoghli_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@RotbeShoghli_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeShoghli_Hokm_TbHeaderHokm580)
                        End If
                        If ._PerfectTalent_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_PerfectTalent_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col2133=@PerfectTalent_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@PerfectTalent_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._PerfectTalent_Hokm_TbHeaderHokm580)
                        End If
                        If ._RotbeHerfei_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_RotbeHerfei_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1479=@RotbeHerfei_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@RotbeHerfei_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._RotbeHerfei_Hokm_TbHeaderHokm580)
                        End If
                        If ._GradeRotbe_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_GradeRotbe_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1480=@GradeRotbe_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@GradeRotbe_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._GradeRotbe_Hokm_TbHeaderHokm580)
                        End If
                        If ._DarsadZarib_TbHeaderHokm580 <> Nothing Or ._Update_DarsadZarib_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1481=@DarsadZarib_TbHeaderHokm580"

                            ._lstParameterName.Add("@DarsadZarib_TbHeaderHokm580")
                            ._lstParameterValue.Add(._DarsadZarib_TbHeaderHokm580)
                        End If
                        If ._Course_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Course_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1482=@Course_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Course_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Course_Hokm_TbHeaderHokm580)
                        End If
                        ' As in the helper branch, this text field and Current_Parameter below are
                        ' added only when non-empty and have no flag to force an empty value
                        ' through.
                        If ._Calculated_Parameter_TbHeaderHokm580 <> String.Empty Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1488=@Calculated_Parameter_TbHeaderHokm580"

                            ._lstParameterName.Add("@Calculated_Parameter_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Calculated_Parameter_TbHeaderHokm580)
                        End If
                        If ._Current_Parameter_TbHeaderHokm580 <> String.Empty Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1489=@Current_Parameter_TbHeaderHokm580"

                            ._lstParameterName.Add("@Current_Parameter_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Current_Parameter_TbHeaderHokm580)
                        End If
                        If ._Rank_TbHeaderHokm580 <> Nothing Or ._Update_Rank_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1490=@Rank_TbHeaderHokm580"

                            ._lstParameterName.Add("@Rank_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Rank_TbHeaderHokm580)
                        End If
                        If ._Rank_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Rank_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1491=@Rank_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Rank_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Rank_Hokm_TbHeaderHokm580)
                        End If
                        If ._Last_Tadil_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Last_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ' The leading underscore in "@_Last_Tadil_Hokm_TbHeaderHokm580"
                            ' matches the name added to the list just below. This is the one
                            ' parameter here whose name does not start with the field's stem
                            ' directly after the @.
                            ._StrSql &= "Col1492=@_Last_Tadil_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@_Last_Tadil_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Last_Tadil_Hokm_TbHeaderHokm580)
                        End If
                        If ._Last_TafavotBandYe98_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Last_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1493=@Last_TafavotBandYe98_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Last_TafavotBandYe98_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Last_TafavotBandYe98_Hokm_TbHeaderHokm580)
                        End If
                        If ._Max_Score_Tadil_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_Tadil_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1494=@Max_Score_Tadil_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Max_Score_Tadil_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_Tadil_Hokm_TbHeaderHokm580)
                        End If
                        If ._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1495=@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_TafavotBandYe98_Hokm_TbHeaderHokm580)
                        End If
                        If ._Max_Score_Tadil_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_Tadil_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col2142=@Max_Score_Tadil_TbHeaderHokm580"

                            ._lstParameterName.Add("@Max_Score_Tadil_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_Tadil_TbHeaderHokm580)
                        End If
                        If ._Max_Score_TafavotBandYe98_TbHeaderHokm580 <> Nothing Or ._Update_Max_Score_TafavotBandYe98_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col2143=@Max_Score_TafavotBandYe98_TbHeaderHokm580"

                            ._lstParameterName.Add("@Max_Score_TafavotBandYe98_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Max_Score_TafavotBandYe98_TbHeaderHokm580)
                        End If
                        ' This is the last assignment in the literal branch. From here on both
                        ' branches share the same code, so the key pair lands after all the chosen
                        ' fields whichever branch ran.
                        If ._Raste_Hokm_TbHeaderHokm580 <> Nothing Or ._Update_Raste_Hokm_TbHeaderHokm580 = ClsGlobal._Updated._Yes Then
                            If _Boolean_IsAnyFieldForUpdate = True Then
                                ._StrSql &= _Comma
                            End If
                            _Boolean_IsAnyFieldForUpdate = True
                            ._StrSql &= "Col1483=@Raste_Hokm_TbHeaderHokm580"

                            ._lstParameterName.Add("@Raste_Hokm_TbHeaderHokm580")
                            ._lstParameterValue.Add(._Raste_Hokm_TbHeaderHokm580)
                        End If

                    End If


                    ' The WHERE clause comes after the If/Else, so both branches get it. With no
                    ' field chosen it follows "Set " directly. Because it goes onto the
                    ' InfoTable's _StrSql, any text the InfoTable held before the call stays ahead
                    ' of the assignments.
                    ._StrSql &= " Where Col1454=@Col1454"
                    ' The key pair is added after every field pair, so @Col1454 is the last name
                    ' this method adds. Any names the InfoTable held before the call stay earlier
                    ' in the list.
                    ._lstParameterName.Add("@Col1454")
                    ' _Id_TbHeaderHokm580 is read from the InfoTable with no default test. A
                    ' default key value is still sent, and the command then targets whichever row
                    ' has that key, if any.
                    ._lstParameterValue.Add(._Id_TbHeaderHokm580)

                End With
                ' After the inner With, a leading dot refers to the ClsDataBase object again. Its
                ' text becomes " Update Tb85 Set " followed by everything the InfoTable's _StrSql
                ' now holds, and the InfoTable keeps its appended text after the call.
                ._StrSql &= InfoClsTbHeaderHokm580Data._StrSql
                ' AddRange keeps the InfoTable's order, so the pairing built above carries over
                ' into the object's lists. Both AddRange calls have to run, or names and values
                ' would differ in length.
                ._lstParameterName.AddRange(InfoClsTbHeaderHokm580Data._lstParameterName)
                ._lstParameterValue.AddRange(InfoClsTbHeaderHokm580Data._lstParameterValue)

                ' The caller's _Var_TypeDataBase chooses the fragment form above and, with
                ' _StrPath, is passed on here.
                Return ._ExecuteData(_Var_TypeDataBase, _StrPath, False)
            End With

        Catch ex As Exception
            ' MsgBox is modal, so False is returned only after the box is closed. The box shows
            ' just the exception message under a fixed caption.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            ' This False cannot be told apart from a False returned by _ExecuteData. Any
            ' assignments already appended to the InfoTable before the exception stay there.
            Return False
        End Try
    End Function

#End Region '----------------------------------------------------------------------Edit

End Class
