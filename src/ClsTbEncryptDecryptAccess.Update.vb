' Copies selected values from one ClsTbEncryptDecryptData.InfoTable record into table Tb115
' through one parameterised command, run by a ClsDataBase object created for the call. The record
' holds 29 field groups of Reference, Encrypt and Decrypt strings. Each of those 87 strings has
' its own inclusion test, and a string that passes adds one assignment to the SQL text and one
' name-value pair to the object's two parallel lists. The database type decides only how an
' assignment is written: either as text from a ClsGlobal pass-phrase helper or as a literal
' column=@parameter. The ID pair comes last, then the text is stored on the object and
' _ExecuteData runs.
Partial Public Class ClsTbEncryptDecryptAccess
    ''' <summary>
    ''' Builds one parameterised UPDATE of Tb115 for the row whose Col2176 equals
    ''' _ID_TbEncryptDecrypt. Its Set list holds only the fields that carry a value or have their
    ''' update flag set to _Yes. Returns what _ExecuteData returns. If anything throws, it shows a
    ''' message and returns False instead of rethrowing.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbEncryptDecryptData As ClsTbEncryptDecryptData.InfoTable,
                       Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None,
                       Optional ByVal _StrPath As String = "") As Boolean



        ' All of the SQL building sits inside the same Try as the database call. An exception from
        ' a ClsGlobal helper therefore ends in the same message box and False result as a failed
        ' execution.
        Try
            ' Only fixed column and parameter names are concatenated into this text. Every field
            ' value travels through the parameter lists.
            Dim _StrSql As String = String.Empty
            ' Turns True when the first assignment is appended and never goes back to False. It
            ' alone decides whether a " , " goes in front of the next assignment.
            Dim _Check_Insert_Item_For_Insert_In_Header As Boolean = False

            ' The local variable has the same name as its class, so inside this method every
            ' ClsDataBase member access goes to this instance. That instance later receives
            ' _StrSql and runs _ExecuteData, so the SQL text and both parameter lists must be
            ' filled on this same object.
            Dim ClsDataBase As New ClsDataBase
            ' The trailing space keeps the first assignment apart from Set, since the assignments
            ' are appended with no leading space of their own.
            _StrSql += " Update Tb115 Set "

            '----------------------------------------------

            With InfoClsTbEncryptDecryptData
                ' The pass-phrase branch runs only when the caller leaves _Var_TypeDataBase at its
                ' default None and the current database is Network or Local_SqlExperss. Passing
                ' any explicit value, even Network, sends the call to the plain branch below. The
                ' parentheses matter because And binds tighter than Or in Visual Basic. Without
                ' them, a current database of Local_SqlExperss would pick this branch whatever the
                ' caller passed. And and Or here evaluate every operand, which does no harm
                ' because each operand only reads a value.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And
                    (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    'date for update

                    If ._Reference_NameComputer_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' This block runs only when the field is not empty or its _Update_ flag is
                        ' _Yes. The flag is the only way to write an empty string: an empty value
                        ' without the flag is skipped, and the column keeps what it had. In Visual
                        ' Basic a Nothing string compares equal to String.Empty, so a field left
                        ' as Nothing counts as empty.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            ' Spaces on both sides of the comma keep it apart from the
                            ' assignments, which bring no spacing of their own. The separator goes
                            ' in only after some earlier block has appended an assignment. With
                            ' three qualifying blocks the Set list reads first , second , third:
                            ' two separators for three assignments, and none directly after Set.
                            _StrSql += " , "
                        End If
                        ' The flag is set after the separator check, so the first included field
                        ' gets no comma and every later one gets one. Example: if only the
                        ' Reference and Decrypt name-computer fields qualify, the text becomes "
                        ' Update Tb115 Set " + first assignment + " , " + second assignment, with
                        ' no comma after Set.
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' The second argument is the same name that is registered just below with
                        ' an @ prefix, so the two must be renamed together. The value bound below
                        ' is the field as it stands, the same as in the plain branch. Only the SQL
                        ' text built here differs between the branches.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2181", "Reference_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ' Names and values are kept in two separate lists that are paired only by
                        ' position. Each name must be added in the same step as its value, and no
                        ' block may add to one list without the other, or every later pair shifts
                        ' by one.
                        ClsDataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        ' The value bound is the same field whose emptiness and update flag were
                        ' tested for this block. A block copied for a new field needs the field
                        ' name changed in every place it appears: the test, the flag, the helper
                        ' argument, the parameter name and the value.
                        ClsDataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Second block of the name-computer group, bound to Col2182. Its test looks
                    ' only at the Encrypt field and its own flag, not at whether the Reference
                    ' block ran, so each column of a group is included or skipped on its own.
                    ' Example: if Reference is empty with no flag and Encrypt holds a value, the
                    ' Set list starts with the Col2182 assignment.
                    If ._Encrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' The flag is True here only if the Reference block above appended
                        ' something, or an earlier block did. When neither happened, this block
                        ' writes the first assignment with no separator in front. That keeps the
                        ' number of separators at one less than the number of included blocks.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' The helper receives the bare column name and the parameter name without
                        ' its @ prefix as two separate arguments. Its returned text is appended
                        ' exactly as it comes back. The separator handling above is therefore the
                        ' only place this method puts commas between assignments.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2182", "Encrypt_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ' The index of this pair depends on how many earlier blocks qualified, not
                        ' on the column number. If the Reference block also ran, this name and its
                        ' value sit at index 1 of their lists. If only this block ran, both sit at
                        ' index 0.
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Third block of the group, bound to Col2183. With all three name-computer
                    ' fields filled, the Set list opens with the Col2181, Col2182 and Col2183
                    ' assignments in that order, and both lists hold three pairs before the IP
                    ' group begins.
                    If ._Decrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' This helper call differs from the two above only in its column and
                        ' parameter strings, and the _Update_Value argument is the same in every
                        ' block of this branch. A block copied from here keeps that argument and
                        ' changes the two name strings together.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2183", "Decrypt_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        ' The value added is the Decrypt field string itself. This method passes
                        ' no key or pass phrase of its own into the lists. Only the field string
                        ' travels in the value list, and whatever the helper's text does with the
                        ' parameter happens in the SQL.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Every field comes as a group of three columns, Reference, Encrypt and
                    ' Decrypt, each with its own block. This branch has 29 such groups, 87 blocks
                    ' in all, and the plain branch repeats them in the same order. The IP group
                    ' uses Col2184 to Col2186.
                    If ._Reference_IP_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' A group boundary does not reset _Check_Insert_Item_For_Insert_In_Header.
                        ' This first IP block therefore gets a separator whenever any
                        ' name-computer block ran before it. The flag is shared across all 87
                        ' blocks of the branch, so only the very first appended assignment goes
                        ' without a comma.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Column Col2184 receives the Reference IP value. The second argument is
                        ' the name pushed to the list below, minus its @. The plain branch writes
                        ' the same pairing as the literal Col2184=@Reference_IP_TbEncryptDecrypt.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2184", "Reference_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        ' When every earlier block qualified, this is the fourth pair, at index 3.
                        ' A caller that fills only the Reference IP field ends with two pairs:
                        ' this one at index 0 and the ID pair at index 1.
                        ClsDataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If
                    ' Both operands of this Or are always evaluated, so the flag property is read
                    ' even when the Encrypt IP string is non-empty. Either operand alone is enough
                    ' to include the block. The flag only changes the outcome when the string is
                    ' empty or Nothing.
                    If ._Encrypt_IP_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2185", "Encrypt_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If
                    ' A string holding only spaces is not equal to String.Empty, so it passes this
                    ' test and its spaces are bound as the value. Only a zero-length string or
                    ' Nothing counts as empty, and nothing trims the field before the test.
                    If ._Decrypt_IP_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Decrypt IP goes to Col2186, which ends block 6 of 87. When all six
                        ' blocks so far qualified, the Set list holds six assignments and five
                        ' separators at this point.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2186", "Decrypt_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If
                    ' End-date-license group, Col2187 to Col2189. Its three values are tested and
                    ' bound like every other field, with no date handling in this method.
                    If ._Reference_EndDateLicense_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Reaching here means the Reference end-date test passed. Worked case: an
                        ' empty Reference end-date string with its flag at _Yes gets here and
                        ' binds the empty string to Col2187. The same empty string with the flag
                        ' at any other value never enters the block, and Col2187 keeps its stored
                        ' value.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2187", "Reference_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        ' If the Reference end-date field is Nothing but its flag is _Yes, the
                        ' block still runs and this line puts Nothing into the value list. What is
                        ' sent to the database for it is decided in ClsDataBase, not in this
                        ' method.
                        ClsDataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Encrypt end-date block, Col2188. Its test does not depend on the Reference
                    ' end-date block, so a single call can write an Encrypt end-date assignment
                    ' with no Reference end-date assignment beside it.
                    If ._Encrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2188", "Encrypt_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Decrypt end-date block, Col2189, block 9 of 87. With every field filled up
                    ' to here, this pair lands at index 8 of both lists. If the IP Decrypt block
                    ' was the only earlier block included, it lands at index 1 instead.
                    If ._Decrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' The helper is called only when its block qualifies. A skipped end-date
                        ' column costs no helper call and adds no text, so the length of the
                        ' finished statement grows only with the number of included blocks.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2189", "Decrypt_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Region group, Col2190 to Col2192, blocks 10 to 12. Like every group it is
                    ' tested field by field, so a call may update the Region Reference column and
                    ' leave the Region Encrypt and Decrypt columns as they are.
                    If ._Reference_Region_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference Region binds to Col2190. If this is the first block to
                        ' qualify, the text so far is " Update Tb115 Set " followed directly by
                        ' this helper's result, because the space after Set is the only gap the
                        ' method adds before it.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2190", "Reference_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If
                    ' Encrypt Region, Col2191. The test does not compare this value with the
                    ' Reference or Decrypt Region values. The three may therefore be written with
                    ' unrelated contents in one call, or any one of them alone.
                    If ._Encrypt_Region_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2191", "Encrypt_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If
                    ' Decrypt Region, Col2192. The flag test uses = against _Updated._Yes, so only
                    ' that member counts. Any other value of the _Update_ property behaves like an
                    ' unset flag and leaves an empty Decrypt Region string out of the statement.
                    If ._Decrypt_Region_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2192", "Decrypt_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        ' After this pair, a record with every field filled has added twelve
                        ' name-value pairs, at indexes 0 to 11, in block order. A skipped block
                        ' leaves no gap in the indexes, because later pairs simply take the next
                        ' free position.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If
                    ' Version group, Col2193 to Col2195. This is the last group whose columns
                    ' follow on directly from the previous group.
                    If ._Reference_VersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Version group, blocks 13 to 15, Col2193 to Col2195. After it, a record
                        ' with every field filled has a Set list of 15 assignments joined by 14
                        ' separators, and 15 pairs in the lists.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference version binds to Col2193. The helper gets _Update_Value here
                        ' exactly as in every other block of this method, so the kind of text
                        ' requested never depends on which column is being written.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2193", "Reference_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Encrypt version, Col2194. If the Reference version block was skipped and no
                    ' earlier block ran either, this block becomes the first assignment, and the
                    ' separator check finds the flag still False.
                    If ._Encrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2194", "Encrypt_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Decrypt version, Col2195. The first five groups together bind Col2181 to
                    ' Col2195: fifteen consecutive columns, one per block, in the same order as
                    ' the blocks.
                    If ._Decrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2195", "Decrypt_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        ' Pair 15 when all earlier blocks qualified, at index 14. The value goes
                        ' in one line after its name, so both sit at the same index. If reading a
                        ' field threw between the two Adds, the Catch would end the method before
                        ' _ExecuteData ran, so a mismatched pair never reaches execution.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Column numbers jump here from Col2195 to Col2307, and they fall back to
                    ' Col2196 at the MaxValue group. The order of the blocks, not the column
                    ' numbers, fixes the order of assignments and parameters. A block's column
                    ' cannot be worked out from its neighbours, so read it from the call.
                    If ._Reference_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Block 16 of 87. A record whose first fifteen fields are all empty and
                        ' unflagged reaches here with the flag still False. In that case this
                        ' block opens the Set list without a separator.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference report one binds to Col2307. The parameter name appears bare
                        ' here and with @ in the list below. Both spellings come from the same
                        ' field name, Reference_AddressDownloadReportOne_TbEncryptDecrypt.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2307", "Reference_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    ' Encrypt report one, Col2308. The string is passed through unchanged, so an
                    ' address value reaches the value list exactly as the InfoTable holds it,
                    ' including any leading or trailing spaces.
                    If ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2308", "Encrypt_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt report one, Col2309, block 18. The three report-one columns,
                    ' Col2307, Col2308 and Col2309, are consecutive and follow the Reference,
                    ' Encrypt, Decrypt order of the blocks.
                    If ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2309", "Decrypt_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ' Index 17 when no earlier block was skipped. If only the three report-one
                        ' blocks qualified, this pair is at index 2 and the ID pair follows at
                        ' index 3.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    ' Software-one download group, Col2313 to Col2315. The columns in between,
                    ' Col2310 to Col2312, belong to the caption-version group further down.
                    If ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Software-one group, blocks 19 to 21, Col2313 to Col2315. In block order
                        ' it follows the report-one group directly, so a record with both groups
                        ' filled has their six assignments side by side.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference software one binds to Col2313. Its helper call runs only when
                        ' this block qualifies, so an unused column adds neither text nor a
                        ' parameter.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2313", "Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Encrypt software one, Col2314. In every block the name is added before
                        ' the value, so both lists grow by exactly one at the end of each included
                        ' block and stay the same length.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2314", "Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt software one, Col2315, block 21. With all earlier blocks included,
                    ' 21 assignments and 20 separators are in place once this block finishes.
                    If ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2315", "Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ' Index 20 when nothing earlier was skipped. The list lengths at this
                        ' point equal the number of included blocks so far, which is also the
                        ' number of assignments in the Set list.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    ' The second report and software download groups use Col2423 to Col2428, and
                    ' the direct-download group after them uses Col2429 to Col2431.
                    If ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Report-two group, blocks 22 to 24. Apart from its column numbers and
                        ' names, each block here has the same five steps as the blocks above:
                        ' test, separator check, flag, assignment text and pair.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference report two binds to Col2423, the first of six consecutive
                        ' download columns that run up to Col2428 across this group and the next.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2423", "Reference_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2424", "Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt report two, Col2425, block 24. If only this block qualifies, the
                    ' statement has one assignment, and the lists hold two pairs: this one and the
                    ' ID.
                    If ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2425", "Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    ' Software-two group, Col2426 to Col2428, blocks 25 to 27. It follows report
                    ' two in both column order and block order.
                    If ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference software two, Col2426. Every parameter name in this method is
                        ' its field name with the leading underscore replaced by @. That lets a
                        ' maintainer derive each name from the field it binds.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2426", "Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2427", "Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt software two, Col2428, block 27. With all earlier blocks included,
                    ' its pair lands at index 26.
                    If ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2428", "Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    ' Direct-download group, blocks 28 to 30, bound to Col2429 to Col2431. Each of
                    ' the three columns is tested and written on its own, like every other field
                    ' group.
                    If ._Reference_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference direct download, Col2429. If it is the only block that
                        ' qualifies, the text becomes " Update Tb115 Set ", plus this helper's
                        ' result, plus " Where Col2176=@ID_TbEncryptDecrypt".
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2429", "Reference_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2430", "Encrypt_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    ' Decrypt direct download, Col2431, block 30. Once it is appended, a record
                    ' with every field filled has 30 assignments and 29 separators.
                    If ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2431", "Decrypt_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ' Index 29 when every earlier block qualified. From here the
                        ' caption-version group begins, with lower column numbers than the groups
                        ' just written.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    ' Caption-version group, Col2310 to Col2312, numbered between the report-one
                    ' and software-one download columns even though it is written after the
                    ' download groups.
                    If ._Reference_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Caption-version blocks 31 to 33. A record with only these three fields
                        ' set produces three assignments to Col2310, Col2311 and Col2312, with
                        ' pairs at indexes 0 to 2 and the ID pair at index 3.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference caption version binds to Col2310. Inside this group the
                        ' Reference, Encrypt, Decrypt block order matches rising column numbers,
                        ' as it does inside the other groups with consecutive columns.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2310", "Reference_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Encrypt caption version, Col2311. The test looks at whether the string is
                    ' empty, not at what the column holds now, so a value equal to the stored one
                    ' is still written again.
                    If ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2311", "Encrypt_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Decrypt caption version, Col2312, block 33. It is tested after the Encrypt
                    ' caption block, so when both qualify its assignment comes second and its pair
                    ' sits one index higher.
                    If ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2312", "Decrypt_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ' Index 32 when every earlier block qualified. The ID pair, whatever the
                        ' count, is always added after the last included field pair.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Numbering returns to the Col2196 range here and runs through the MaxValue,
                    ' TypeDataBase, IS_Main, Date_Max, Date_Max_For_Edition and Relation groups.
                    If ._Reference_MaxValue_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' MaxValue group, blocks 34 to 36, Col2196 to Col2198. The values are
                        ' strings like all the others, so no numeric check or conversion happens
                        ' before binding.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference max value binds to Col2196. Its block is included for any
                        ' non-empty string, whatever it spells, or for an empty one when its flag
                        ' is _Yes.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2196", "Reference_MaxValue_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_MaxValue_TbEncryptDecrypt)
                    End If
                    ' Encrypt max value, Col2197. An empty Encrypt max-value string with its flag
                    ' unset leaves Col2197 as stored, even when the Reference max value is written
                    ' in the same call.
                    If ._Encrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2197", "Encrypt_MaxValue_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    ' Decrypt max value, Col2198, block 36. With all earlier blocks included, its
                    ' pair sits at index 35.
                    If ._Decrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2198", "Decrypt_MaxValue_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    ' TypeDataBase group, Col2199 to Col2201, blocks 37 to 39. These fields are
                    ' separate from the _Var_TypeDataBase argument: the branch choice above reads
                    ' only the argument and ClsGlobal._Current_DataBase, never these strings.
                    If ._Reference_TypeDataBase_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference type-database value binds to Col2199 as a plain string.
                        ' Whatever text the field holds goes into the value list unchanged.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2199", "Reference_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2200", "Encrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    ' Decrypt type-database value, Col2201, block 39. With all earlier blocks
                    ' included, this is pair 39, at index 38.
                    If ._Decrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2201", "Decrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    ' IS_Main group, Col2202 to Col2204, blocks 40 to 42. A string such as "0" is
                    ' non-empty and is written without a flag. Only an empty string needs the _Yes
                    ' flag to reach the statement.
                    If ._Reference_IS_Main_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference IS_Main binds to Col2202. As with every helper call here, the
                        ' column name is the literal first argument, and the plain branch's
                        ' literal for this field uses the same column.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2202", "Reference_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2203", "Encrypt_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    ' Decrypt IS_Main, Col2204, block 42. With all earlier blocks included, 42
                    ' assignments and 41 separators are in place once it finishes.
                    If ._Decrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2204", "Decrypt_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    ' Date_Max group, blocks 43 to 45. In each of its blocks the column written is
                    ' the literal first argument of the helper call. The plain branch's literal
                    ' for the same field names the same column text.
                    If ._Reference_Date_Max_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col22205", "Reference_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Encrypt Date_Max, Col2206, block 44. If it is the only qualifying block, the
                    ' lists hold two pairs: this one at index 0 and the ID pair at index 1.
                    If ._Encrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2206", "Encrypt_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Decrypt Date_Max, Col2207, block 45. With every earlier block included, the
                    ' pair lands at index 44.
                    If ._Decrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2207", "Decrypt_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Date_Max_For_Edition group, Col2208 to Col2210, blocks 46 to 48. Its names
                    ' differ from the Date_Max group only by the For_Edition part. A block copied
                    ' between the two groups must change that part in the test, the flag, the
                    ' helper argument, the parameter name and the value.
                    If ._Reference_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2208", "Reference_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2209", "Encrypt_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    ' Decrypt Date_Max_For_Edition, Col2210, block 48. When nothing earlier was
                    ' skipped, its pair sits at index 47.
                    If ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2210", "Decrypt_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    ' Relation group, blocks 49 to 51, bound to Col2212, Col2213 and Col2214. Each
                    ' column is included on its own string or flag.
                    If ._Reference_Relation_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference relation binds to Col2212. When this is the first included
                        ' block, the helper's text directly follows the space after Set.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2212", "Reference_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Relation_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2213", "Encrypt_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If
                    ' Decrypt relation, Col2214, block 51. A record with every field filled has 51
                    ' assignments and 50 separators once this block finishes.
                    If ._Decrypt_Relation_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2214", "Decrypt_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If
                    ' The six Form580 groups, name, family and post for One and then Two, use
                    ' Col2250 to Col2267 in that order, three columns each.
                    If ._Reference_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' First Form580 block, block 52, Col2250. Each Form580 block tests only
                        ' its own field and flag, so name, family and post values for One and Two
                        ' are written independently of each other.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference Form580 name one binds to Col2250. With all earlier blocks
                        ' included, its pair sits at index 51.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2250", "Reference_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2251", "Encrypt_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 name one, Col2252, block 54. If only the three name-one
                    ' blocks qualify, their pairs take indexes 0 to 2 and the ID pair takes index
                    ' 3.
                    If ._Decrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2252", "Decrypt_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    ' Form580 family one, Col2253 to Col2255, blocks 55 to 57. The group follows
                    ' name one directly in both column and block order.
                    If ._Reference_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2253", "Reference_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2254", "Encrypt_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 family one, Col2255, block 57. An empty string here with its
                    ' flag unset keeps Col2255 as stored, even if the rest of the Form580 groups
                    ' are written.
                    If ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2255", "Decrypt_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    ' Form580 post one, Col2256 to Col2258, blocks 58 to 60. After this group, a
                    ' record with every field filled has 60 assignments in the Set list.
                    If ._Reference_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2256", "Reference_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2257", "Encrypt_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2258", "Decrypt_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    ' Form580 name two, Col2259 to Col2261, blocks 61 to 63. Each Two group is
                    ' nine columns above its One counterpart: Col2250 becomes Col2259, and the
                    ' names differ only by One or Two.
                    If ._Reference_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2259", "Reference_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2260", "Encrypt_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 name two, Col2261, block 63. With every earlier block
                    ' included, its pair sits at index 62.
                    If ._Decrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2261", "Decrypt_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    ' Form580 family two, Col2262 to Col2264, blocks 64 to 66, nine columns above
                    ' family one at Col2253 to Col2255.
                    If ._Reference_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2262", "Reference_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2263", "Encrypt_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2264", "Decrypt_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    ' Form580 post two, Col2265 to Col2267, blocks 67 to 69, nine columns above
                    ' post one at Col2256 to Col2258.
                    If ._Reference_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2265", "Reference_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2266", "Encrypt_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 post two, Col2267, block 69, the last Form580 block. The 18
                    ' Form580 blocks fill Col2250 to Col2267 with no gaps.
                    If ._Decrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2267", "Decrypt_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ' Index 68 when every earlier block qualified. The next group starts at
                        ' Col2268, right after the last Form580 column.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' The Misarel name, family and post groups use Col2268 to Col2276.
                    If ._Reference_NameMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Misarel name group, Col2268 to Col2270, blocks 70 to 72. The flag check
                        ' here still sees every earlier block, so a comma goes in front whenever
                        ' anything from the first 69 blocks was written.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference Misarel name binds to Col2268. If only this block qualifies,
                        ' the whole statement holds this single assignment and the lists hold two
                        ' pairs.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2268", "Reference_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2269", "Encrypt_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' Decrypt Misarel name, Col2270, block 72. With all earlier blocks included,
                    ' its pair lands at index 71.
                    If ._Decrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2270", "Decrypt_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' Misarel family group, Col2271 to Col2273, blocks 73 to 75. Each of its three
                    ' columns is tested on its own string and flag.
                    If ._Reference_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2271", "Reference_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2272", "Encrypt_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2273", "Decrypt_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    ' Misarel post group, Col2274 to Col2276, blocks 76 to 78. Together with the
                    ' name and family groups it covers nine consecutive columns, Col2268 to
                    ' Col2276.
                    If ._Reference_PostMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2274", "Reference_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2275", "Encrypt_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    ' Decrypt Misarel post, Col2276, block 78. A record with every field filled
                    ' has 78 assignments and 77 separators once it is appended.
                    If ._Decrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2276", "Decrypt_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        ' Index 77 when every earlier block qualified. Nine blocks remain in this
                        ' branch, all in the Riasat groups.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    ' The Riasat name, family and post groups use Col2277 to Col2285 and close
                    ' this branch's Set list.
                    If ._Reference_NameRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Riasat name group, Col2277 to Col2279, blocks 79 to 81. As elsewhere, a
                        ' separator goes in front only if an earlier block in this branch already
                        ' appended.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Reference Riasat name binds to Col2277, directly after the last Misarel
                        ' column. With all earlier blocks included, its pair sits at index 78.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2277", "Reference_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2278", "Encrypt_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    ' Decrypt Riasat name, Col2279, block 81. It qualifies on a non-empty string
                    ' or a _Yes flag, and adds nothing otherwise.
                    If ._Decrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2279", "Decrypt_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    ' Riasat family group, Col2280 to Col2282, blocks 82 to 84. The names follow
                    ' the same Reference, Encrypt, Decrypt pattern as every other group.
                    If ._Reference_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2280", "Reference_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2281", "Encrypt_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2282", "Decrypt_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    ' Riasat post group, Col2283 to Col2285, blocks 85 to 87, the last blocks in
                    ' this branch.
                    If ._Reference_PostRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2283", "Reference_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2284", "Encrypt_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                    ' Block 87, the last assignment this branch can add. Nothing follows it inside
                    ' the branch, so the next text appended to the statement is the Where clause.
                    If ._Decrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Decrypt Riasat post binds to Col2285. The nine Riasat columns, Col2277
                        ' to Col2285, follow the Misarel columns without a gap.
                        _StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2285", "Decrypt_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Update_Value)
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        ' With every block included, this value sits at index 86, and the ID pair
                        ' added after the branch takes index 87.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If


                Else

                    'date for update

                    If ._Reference_NameComputer_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Same inclusion rule, comma handling and parameter pairing as in the
                        ' pass-phrase branch. The only difference is that the assignment text is a
                        ' literal column=@parameter, with no call into ClsGlobal.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            ' Same separator as in the pass-phrase branch. Only one branch runs
                            ' per call, so this branch starts with the flag at False, as it was
                            ' declared.
                            _StrSql += " , "
                        End If
                        ' Setting the flag at the same step as in the pass-phrase branch means
                        ' that, for the same record, both branches produce the same number of
                        ' assignments and separators.
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' The plain branch writes each field to the same column as the pass-phrase
                        ' branch, here Col2181 for the Reference name-computer value. The two
                        ' mappings must stay identical, or one field would land in different
                        ' columns depending on the database type.
                        _StrSql += "Col2181=@Reference_NameComputer_TbEncryptDecrypt"
                        ' Plain-branch names are added in the same order as in the pass-phrase
                        ' branch. For one record, both branches therefore fill the lists with
                        ' identical pairs and differ only in the SQL text.
                        ClsDataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        ' Example of plain text for a record with only the Reference name-computer
                        ' and Reference IP fields set: " Update Tb115 Set
                        ' Col2181=@Reference_NameComputer_TbEncryptDecrypt ,
                        ' Col2184=@Reference_IP_TbEncryptDecrypt Where
                        ' Col2176=@ID_TbEncryptDecrypt", with three pairs in the lists.
                        ClsDataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Encrypt name computer in plain form. It is included on a non-empty string or
                    ' a _Yes flag, exactly like its pass-phrase twin, so the same records write
                    ' Col2182 in either branch.
                    If ._Encrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' The literal has no spaces around the = and none at either end. The " , "
                        ' separator and the leading space of the Where text supply all the spacing
                        ' the statement gets.
                        _StrSql += "Col2182=@Encrypt_NameComputer_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Decrypt name computer, Col2183 in both branches. When all three
                    ' name-computer blocks qualify, they form the first three assignments and the
                    ' first three pairs.
                    If ._Decrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2183=@Decrypt_NameComputer_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' IP group in plain form, blocks 4 to 6. Each block uses the same test as the
                    ' pass-phrase branch, so a field skipped there is skipped here too.
                    If ._Reference_IP_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' The column number and parameter name in this literal match the
                        ' pass-phrase call for the same field: Col2184 and
                        ' Reference_IP_TbEncryptDecrypt.
                        _StrSql += "Col2184=@Reference_IP_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IP_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2185=@Encrypt_IP_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If
                    ' Decrypt IP in plain form, Col2186. With all earlier blocks included, this is
                    ' the sixth assignment and its pair sits at index 5.
                    If ._Decrypt_IP_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2186=@Decrypt_IP_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If
                    ' End-date group in plain form, Col2187 to Col2189, blocks 7 to 9.
                    If ._Reference_EndDateLicense_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' This text is a fixed literal, so it depends on no ClsGlobal state. In
                        ' the plain path, ClsGlobal is read only by the branch test and the
                        ' _Updated._Yes comparisons.
                        _StrSql += "Col2187=@Reference_EndDateLicense_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2188=@Encrypt_EndDateLicense_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Decrypt end-date in plain form, Col2189. An empty string with its flag unset
                    ' leaves the column as stored. With the flag at _Yes, the empty string is
                    ' written.
                    If ._Decrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2189=@Decrypt_EndDateLicense_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Region group in plain form, blocks 10 to 12, Col2190 to Col2192.
                    If ._Reference_Region_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2190 for the Reference Region value, the same column the helper call
                        ' names in the other branch.
                        _StrSql += "Col2190=@Reference_Region_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Region_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2191=@Encrypt_Region_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If
                    ' Decrypt Region in plain form, Col2192. Its test does not look at the
                    ' Reference or Encrypt Region results.
                    If ._Decrypt_Region_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2192=@Decrypt_Region_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If
                    ' Version group in plain form, Col2193 to Col2195, blocks 13 to 15.
                    If ._Reference_VersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2193=@Reference_VersionSoftware_TbEncryptDecrypt is the whole
                        ' assignment. A new value reaches the column only through the parameter,
                        ' never through this text.
                        _StrSql += "Col2193=@Reference_VersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2194=@Encrypt_VersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Decrypt version in plain form. With all earlier blocks included, this is
                    ' assignment 15 of the Set list.
                    If ._Decrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2195 ends the first five groups in the plain branch. Col2181 to
                        ' Col2195 are now covered in block order.
                        _StrSql += "Col2195=@Decrypt_VersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Same jump as in the pass-phrase branch, from Col2195 to Col2307. Each column
                    ' here must match the column used for the same field in that branch.
                    If ._Reference_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Block 16 in the plain branch too, so for the same record the report-one
                        ' pairs take the same indexes in either branch.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2307 for the Reference report-one value, matching the first argument
                        ' of the pass-phrase call.
                        _StrSql += "Col2307=@Reference_AddressDownloadReportOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2308=@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt report one in plain form, Col2309, block 18. With all earlier blocks
                    ' included, its pair sits at index 17.
                    If ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2309=@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    ' Software-one group in plain form, Col2313 to Col2315, blocks 19 to 21.
                    If ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2313 for the Reference software-one value, matching the pass-phrase
                        ' call for this field.
                        _StrSql += "Col2313=@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2314=@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt software one in plain form, Col2315. A record with every field
                    ' filled has 21 assignments once this block finishes.
                    If ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2315=@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    ' Report-two group in plain form, Col2423 to Col2425, blocks 22 to 24.
                    If ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Example: if only this block qualifies, the statement is " Update Tb115
                        ' Set Col2423=@Reference_AddressDownloadReportTwo_TbEncryptDecrypt Where
                        ' Col2176=@ID_TbEncryptDecrypt" and the lists hold two pairs.
                        _StrSql += "Col2423=@Reference_AddressDownloadReportTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2424=@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt report two in plain form, Col2425, block 24.
                    If ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2425=@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    ' Software-two group in plain form, Col2426 to Col2428, blocks 25 to 27.
                    If ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2426=@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2427=@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt software two in plain form, Col2428. With all earlier blocks
                    ' included, its pair sits at index 26.
                    If ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2428=@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    ' Direct-download group in plain form, Col2429 to Col2431, blocks 28 to 30.
                    If ._Reference_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2429 for the Reference direct-download value. Its parameter name is
                        ' the field name with @ in front, as everywhere in this method.
                        _StrSql += "Col2429=@Reference_DirectFromAddressDownload_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2430=@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    ' Decrypt direct download in plain form, block 30. It qualifies on a non-empty
                    ' string or a _Yes flag.
                    If ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2431, block 30. After this append, a record with every field filled
                        ' has 30 assignments and 29 separators.
                        _StrSql += "Col2431=@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    ' Caption-version group in the plain branch, Col2310 to Col2312, matching the
                    ' pass-phrase branch.
                    If ._Reference_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Caption-version group in plain form, blocks 31 to 33. Its block position
                        ' matches the pass-phrase branch, so its pairs take the same indexes there
                        ' and here.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2310 for the Reference caption-version value, the same column as the
                        ' pass-phrase call.
                        _StrSql += "Col2310=@Reference_CaptionVersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2311=@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Decrypt caption version in plain form, Col2312. With all earlier blocks
                    ' included, its pair lands at index 32.
                    If ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2312=@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Plain-branch numbering returns to Col2196 here, in step with the pass-phrase
                    ' branch.
                    If ._Reference_MaxValue_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' MaxValue group in plain form, blocks 34 to 36, Col2196 to Col2198.
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2196 for the Reference max value. The string is bound as is, with no
                        ' numeric conversion.
                        _StrSql += "Col2196=@Reference_MaxValue_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_MaxValue_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2197=@Encrypt_MaxValue_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    ' Decrypt max value in plain form, Col2198. An empty string with its flag
                    ' unset leaves the column as stored.
                    If ._Decrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2198=@Decrypt_MaxValue_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_MaxValue_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    ' TypeDataBase group in plain form, Col2199 to Col2201. Writing these columns
                    ' does not change which branch the next call takes, since that choice reads
                    ' only the argument and ClsGlobal._Current_DataBase.
                    If ._Reference_TypeDataBase_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2199 for the Reference type-database value, the same column the
                        ' pass-phrase branch names.
                        _StrSql += "Col2199=@Reference_TypeDataBase_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2200=@Encrypt_TypeDataBase_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    ' Decrypt type-database value in plain form, Col2201, block 39.
                    If ._Decrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2201=@Decrypt_TypeDataBase_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    ' IS_Main group in plain form, Col2202 to Col2204, blocks 40 to 42.
                    If ._Reference_IS_Main_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2202=@Reference_IS_Main_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2203=@Encrypt_IS_Main_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    ' Decrypt IS_Main in plain form, Col2204. With all earlier blocks included,
                    ' this is assignment 42.
                    If ._Decrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2204=@Decrypt_IS_Main_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    ' Date_Max group in plain form, blocks 43 to 45. Each literal must name the
                    ' same column text as the helper call for the same field in the other branch.
                    If ._Reference_Date_Max_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col22205=@Reference_Date_Max_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Encrypt Date_Max in plain form. It is tested on its own string and flag,
                    ' whatever the Reference Date_Max block did.
                    If ._Encrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2206 for the Encrypt Date_Max value, matching the pass-phrase call.
                        _StrSql += "Col2206=@Encrypt_Date_Max_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Decrypt Date_Max in plain form, Col2207, block 45.
                    If ._Decrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2207=@Decrypt_Date_Max_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Date_Max_For_Edition group in plain form, Col2208 to Col2210, blocks 46 to
                    ' 48.
                    If ._Reference_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2208 for the Reference Date_Max_For_Edition value.
                        _StrSql += "Col2208=@Reference_Date_Max_For_Edition_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2209=@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    ' Decrypt Date_Max_For_Edition in plain form, Col2210. With all earlier blocks
                    ' included, its pair sits at index 47.
                    If ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2210=@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    ' Relation group in plain form, Col2212 to Col2214, blocks 49 to 51.
                    If ._Reference_Relation_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2212 for the Reference relation value, the same column the
                        ' pass-phrase branch writes.
                        _StrSql += "Col2212=@Reference_Relation_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Relation_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2213=@Encrypt_Relation_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If
                    ' Decrypt relation in plain form, Col2214. A record with every field filled
                    ' has 51 assignments once this block finishes.
                    If ._Decrypt_Relation_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2214=@Decrypt_Relation_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If
                    ' Form580 name-one group in plain form, Col2250 to Col2252, starting at block
                    ' 52.
                    If ._Reference_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2250 for the Reference Form580 name one. With all earlier blocks
                        ' included, its pair sits at index 51.
                        _StrSql += "Col2250=@Reference_Form580_NameOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2251=@Encrypt_Form580_NameOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 name one in plain form, Col2252. It is tested on its own
                    ' string and flag.
                    If ._Decrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2252=@Decrypt_Form580_NameOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Reference_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2253=@Reference_Form580_FamilyOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2254=@Encrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 family one in plain form, Col2255, block 57.
                    If ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2255=@Decrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    ' Form580 post-one group in plain form, Col2256 to Col2258, blocks 58 to 60.
                    If ._Reference_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2256=@Reference_Form580_PostOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2257=@Encrypt_Form580_PostOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 post one in plain form, Col2258. After it, a record with
                    ' every field filled has 60 assignments.
                    If ._Decrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2258=@Decrypt_Form580_PostOne_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    ' Form580 name-two group in plain form, Col2259 to Col2261, nine columns above
                    ' name one.
                    If ._Reference_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2259=@Reference_Form580_NameTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2260=@Encrypt_Form580_NameTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 name two in plain form, Col2261, block 63.
                    If ._Decrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2261=@Decrypt_Form580_NameTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    ' Form580 family-two group in plain form, Col2262 to Col2264, blocks 64 to 66.
                    If ._Reference_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2262=@Reference_Form580_FamilyTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2263=@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 family two in plain form, Col2264. With all earlier blocks
                    ' included, its pair sits at index 65.
                    If ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2264=@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    ' Form580 post-two group in plain form, Col2265 to Col2267, blocks 67 to 69.
                    If ._Reference_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2265=@Reference_Form580_PostTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2266=@Encrypt_Form580_PostTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' Decrypt Form580 post two in plain form, the last of 18 Form580 blocks.
                    If ._Decrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2267, block 69. The Form580 literals cover Col2250 to Col2267,
                        ' matching the pass-phrase calls one for one.
                        _StrSql += "Col2267=@Decrypt_Form580_PostTwo_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' Misarel name group in plain form, Col2268 to Col2270, blocks 70 to 72.
                    If ._Reference_NameMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2268 for the Reference Misarel name. If only this block qualifies,
                        ' the lists hold this pair and the ID pair.
                        _StrSql += "Col2268=@Reference_NameMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2269=@Encrypt_NameMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' Decrypt Misarel name in plain form, Col2270. It qualifies on a non-empty
                    ' string or a _Yes flag.
                    If ._Decrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2270=@Decrypt_NameMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' Misarel family group in plain form, Col2271 to Col2273, blocks 73 to 75.
                    If ._Reference_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2271=@Reference_FamilyMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2272=@Encrypt_FamilyMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    ' Decrypt Misarel family in plain form, Col2273. With all earlier blocks
                    ' included, its pair sits at index 74.
                    If ._Decrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2273=@Decrypt_FamilyMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    ' Misarel post group in plain form, Col2274 to Col2276, blocks 76 to 78.
                    If ._Reference_PostMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2274=@Reference_PostMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2275=@Encrypt_PostMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    ' Decrypt Misarel post in plain form, Col2276. After it, a record with every
                    ' field filled has 78 assignments and 77 separators.
                    If ._Decrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2276=@Decrypt_PostMisarel_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    ' Riasat name group in plain form, Col2277 to Col2279, blocks 79 to 81.
                    If ._Reference_NameRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' Col2277 for the Reference Riasat name, matching the pass-phrase call.
                        _StrSql += "Col2277=@Reference_NameRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2278=@Encrypt_NameRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    ' Decrypt Riasat name in plain form, Col2279. It is tested on its own string
                    ' and flag, like every block.
                    If ._Decrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2279=@Decrypt_NameRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    ' Riasat family group in plain form, Col2280 to Col2282, blocks 82 to 84.
                    If ._Reference_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2280=@Reference_FamilyRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2281=@Encrypt_FamilyRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    ' Decrypt Riasat family in plain form, Col2282. With all earlier blocks
                    ' included, its pair lands at index 83.
                    If ._Decrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2282=@Decrypt_FamilyRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    ' Riasat post group in plain form, Col2283 to Col2285, blocks 85 to 87, the
                    ' last in this branch.
                    If ._Reference_PostRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2283=@Reference_PostRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        _StrSql += "Col2284=@Encrypt_PostRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        ClsDataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                    ' Block 87, the last block the plain branch can add. The Where text follows it
                    ' directly whether or not it qualifies.
                    If ._Decrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or
                                ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Check_Insert_Item_For_Insert_In_Header Then
                            _StrSql += " , "
                        End If
                        _Check_Insert_Item_For_Insert_In_Header = True
                        ' When this block qualifies, Col2285=@Decrypt_PostRiasat_TbEncryptDecrypt
                        ' ends the Set list. The Where text that follows starts with its own
                        ' space, so the two do not run together.
                        _StrSql += "Col2285=@Decrypt_PostRiasat_TbEncryptDecrypt"
                        ClsDataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        ' Index 86 when every block qualified. The ID pair added after the branch
                        ' then takes index 87, making 88 pairs in all.
                        ClsDataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If

                End If

            End With

            '-----------------------------------------------

            _StrSql += " Where Col2176=@ID_TbEncryptDecrypt"
            ' With every block included there are 87 assignments, 86 " , " separators and 88
            ' parameters counting this one. When no block qualifies, nothing lies between Set and
            ' Where, and the statement has no assignment list. A caller must therefore supply at
            ' least one non-empty field or one _Yes flag. The Where text starts with a space
            ' because the last assignment ends without one.
            ClsDataBase._lstParameterName.Add("@ID_TbEncryptDecrypt")
            ' The ID is bound on every call, in both branches, and never passes through the
            ' pass-phrase helper, so Col2176 is compared with the value exactly as given. Only
            ' rows whose Col2176 equals it are changed.
            ClsDataBase._lstParameterValue.Add(InfoClsTbEncryptDecryptData._ID_TbEncryptDecrypt)

            ' The text is handed over only after the last parameter has been added, so the
            ' statement and both lists describe the same update.
            ClsDataBase._StrSql = _StrSql

            ' Assigning to the function name sets the return value, so the Boolean result is
            ' whatever _ExecuteData reports.
            Update = ClsDataBase._ExecuteData()

        Catch ex As Exception
            ' The box is application-modal, so this call blocks until the user closes it.
            ' ex.Message is shown as is, under the fixed caption.
            MsgBox(ex.Message, MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, "خطا در ویرایش اطلاعات")
            ' The caller learns only that the update did not go through. The reason reaches nobody
            ' but the user who saw the message.
            Update = False
        End Try

    End Function
End Class
