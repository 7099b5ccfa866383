' Searches table Tb115 for rows that match the filled-in fields of a
' ClsTbEncryptDecryptData.InfoTable and returns what ClsDataBase._ReadData reads back. Each
' criterion adds one equality condition, joined by " And ", and one parameter name and value to a
' new ClsDataBase, with names and values kept in matching order. When no database type is passed
' and the current global database is Network or Local_SqlExperss, the select list and conditions
' come from the pass-phrase helpers in ClsGlobal. Otherwise plain "column=@parameter" text is
' written. A WHERE clause is attached only when a condition exists, and an exception ends in a
' message box and a new empty result.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient

Partial Public Class ClsTbEncryptDecryptAccess


#Region "Methods"

#Region "_Search_Tb115"
    ''' <summary>
    ''' Takes the search criteria in InfoClsTbEncryptDecryptData, plus an optional database type and
    ''' an optional path. The type's default of None means the choice is left to
    ''' ClsGlobal._Current_DataBase, and the path is only passed on to _ReadData. The type also
    ''' picks the branch: any value other than None forces the plain branch, even when the current
    ''' database is Network. The result is whatever _ReadData returns, or a freshly constructed
    ''' ClsTbEncryptDecryptData when any step inside the Try throws.
    ''' </summary>
    Public Function Search_ClsTbEncryptDecryptData(ByVal InfoClsTbEncryptDecryptData As ClsTbEncryptDecryptData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbEncryptDecryptData
        ' Holds the value handed back at the single Return at the end. On success _ReadData sets
        ' it, and on failure the Catch block does, so both paths give the caller an object of this
        ' type without an early exit.
        Dim _ClsTbEncryptDecryptData As ClsTbEncryptDecryptData
        ' Carries the SQL text and the two parallel parameter lists for this one search. It is
        ' created inside the method on each call, before any parameter is added, so the names and
        ' values pushed below belong only to this query.
        Dim _ClsDataBase As ClsDataBase
        ' Collects " Select <columns> From Tb115" in either branch and, after the With block, an
        ' optional " WHERE " part. The leading space on each piece keeps the words apart when they
        ' are concatenated.
        Dim _StrCommandSql As String
        ' Gathers the conditions without the WHERE keyword. Before each new condition, its
        ' emptiness decides whether a " And " separator is needed; at the end it decides whether a
        ' WHERE clause is attached at all. With n conditions it therefore holds exactly n minus 1
        ' separators.
        Dim _StrConditionSql As String
        ' The Try covers string building, the helper calls and the read together. An exception
        ' from any of them, including a member access on an info record that is Nothing, becomes
        ' the message box and an empty result instead of reaching the caller.
        Try
            ' Both strings are reset to empty before use, because every later step appends with &=
            ' and compares against String.Empty; each call builds its SQL from scratch.
            _StrCommandSql = String.Empty
            _StrConditionSql = String.Empty

            ' One ClsDataBase per call. The names and values added below go into its
            ' _lstParameterName and _lstParameterValue, and its _StrSql is set only after both
            ' lists are complete.
            _ClsDataBase = New ClsDataBase
            ' Inside the With block, every member that starts with a dot belongs to
            ' InfoClsTbEncryptDecryptData. If that argument is Nothing, the first such access
            ' throws and control goes to the Catch block, so no partial SQL is run.
            With InfoClsTbEncryptDecryptData
                ' Chooses between the pass-phrase branch and the plain branch. A call with default
                ' arguments while _Current_DataBase is Network gives None And (True Or False) =
                ' True, so the first branch runs. The same call passing Local_SqlExperss
                ' explicitly gives False And (...) = False, so Else runs. None together with any
                ' current type other than these two also falls to Else. VB's And and Or evaluate
                ' both sides here, which costs only three comparisons.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    ' The select list comes from ClsTbEncryptDecryptData._GetSqlCommand with
                    ' _Select_Source_By_DecryptByPassPhrase, so the columns read in this branch
                    ' are defined by that helper rather than by text in this method. The Else
                    ' branch asks the same helper with a different item, so the two branches can
                    ' return differently shaped column lists from the same table.
                    _StrCommandSql &= " Select " & ClsTbEncryptDecryptData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    ' Both branches read from Tb115. The WHERE part is attached after the With
                    ' block, once all conditions from either branch are known, so nothing here
                    ' depends on which criteria are set.
                    _StrCommandSql &= " From Tb115"
                    ' The numeric ID is the only criterion tested against 0 rather than
                    ' String.Empty, and it has no update flag. An ID of 0 therefore always means
                    ' no ID filter, and a row whose ID is 0 cannot be selected by ID through this
                    ' method.
                    If ._ID_TbEncryptDecrypt <> 0 Then
                        ' The separator is added only when a condition already exists, so the text
                        ' never starts with "And". For example, with the ID and
                        ' Reference_NameComputer both set, the text becomes the ID fragment, then
                        ' " And ", then the NameComputer fragment. With only one criterion set, no
                        ' separator appears.
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        ' The whole condition, including its comparison, comes from
                        ' ClsGlobal._GetString_DecryptByPassPhrase; this branch writes no operator
                        ' of its own. The helper is given the column Col2176, the parameter name
                        ' without its "@", the _Select_Condition item type, and the values False,
                        ' "" and False, which are the same in every call in this method. The
                        ' parameter name given here must match the one added with "@" on the next
                        ' line.
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2176", "ID_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' Names and values are pushed in pairs, name first, so index n of
                        ' _lstParameterName always belongs to index n of _lstParameterValue. A
                        ' block that added only one of the two would shift every later pair
                        ' against its name.
                        _ClsDataBase._lstParameterName.Add("@ID_TbEncryptDecrypt")
                        ' CStr turns the numeric ID into text, because every block adds a string
                        ' to the value list; an ID of 42 is stored as "42". Only the placeholder
                        ' "@ID_TbEncryptDecrypt" is referred to in the condition, never the number
                        ' itself.
                        _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbEncryptDecrypt))
                    End If
                    ' A text criterion is used when it is non-empty or when its update flag equals
                    ' ClsGlobal._Updated._Yes. For example, Reference_NameComputer = "" with its
                    ' flag at _Yes still adds a condition whose value is "", so a search for an
                    ' empty column is possible. With the flag at any other value, the same empty
                    ' field is skipped. A field that is Nothing compares equal to String.Empty
                    ' under VB string rules, so it behaves like "".
                    If ._Reference_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        ' Reference_NameComputer is compared on Col2181, and its Encrypt and
                        ' Decrypt partners use Col2182 and Col2183. These are the same three
                        ' columns the plain branch writes for this field, so a search selects the
                        ' same column in either mode.
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2181", "Reference_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        ' The value is added exactly as it is stored in the info record, with no
                        ' trimming or case change in this method. It goes only into the value
                        ' list, never into the condition text, which holds just the parameter
                        ' name.
                        _ClsDataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Encrypt_NameComputer is tested on its own, separately from the Reference
                    ' value above it, so any subset of the three NameComputer fields can become
                    ' conditions. Setting all three yields three conditions joined by " And ".
                    If ._Encrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2182", "Encrypt_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Decrypt_NameComputer closes the first group of three. If the ID and all
                    ' three NameComputer fields are set, the lists now hold four names and four
                    ' values, with the ID pair first.
                    If ._Decrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2183", "Decrypt_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' The IP criteria follow the same pattern on Col2184, Col2185 and Col2186.
                    ' Because conditions are joined with And, setting Reference_IP as well as
                    ' Reference_NameComputer narrows the result to rows that match both, not
                    ' either. This method has no path that combines criteria with Or.
                    If ._Reference_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2184", "Reference_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If
                    ' Only this block adds "@Encrypt_IP_TbEncryptDecrypt", and each block runs at
                    ' most once per call, so no parameter name is ever added twice to the list.
                    If ._Encrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2185", "Encrypt_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2186", "Decrypt_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If
                    ' EndDateLicense is matched on Col2187 to Col2189. Its criteria are strings in
                    ' the info record and are passed as given; this method does not parse,
                    ' reformat or range-check any date text, so only a value equal to the stored
                    ' one can match.
                    If ._Reference_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2187", "Reference_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2188", "Encrypt_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2189", "Decrypt_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Region uses Col2190, Col2191 and Col2192. For example, if only
                    ' Encrypt_Region is set to "X" and nothing before it, the result is a single
                    ' Col2191 fragment with no separator, one name
                    ' "@Encrypt_Region_TbEncryptDecrypt" and one value "X".
                    If ._Reference_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2190", "Reference_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2191", "Encrypt_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2192", "Decrypt_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If
                    ' VersionSoftware uses Col2193 to Col2195, the end of the consecutive run of
                    ' columns that starts at Col2181. The groups after it jump to higher column
                    ' numbers, and the block order no longer follows column order.
                    If ._Reference_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2193", "Reference_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2194", "Encrypt_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2195", "Decrypt_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadReportOne is matched on Col2307 to Col2309. Conditions are
                    ' appended in the order of these blocks, not in column order. Block order
                    ' affects only the order of the text and of the lists, since conditions joined
                    ' by And select the same rows in any order, as long as each name and value
                    ' stay together.
                    If ._Reference_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2307", "Reference_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2308", "Encrypt_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2309", "Decrypt_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadSoftwareOne uses Col2313 to Col2315. The columns in between,
                    ' Col2310 to Col2312, belong to the CaptionVersionSoftware blocks further
                    ' down.
                    If ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2313", "Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2314", "Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2315", "Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadReportTwo is matched on Col2423 to Col2425, and the next two
                    ' groups continue that run up to Col2431.
                    If ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2423", "Reference_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2424", "Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2425", "Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadSoftwareTwo uses Col2426 to Col2428. As in every block, the
                    ' second argument to the helper is the parameter name pushed below without its
                    ' "@"; changing one without the other would leave the condition referring to a
                    ' name that has no value.
                    If ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2426", "Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2427", "Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2428", "Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    ' DirectFromAddressDownload uses Col2429 to Col2431, the highest column
                    ' numbers this method refers to.
                    If ._Reference_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2429", "Reference_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2430", "Encrypt_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2431", "Decrypt_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    ' CaptionVersionSoftware uses Col2310 to Col2312 and comes after the download
                    ' address groups, in the same position as in the plain branch. For the same
                    ' input, both branches therefore push the same parameter names in the same
                    ' order.
                    If ._Reference_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2310", "Reference_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2311", "Encrypt_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2312", "Decrypt_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    ' MaxValue is matched on Col2196 to Col2198, between the caption block and
                    ' TypeDataBase, in the same order as the plain branch.
                    If ._Reference_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2196", "Reference_MaxValue_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_MaxValue_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_MaxValue_TbEncryptDecrypt)
                    End If
                    ' MaxValue criteria are strings, tested against String.Empty like the others.
                    ' A value such as "100" goes into the list unchanged, and this method does no
                    ' numeric comparison or conversion on it.
                    If ._Encrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2197", "Encrypt_MaxValue_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_MaxValue_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2198", "Decrypt_MaxValue_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_MaxValue_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    ' TypeDataBase follows the MaxValue block, as in the plain branch.
                    If ._Reference_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' TypeDataBase criteria use Col2199 to Col2201. They are string fields of
                        ' the info record, and this method never compares them with the
                        ' _Var_TypeDataBase argument, which only steers the branch and the read.
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2199", "Reference_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2200", "Encrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2201", "Decrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    ' IS_Main uses Col2202 to Col2204. Although the name reads like a flag, the
                    ' field is compared with String.Empty, so it is text, and an empty value is
                    ' searched for only when its update flag is _Yes.
                    If ._Reference_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2202", "Reference_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2203", "Encrypt_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2204", "Decrypt_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    ' Date_Max uses Col22205, Col2206 and Col2207 for its Reference, Encrypt and
                    ' Decrypt values. The plain branch writes the same column texts, so both modes
                    ' look at the same columns for this field.
                    If ._Reference_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col22205", "Reference_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2206", "Encrypt_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2207", "Decrypt_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Date_Max_For_Edition uses Col2208 to Col2210 and is independent of Date_Max
                    ' above it: either group, both, or neither may add conditions.
                    If ._Reference_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2208", "Reference_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2209", "Encrypt_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2210", "Decrypt_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    ' Relation uses Col2212 to Col2214. Like every text group, each of its three
                    ' blocks checks its own value and its own update flag, so setting the
                    ' Reference flag does not pull in the Encrypt or Decrypt value.
                    If ._Reference_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2212", "Reference_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2213", "Encrypt_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2214", "Decrypt_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If
                    ' The Form580 groups cover six fields: NameOne, FamilyOne, PostOne, NameTwo,
                    ' FamilyTwo and PostTwo. They sit on Col2250 through Col2267, three
                    ' consecutive columns each, in that order. NameOne takes Col2250 to Col2252.
                    If ._Reference_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2250", "Reference_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2251", "Encrypt_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2252", "Decrypt_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    ' FamilyOne uses Col2253 to Col2255. Only an update flag equal to
                    ' _Updated._Yes counts; any other value of that enum leaves an empty field
                    ' out, just as if no flag were set.
                    If ._Reference_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2253", "Reference_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2254", "Encrypt_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2255", "Decrypt_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    ' PostOne uses Col2256 to Col2258 and ends the first Form580 set. The second
                    ' set repeats the same three field kinds on the next nine columns.
                    If ._Reference_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2256", "Reference_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2257", "Encrypt_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2258", "Decrypt_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    ' NameTwo uses Col2259 to Col2261. If every Form580 field of both sets is
                    ' filled, these eighteen blocks add eighteen conditions and eighteen name and
                    ' value pairs.
                    If ._Reference_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2259", "Reference_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2260", "Encrypt_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2261", "Decrypt_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    ' FamilyTwo uses Col2262 to Col2264. Its condition is joined to whatever came
                    ' before with " And ", so a search on FamilyTwo alone still yields a condition
                    ' without a leading separator.
                    If ._Reference_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2262", "Reference_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2263", "Encrypt_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2264", "Decrypt_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    ' PostTwo uses Col2265 to Col2267, where the Form580 run ends. The Misarel
                    ' groups that follow continue directly at Col2268.
                    If ._Reference_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2265", "Reference_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2266", "Encrypt_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2267", "Decrypt_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' The NameMisarel, FamilyMisarel and PostMisarel fields use Col2268 to
                    ' Col2276, three columns each.
                    If ._Reference_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2268", "Reference_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' Encrypt_NameMisarel is handled like every other middle column of a group:
                    ' the same three trailing helper arguments, with only the column and the
                    ' parameter name changed.
                    If ._Encrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2269", "Encrypt_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2270", "Decrypt_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' FamilyMisarel is matched on Col2271 to Col2273.
                    If ._Reference_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2271", "Reference_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2272", "Encrypt_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2273", "Decrypt_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    ' PostMisarel is matched on Col2274 to Col2276.
                    If ._Reference_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2274", "Reference_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2275", "Encrypt_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2276", "Decrypt_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    ' NameRiasat uses Col2277 to Col2279. The Riasat groups mirror the Misarel
                    ' layout of Name, Family and Post, three columns each, ending at Col2285.
                    If ._Reference_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2277", "Reference_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2278", "Encrypt_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2279", "Decrypt_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    ' FamilyRiasat uses Col2280 to Col2282. As everywhere else, the value is not
                    ' passed to the helper; only its parameter name is, so the condition text is
                    ' the same whatever the value is.
                    If ._Reference_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2280", "Reference_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2281", "Encrypt_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2282", "Decrypt_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    ' PostRiasat uses Col2283 to Col2285 and is the last group of the pass-phrase
                    ' branch. After it, control skips the Else branch and goes straight to the
                    ' WHERE step.
                    If ._Reference_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2283", "Reference_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2284", "Encrypt_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                    ' Decrypt_PostRiasat is the last possible condition. In the widest case, with
                    ' the ID and all 87 text criteria present, the lists hold 88 pairs and the
                    ' condition text holds 87 " And " separators.
                    If ._Decrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2285", "Decrypt_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _ClsDataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                Else
                    ' The Else branch takes its select list from _GetSqlCommand with
                    ' _Select_Source_By_Caption and writes each condition as literal
                    ' "column=@parameter" text. It runs whenever a database type is passed
                    ' explicitly, or when the current database is neither Network nor
                    ' Local_SqlExperss.
                    _StrCommandSql &= " Select " & ClsTbEncryptDecryptData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    ' Same table as the other branch. Only the select list and the condition text
                    ' differ; for the same input, the parameter names and values pushed are
                    ' identical in both branches.
                    _StrCommandSql &= " From Tb115"
                    ' As in the other branch, an ID of 0 adds nothing, and the ID is the only
                    ' criterion without an update flag.
                    If ._ID_TbEncryptDecrypt <> 0 Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        ' For example, ID 7 alone gives the condition text
                        ' "Col2176=@ID_TbEncryptDecrypt", the name "@ID_TbEncryptDecrypt" and the
                        ' value "7".
                        _StrConditionSql &= "Col2176=@ID_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@ID_TbEncryptDecrypt")
                        ' The ID value goes in as text, like every value. The SQL text itself
                        ' holds only the placeholder, so the number never appears in _StrSql.
                        _ClsDataBase._lstParameterValue.Add(CStr(._ID_TbEncryptDecrypt))
                    End If
                    ' The rule is the same as in the other branch: a non-empty value, or an update
                    ' flag of _Yes, adds the condition; an empty value with any other flag is
                    ' skipped.
                    If ._Reference_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        ' Continuing the example with Reference_NameComputer = "PC1", the
                        ' condition text becomes "Col2176=@ID_TbEncryptDecrypt And
                        ' Col2181=@Reference_NameComputer_TbEncryptDecrypt". The lists then hold
                        ' the two names in that order and the values "7" and "PC1".
                        _StrConditionSql &= "Col2181=@Reference_NameComputer_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Encrypt_NameComputer is matched on Col2182. These literals have no spaces
                    ' around "="; the only spaces come from the " And " separator and the " WHERE
                    ' " prefix.
                    If ._Encrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2182=@Encrypt_NameComputer_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Decrypt_NameComputer is matched on Col2183, the third NameComputer column.
                    If ._Decrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2183=@Decrypt_NameComputer_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' The IP group on Col2184 to Col2186 is written inline here. A column renamed
                    ' in the table must be changed both here and in the matching helper call of
                    ' the other branch, or the two modes would search different columns.
                    If ._Reference_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2184=@Reference_IP_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2185=@Encrypt_IP_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2186=@Decrypt_IP_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If
                    ' EndDateLicense uses Col2187 to Col2189. The "=" is an equality test on the
                    ' whole value, so a partial date text does not find longer stored values.
                    If ._Reference_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2187=@Reference_EndDateLicense_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2188=@Encrypt_EndDateLicense_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2189=@Decrypt_EndDateLicense_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Region uses Col2190 to Col2192. Each of these literals names the same
                    ' parameter that the next line pushes, character for character, including the
                    ' "@".
                    If ._Reference_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2190=@Reference_Region_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2191=@Encrypt_Region_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2192=@Decrypt_Region_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If
                    ' VersionSoftware uses Col2193 to Col2195. A version text such as "2.1" is
                    ' compared as text, not as a number.
                    If ._Reference_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2193=@Reference_VersionSoftware_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2194=@Encrypt_VersionSoftware_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2195=@Decrypt_VersionSoftware_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadReportOne uses Col2307 to Col2309, in the same block position
                    ' as in the other branch.
                    If ._Reference_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2307=@Reference_AddressDownloadReportOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2308=@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2309=@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadSoftwareOne uses Col2313 to Col2315.
                    If ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2313=@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2314=@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2315=@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadReportTwo uses Col2423 to Col2425.
                    If ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2423=@Reference_AddressDownloadReportTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2424=@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2425=@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    ' AddressDownloadSoftwareTwo uses Col2426 to Col2428.
                    If ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2426=@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2427=@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2428=@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    ' DirectFromAddressDownload uses Col2429 to Col2431. A field added to the
                    ' record needs a block in both branches to be searchable in both modes.
                    If ._Reference_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2429=@Reference_DirectFromAddressDownload_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2430=@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2431=@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    ' The caption of the version uses Col2310 to Col2312. The MaxValue block that
                    ' follows is also present in the decrypting branch.
                    If ._Reference_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' Each caption literal names its parameter exactly as in the list entry
                        ' below. If the literal and the list name differed, the placeholder in the
                        ' SQL would have no value supplied for it.
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2310=@Reference_CaptionVersionSoftware_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2311=@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2312=@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    ' MaxValue is matched on Col2196, Col2197 and Col2198, the same columns the
                    ' decrypting branch uses.
                    If ._Reference_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2196=@Reference_MaxValue_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_MaxValue_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_MaxValue_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2197=@Encrypt_MaxValue_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_MaxValue_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2198=@Decrypt_MaxValue_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_MaxValue_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    ' TypeDataBase uses Col2199 to Col2201 and follows the MaxValue group here as
                    ' it does in the other branch, which keeps the list order the same in both
                    ' modes.
                    If ._Reference_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2199=@Reference_TypeDataBase_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2200=@Encrypt_TypeDataBase_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2201=@Decrypt_TypeDataBase_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    ' IS_Main uses Col2202 to Col2204. It is compared as text like every field
                    ' after the ID.
                    If ._Reference_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2202=@Reference_IS_Main_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2203=@Encrypt_IS_Main_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2204=@Decrypt_IS_Main_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    ' Date_Max is written as "Col22205=@Reference_Date_Max_TbEncryptDecrypt". This
                    ' is the same column text passed to the helper in the other branch, while its
                    ' partners use Col2206 and Col2207.
                    If ._Reference_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col22205=@Reference_Date_Max_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2206=@Encrypt_Date_Max_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2207=@Decrypt_Date_Max_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    ' Date_Max_For_Edition uses Col2208 to Col2210.
                    If ._Reference_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2208=@Reference_Date_Max_For_Edition_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2209=@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2210=@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    ' Relation uses Col2212 to Col2214.
                    If ._Reference_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2212=@Reference_Relation_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2213=@Encrypt_Relation_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2214=@Decrypt_Relation_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If
                    ' Form580 NameOne uses Col2250 to Col2252 and opens the eighteen Form580
                    ' blocks, which run through Col2267 in field order.
                    If ._Reference_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2250=@Reference_Form580_NameOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2251=@Encrypt_Form580_NameOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2252=@Decrypt_Form580_NameOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    ' FamilyOne uses Col2253 to Col2255.
                    If ._Reference_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2253=@Reference_Form580_FamilyOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2254=@Encrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2255=@Decrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    ' PostOne uses Col2256 to Col2258.
                    If ._Reference_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2256=@Reference_Form580_PostOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2257=@Encrypt_Form580_PostOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2258=@Decrypt_Form580_PostOne_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    ' NameTwo uses Col2259 to Col2261.
                    If ._Reference_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2259=@Reference_Form580_NameTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2260=@Encrypt_Form580_NameTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2261=@Decrypt_Form580_NameTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    ' FamilyTwo uses Col2262 to Col2264.
                    If ._Reference_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2262=@Reference_Form580_FamilyTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2263=@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2264=@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    ' PostTwo uses Col2265 to Col2267, the end of the Form580 run.
                    If ._Reference_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2265=@Reference_Form580_PostTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2266=@Encrypt_Form580_PostTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2267=@Decrypt_Form580_PostTwo_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' NameMisarel uses Col2268 to Col2270.
                    If ._Reference_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2268=@Reference_NameMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' Encrypt_NameMisarel is tested independently of Reference_NameMisarel above
                    ' it, so a search can use the middle column alone.
                    If ._Encrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2269=@Encrypt_NameMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2270=@Decrypt_NameMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    ' FamilyMisarel uses Col2271 to Col2273.
                    If ._Reference_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2271=@Reference_FamilyMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2272=@Encrypt_FamilyMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2273=@Decrypt_FamilyMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    ' PostMisarel uses Col2274 to Col2276.
                    If ._Reference_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2274=@Reference_PostMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2275=@Encrypt_PostMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2276=@Decrypt_PostMisarel_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    ' NameRiasat uses Col2277 to Col2279.
                    If ._Reference_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2277=@Reference_NameRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2278=@Encrypt_NameRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2279=@Decrypt_NameRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    ' FamilyRiasat uses Col2280 to Col2282.
                    If ._Reference_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2280=@Reference_FamilyRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2281=@Encrypt_FamilyRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2282=@Decrypt_FamilyRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    ' PostRiasat is the last plain block. Both branches can add the same
                    ' conditions.
                    If ._Reference_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2283=@Reference_PostRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2284=@Encrypt_PostRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                    ' This is the last condition the plain branch can add. With every criterion
                    ' set, as in the other branch, there are 88 conditions and 88 name and value
                    ' pairs.
                    If ._Decrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _StrConditionSql <> String.Empty Then _StrConditionSql &= " And "
                        _StrConditionSql &= "Col2285=@Decrypt_PostRiasat_TbEncryptDecrypt"
                        _ClsDataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        _ClsDataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                End If
            End With
            ' When no criterion was set in either branch, no WHERE is attached, the SQL selects
            ' every row of Tb115 with the branch's column list, and both parameter lists stay as
            ' the new ClsDataBase created them.
            If _StrConditionSql <> String.Empty Then
                ' For example, the plain-branch trace with ID 7 and "PC1" produces " Select <list>
                ' From Tb115 WHERE Col2176=@ID_TbEncryptDecrypt And
                ' Col2181=@Reference_NameComputer_TbEncryptDecrypt".
                _StrCommandSql &= " WHERE " & _StrConditionSql
            End If
            ' The text is stored only after both branches and the WHERE step are done, so _StrSql
            ' and the two lists describe the same finished query when the read starts.
            _ClsDataBase._StrSql = _StrCommandSql
            ' _ReadData is given a new ClsTbEncryptDecryptData, the caller's database type and
            ' path unchanged, and False, and its return value becomes the result. A type of None
            ' is passed on as None, so the read, like the branch choice, is left to how _ReadData
            ' treats it.
            _ClsTbEncryptDecryptData = _ClsDataBase._ReadData(New ClsTbEncryptDecryptData, _Var_TypeDataBase, _StrPath, False)
        Catch ex As Exception
            ' Shows the exception text in a message box with the Information style and a fixed
            ' caption. The exception is not rethrown, so the method waits for the user to close
            ' the box and then carries on to return a result.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' A new ClsTbEncryptDecryptData replaces any earlier value, so after a failure the
            ' caller receives an object of the usual type instead of Nothing from this path.
            _ClsTbEncryptDecryptData = New ClsTbEncryptDecryptData
        End Try
        ' The single exit point, reached after success or after the Catch block. Either way the
        ' value comes from _ReadData or from the freshly constructed object.
        Return _ClsTbEncryptDecryptData
    End Function
#End Region

#End Region

End Class
