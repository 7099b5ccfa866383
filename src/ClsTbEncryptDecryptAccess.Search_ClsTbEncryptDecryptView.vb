' Builds and runs a filtered read of Tb115 from the fields of one info object. Each field that
' holds a value, or whose update flag is _Yes, adds a condition to a WHERE string. In the same
' step it adds a name and a value to the parallel parameter lists of a new ClsDataBase. The branch
' is fixed once per call: passphrase-decrypt conditions when no database type is passed and the
' current database is Network or Local_SqlExperss, and direct column comparisons otherwise. After
' every block has run, WHERE is joined to the select text, the SQL is stored on the ClsDataBase
' and _ReadData fills the result.
Imports System.Data.SqlClient
Partial Public Class ClsTbEncryptDecryptAccess

    ''' <summary>
    ''' Searches Tb115 and returns the matching rows as a ClsTbEncryptDecryptData. Every field of
    ''' the info object that holds a value, or whose update flag is _Yes, adds one equality
    ''' condition, and all conditions are joined with AND. So each field set narrows the result, and
    ''' a fresh info object with no fields set reads the whole table. Two branches build the SQL.
    ''' One compares through the passphrase-decrypt helper, the other compares the raw columns. If
    ''' anything throws, the user sees a message box and an empty result object comes back, so
    ''' callers get the same shape whether the read failed or simply matched nothing.
    ''' </summary>
    Public Function Search_ClsTbEncryptDecryptView(ByVal InfoClsTbEncryptDecryptData As ClsTbEncryptDecryptData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbEncryptDecryptData
        ' One Try covers every step, from the first field test to the final read. If the info
        ' object passed in is Nothing, the first member read inside the With block throws a
        ' NullReferenceException, and the Catch below handles it. Such a call therefore shows a
        ' message box and returns an empty result instead of raising. The same applies to an
        ' exception from the select-list helper, the condition helper or the read itself. None of
        ' them leaves this function, and no SQL is run once building has failed part way.
        Try
            ' Each fragment appended to the SQL begins with a space, so the pieces join without
            ' words running together.
            Dim _Str_Sql As String = String.Empty
            ' Conditions are collected here and joined to the SQL only at the end, so that WHERE
            ' can be left out when nothing was set.
            Dim _Str_Where As String = String.Empty
            ' A new instance is created for every call, so the query text and parameter lists set
            ' below belong to this search alone.
            Dim _DataBase As ClsDataBase = New ClsDataBase
            ' Every member written with a leading dot inside this block is read from the info
            ' object passed in, and nothing here assigns to it. Running the same search twice with
            ' the same object therefore builds the same SQL and the same parameter lists, as long
            ' as ClsGlobal._Current_DataBase has not changed between the calls. For the string
            ' fields, the VB <> operator treats Nothing as equal to String.Empty. A field left at
            ' Nothing is therefore skipped exactly like an empty one, unless its update flag is
            ' _Yes.
            With InfoClsTbEncryptDecryptData
                ' The decrypt branch runs only when the caller passes no database type and the
                ' current database is Network or Local_SqlExperss. Any explicit database type
                ' other than None sends the search to the plain branch below, even on a Network
                ' database. And/Or here do not short-circuit, but every operand is a plain enum
                ' comparison, so evaluating all of them has no side effect.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                    ' The select list comes from the decrypt-by-passphrase variant, so the columns
                    ' are returned through decryption. This must stay paired with the
                    ' decrypt-style conditions built in this branch.
                    _Str_Sql &= " Select " & ClsTbEncryptDecryptData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
                    ' The ID test below is the first block of this branch. When an ID is given,
                    ' its condition always opens the WHERE text, and its name and value take index
                    ' 0 in both parameter lists. Every later block appends at the end, so the
                    ' index of any parameter equals the number of earlier blocks whose test
                    ' passed. Example: ID 9 plus only Encrypt_IP puts @ID_TbEncryptDecrypt at
                    ' index 0 and @Encrypt_IP_TbEncryptDecrypt at index 1, with "9" and the IP
                    ' text at the same two positions in the value list.
                    _Str_Sql &= " From Tb115"
                    ' An ID of 0 means "no ID filter" in this branch as well. CStr turns the
                    ' integer into the string form that the parameter value list holds.
                    If ._ID_TbEncryptDecrypt <> 0 Then
                        ' " And " is placed only between conditions, never before the first one.
                        ' This keeps the WHERE text valid whichever subset of fields is set.
                        If _Str_Where <> String.Empty Then
                            ' Trace with ID 12 and Reference_NameComputer both set. The ID block
                            ' finds _Str_Where empty, skips this line and writes its condition
                            ' alone. The NameComputer block then finds the string non-empty,
                            ' appends " And " and adds its own condition, which gives "<ID
                            ' condition> And <NameComputer condition>". With only
                            ' Reference_NameComputer set, that block is the first to write, finds
                            ' the string empty and adds no separator. The WHERE text therefore
                            ' never begins or ends with a stray And, whichever fields are present.
                            _Str_Where &= " And "
                        End If
                        ' The condition text comes from the shared helper, called with the column
                        ' code and the bare field name, in _Select_Condition mode. The parameter
                        ' registered next carries the same field name with an "@" prefix. A block
                        ' that changes one of the two must change the other to match.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2176", "ID_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        ' The name list and the value list are read as parallel lists, so every
                        ' name added must be followed by exactly one value, in the same order.
                        ' Adding one without the other shifts every later parameter onto the wrong
                        ' value.
                        _DataBase._lstParameterName.Add("@ID_TbEncryptDecrypt")
                        ' The ID test is the only numeric one and has no update flag beside it, so
                        ' this field can narrow the search only by a nonzero value. Any nonzero
                        ' value passes, negative ones included: an ID of -3 adds the condition and
                        ' sends "-3". In this branch even the ID condition comes from the decrypt
                        ' helper. It is built with column code Col2176, which is the same code the
                        ' plain branch compares directly, so both branches name the same column
                        ' code for this field.
                        _DataBase._lstParameterValue.Add(CStr(._ID_TbEncryptDecrypt))
                    End If
                    ' A field joins the filter when it has a value or when its update flag is
                    ' _Yes. The flag is what lets a caller search for a column equal to the empty
                    ' string. Without the flag, an empty value means "do not filter on this
                    ' field". Every block below uses this same rule, so a caller that sets a flag
                    ' but leaves the value empty matches only rows whose column equals "".
                    If ._Reference_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' This separator check is the same in every block. It looks only at
                        ' whether some earlier block already wrote a condition, never at which
                        ' block it was. A block can therefore be moved, removed or inserted
                        ' anywhere in the sequence without editing its neighbours, as long as it
                        ' keeps this check ahead of its own condition text. A new block that left
                        ' the check out would put its condition directly after the previous one
                        ' with nothing between them, and the resulting WHERE text would not be
                        ' valid SQL.
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' The helper's return value is appended to _Str_Where unchanged, so it has
                        ' to be a complete condition on its own: the code puts only " And " before
                        ' it and nothing after it. Every call in this branch passes the same last
                        ' four arguments, _Select_Condition, False, "" and False. Two calls
                        ' therefore differ only in the column code and the field name. A new field
                        ' for this branch is written by copying a block and changing those two
                        ' strings, together with the matching parameter name and value property.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2181", "Reference_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        ' Trace of the lists when only ID 4 and this field, holding "PC-1", are
                        ' set. _lstParameterName ends as "@ID_TbEncryptDecrypt",
                        ' "@Reference_NameComputer_TbEncryptDecrypt", and _lstParameterValue ends
                        ' as "4", "PC-1". The field is added exactly as it stands on the info
                        ' object, with no trimming, case change or conversion, so the query
                        ' receives the value the caller set. Nothing later in this function
                        ' reorders, removes or replaces entries in either list.
                        _DataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If
                    ' Each setting is stored as three columns: Reference, Encrypt and Decrypt.
                    ' Each has its own filter, and setting more than one of them requires all of
                    ' them to match.
                    If ._Encrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        ' The empty test is an exact comparison with String.Empty, and nothing
                        ' trims the field first. A field holding a single space therefore passes,
                        ' adds a condition and sends " " as its parameter. The search is then
                        ' narrowed by that one space instead of leaving the field unfiltered.
                        ' Search text taken from input boxes has to be trimmed by the caller if
                        ' blank entries should add no filter. This function treats any non-empty
                        ' text, whitespace included, as a value to search for.
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' For the NameComputer group the codes run Col2181, Col2182, Col2183 in
                        ' Reference, Encrypt, Decrypt order, and the plain branch uses these same
                        ' three codes for these same fields. In each call the code and the field
                        ' name are separate literals, and only their placement in the same call
                        ' links them. Swapping the codes of two blocks would still build a
                        ' well-formed query. Each field would then be tested against the other's
                        ' column, and no error would show it.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2182", "Encrypt_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    ' When the value is set and the flag is also _Yes, the Or still gives a single
                    ' True. The block runs once and adds one condition and one parameter, so value
                    ' and flag never produce two filters for the same field. When the value is
                    ' empty and the flag is any member of ClsGlobal._Updated other than _Yes, the
                    ' field is left out entirely and neither parameter list grows. Only the exact
                    ' member _Yes lets an empty field through to the filter.
                    If ._Decrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2183", "Decrypt_NameComputer_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    If ._Reference_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2184", "Reference_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If
                    ' Take care when reusing an info object that was earlier prepared for an
                    ' update with some _Update_ flags set to _Yes, because those flags still count
                    ' here. Passing such an object unchanged into this search turns every flagged
                    ' field into a filter, including fields whose value is now empty. The search
                    ' can then return fewer rows than the visible values suggest. A fresh object,
                    ' or one whose flags have been set back, avoids filters the caller did not
                    ' mean.
                    If ._Encrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2185", "Encrypt_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If
                    ' Each block registers its parameter right after its condition, inside the
                    ' same If. One test therefore decides both, and the two lists cannot get out
                    ' of step with the WHERE text. Splitting the condition and its parameter into
                    ' separate passes, each with its own test, would require the two tests to stay
                    ' identical in every future edit. Keeping them in one If removes that
                    ' requirement, which is why new blocks should follow the same shape.
                    If ._Decrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2186", "Decrypt_IP_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If
                    ' Unlike the ID, these fields, like all fields after them, go into the value
                    ' list without CStr or any other conversion. The query receives each one
                    ' exactly as the caller set it, in the caller's own format. No date parsing or
                    ' normalising happens here. Two spellings of the same license date are
                    ' therefore two different filter values to this function, and each is sent
                    ' exactly as written.
                    If ._Reference_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2187", "Reference_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' A quick check holds after any block in either branch. The names list has one
                    ' entry more than the number of " And " separators these blocks wrote, or both
                    ' counts are zero. The values list always has the same length as the names
                    ' list. A mismatch found while testing a new block means a condition was
                    ' written without its parameter, or a parameter without its condition.
                    If ._Encrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2188", "Encrypt_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Decrypt_EndDateLicense closes the license-date group with Col2189. The
                    ' region group that follows starts at Col2190. Across the first five groups,
                    ' NameComputer through VersionSoftware, the codes therefore run without a gap
                    ' from Col2181 to Col2195, three per group in Reference, Encrypt, Decrypt
                    ' order.
                    If ._Decrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2189", "Decrypt_EndDateLicense_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    ' Region filters start here. They follow the same value-or-flag rule and use
                    ' columns Col2190–Col2192.
                    If ._Reference_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2190", "Reference_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If
                    ' Setting Reference_Region and Encrypt_Region to values that come from two
                    ' different rows returns no rows. The two conditions are joined with And, so a
                    ' single row would have to satisfy both. This function never writes an Or
                    ' between conditions. To find rows that match either of two values, the caller
                    ' has to run two searches, one with each field set, and combine the two
                    ' results itself.
                    If ._Encrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2191", "Encrypt_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If
                    ' Four spellings of one name have to agree in each block. The helper gets the
                    ' bare field name, "Decrypt_Region_TbEncryptDecrypt". The parameter is the
                    ' same name with a leading "@". The info-object property is the name with a
                    ' leading underscore, and its flag is that name with _Update_ in front. The
                    ' compiler checks that the two properties exist, but it cannot check the two
                    ' string literals, so a typo in either literal only shows up when the query
                    ' runs.
                    If ._Decrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2192", "Decrypt_Region_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If
                    ' The VersionSoftware group, Col2193–Col2195, is separate from the
                    ' CaptionVersionSoftware group further down, Col2310–Col2312. Each block reads
                    ' only its own field and flag. A version filter set here therefore does not
                    ' constrain the caption columns, and a caption filter does not constrain
                    ' these. Searching for a version by its caption text needs the caption fields,
                    ' not these.
                    If ._Reference_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2193", "Reference_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' Filters from different groups combine freely, and their order in the WHERE
                    ' text follows the order of the blocks, not the order in which the caller set
                    ' the fields. Example: with Encrypt_VersionSoftware and Reference_Region set,
                    ' the Region condition comes first and this one second, because the Region
                    ' blocks run earlier. Two callers that set the same fields in different
                    ' sequences build identical SQL and identical parameter lists.
                    If ._Encrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2194", "Encrypt_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' The condition helper runs only inside a block whose test passed. A search
                    ' with no fields set never calls it, while the select-list helper above runs
                    ' once on every pass through this branch. The number of helper calls therefore
                    ' equals the number of conditions in the final WHERE text. A search with three
                    ' fields set calls the helper three times and registers three parameters.
                    If ._Decrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2195", "Decrypt_VersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' The download-address fields start here. Their column codes are not in
                    ' sequence with the earlier fields (Col2307 onward, then Col2313 and Col2423
                    ' onward), so each block's code has to be checked on its own, not inferred
                    ' from its neighbours.
                    If ._Reference_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' ReportOne and SoftwareOne use Col2307–Col2309 and Col2313–Col2315, but
                        ' the caption blocks that own the codes in between are tested later. In
                        ' the WHERE text and in both parameter lists, any address condition
                        ' therefore comes before any caption condition, even though the caption
                        ' codes are lower than the SoftwareOne codes. Position in the lists
                        ' follows block order only, never column-code order.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2307", "Reference_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' The helper receives only the column code and the field name, never the
                        ' field's value, so the condition text it returns cannot contain caller
                        ' data. Address values reach the query only through the parameter lists.
                        ' Slashes, colons, quotes or spaces in an address field leave _Str_Where
                        ' and _Str_Sql unchanged; they travel only as parameter values.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2308", "Encrypt_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2309", "Decrypt_AddressDownloadReportOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2313", "Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2314", "Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2315", "Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    ' The Two address fields are filtered independently of the One fields. A value
                    ' set only on a One field is not looked for in the Two columns, and a value
                    ' set on a Two field is not looked for in the One columns. A search for an
                    ' address that may sit in either slot needs two calls, one with each field
                    ' set, because setting both in one call requires a row to hold the address in
                    ' both slots.
                    If ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2423", "Reference_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2424", "Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2425", "Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2426", "Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2427", "Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2428", "Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    ' DirectFromAddressDownload ends the address codes at Col2431. With ReportTwo
                    ' at Col2423–Col2425 and SoftwareTwo at Col2426–Col2428, these three groups
                    ' form one unbroken run of nine codes. Here the blocks are in the same order
                    ' as the codes. The earlier ReportOne and SoftwareOne groups do not continue
                    ' this run.
                    If ._Reference_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2429", "Reference_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2430", "Encrypt_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2431", "Decrypt_DirectFromAddressDownload_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    ' The caption of the software version uses Col2310–Col2312, which fall between
                    ' the ReportOne and SoftwareOne address columns.
                    If ._Reference_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' The caption blocks come after all five address groups in the sequence,
                        ' although their codes are lower than most address codes. Parameter
                        ' positions follow block order. With only
                        ' Reference_AddressDownloadReportTwo and Reference_CaptionVersionSoftware
                        ' set, the ReportTwo parameter takes index 0 and the caption parameter
                        ' takes index 1. The caption condition is also the second condition in the
                        ' WHERE text.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2310", "Reference_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2311", "Encrypt_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2312", "Decrypt_CaptionVersionSoftware_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Database-type filters use columns Col2199–Col2201.
                    If ._Reference_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' The TypeDataBase fields filter on values in Col2199–Col2201. They are
                        ' independent of the _Var_TypeDataBase argument and of
                        ' ClsGlobal._Current_DataBase, which only choose the branch above. Setting
                        ' Reference_TypeDataBase narrows the rows like any other field. It has no
                        ' effect on which branch runs, or on the database type and path passed to
                        ' the read at the end of this function.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2199", "Reference_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2200", "Encrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2201", "Decrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Reference_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2199", "Reference_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2200", "Encrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2201", "Decrypt_TypeDataBase_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    ' IS_Main filters use columns Col2202–Col2204.
                    If ._Reference_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' The IS_Main group works like the others: three independent filters on
                        ' Col2202, Col2203 and Col2204, joined to the rest with And. Setting all
                        ' three requires one row to satisfy all three conditions at once. Giving
                        ' Reference_IS_Main and Decrypt_IS_Main values that never occur together
                        ' in a single row returns no rows, even though each value alone would
                        ' match some rows.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2202", "Reference_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2203", "Encrypt_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2204", "Decrypt_IS_Main_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If

                    If ._Reference_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col22205", "Reference_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2206", "Encrypt_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2207", "Decrypt_Date_Max_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If


                    ' Date_Max_For_Edition filters use columns Col2208–Col2210.
                    If ._Reference_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' Date_Max_For_Edition is a different group from Date_Max above. Its
                        ' blocks read only the _Date_Max_For_Edition_ fields and their flags, so a
                        ' value set on a Date_Max field does not filter these columns, and the
                        ' reverse also holds. The names of the two groups differ only by the
                        ' _For_Edition part. When copying either group, that is the part to check
                        ' in the property, the field-name literal and the parameter name.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2208", "Reference_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2209", "Encrypt_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2210", "Decrypt_Date_Max_For_Edition_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If

                    ' Relation filters use columns Col2212–Col2214.
                    If ._Reference_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2212", "Reference_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2213", "Encrypt_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2214", "Decrypt_Relation_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If

                    ' The first Form580 signatory (name, family, post) uses columns
                    ' Col2250–Col2258. The second signatory, starting further down, uses
                    ' Col2259–Col2267.
                    If ._Reference_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' Searching for one person as the first Form580 signatory by name and
                        ' family means setting NameOne and FamilyOne together. That writes two
                        ' conditions, and both must hold on the same row. Setting NameOne alone
                        ' returns every row whose first-signatory name condition holds, whatever
                        ' the family and post values are. Each of the nine fields in this group is
                        ' optional, and none of them requires another one to be set.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2250", "Reference_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2251", "Encrypt_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2252", "Decrypt_Form580_NameOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Reference_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' With the Reference fields of NameOne, FamilyOne and PostOne all set and
                        ' nothing else, this branch writes exactly three conditions joined by two
                        ' " And " separators. Both parameter lists then hold three entries in
                        ' Name, Family, Post order, because that is the order of the blocks.
                        ' Adding the Encrypt or Decrypt field of any of the three inserts its
                        ' entry right after that field's Reference entry, because each trio's
                        ' blocks run together.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2253", "Reference_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2254", "Encrypt_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2255", "Decrypt_Form580_FamilyOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    If ._Reference_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' PostOne can be searched on its own, without NameOne or FamilyOne. That
                        ' returns every row whose first-signatory post condition holds, whoever
                        ' the person is. Combining it with NameOne narrows the result to rows
                        ' where both conditions hold. Combining it with PostTwo instead asks that
                        ' both signatories' post conditions hold on the same row. It does not mean
                        ' "either signatory".
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2256", "Reference_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2257", "Encrypt_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2258", "Decrypt_Form580_PostOne_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If

                    ' The second Form580 signatory starts here, with columns Col2259–Col2267.
                    If ._Reference_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' The second signatory's fields are tested only against Col2259–Col2267. A
                        ' name stored in the second-signatory columns is not found through the
                        ' NameOne, FamilyOne or PostOne fields, and a name in the first-signatory
                        ' columns is not found through these. To find a person in either position,
                        ' the caller has to run one search with the One fields set and another
                        ' with the Two fields set.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2259", "Reference_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2260", "Encrypt_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2261", "Decrypt_Form580_NameTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    If ._Reference_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' Setting FamilyOne and FamilyTwo to the same text does not mean "either
                        ' signatory has this family". Both conditions are joined with And, so only
                        ' rows where both signatory family conditions hold come back. If only one
                        ' signatory on a row carries that family, the row is excluded. The
                        ' function cannot express an Or between these two fields.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2262", "Reference_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2263", "Encrypt_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2264", "Decrypt_Form580_FamilyTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If

                    If ._Reference_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2265", "Reference_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2266", "Encrypt_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2267", "Decrypt_Form580_PostTwo_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' Misarel name, family and post use columns Col2268–Col2276.
                    If ._Reference_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' No Misarel block reads a Form580 field or flag, and no Form580 block
                        ' reads a Misarel one. A person's name searched through the Misarel fields
                        ' is compared only with the Misarel columns, Col2268–Col2276. The same
                        ' text set on both a Form580 field and a Misarel field adds two separate
                        ' conditions, which must both hold on the same row.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2268", "Reference_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2269", "Encrypt_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2270", "Decrypt_NameMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If

                    If ._Reference_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2271", "Reference_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2272", "Encrypt_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2273", "Decrypt_FamilyMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If

                    If ._Reference_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2274", "Reference_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2275", "Encrypt_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2276", "Decrypt_PostMisarel_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If

                    ' Riasat name, family and post use columns Col2277–Col2285. This is the last
                    ' group in the decrypt branch.
                    If ._Reference_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' Each trio is tested in Reference, Encrypt, Decrypt order, here Col2277,
                        ' Col2278 and Col2279 for the Riasat name. With all three Riasat name
                        ' fields set, their conditions appear in that order in the WHERE text, and
                        ' their parameters hold the same three consecutive positions in both
                        ' lists. They come after any Misarel or Form580 entries, because those
                        ' blocks run earlier.
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2277", "Reference_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2278", "Encrypt_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2279", "Decrypt_NameRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If

                    If ._Reference_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2280", "Reference_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2281", "Encrypt_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2282", "Decrypt_FamilyRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If

                    If ._Reference_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2283", "Reference_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2284", "Encrypt_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col2285", "Decrypt_PostRiasat_TbEncryptDecrypt", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                        _DataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If

                Else
                    ' The plain branch compares each column directly to its parameter. A filter
                    ' value therefore has to be in exactly the form stored in the column, because
                    ' no decryption is applied to either side.
                    _Str_Sql &= " Select " & ClsTbEncryptDecryptData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption)
                    ' Both branches read the same table, Tb115, and both fill the same
                    ' ClsTbEncryptDecryptData type. What differs is the select list chosen just
                    ' above, the caption variant here and the decrypt-by-passphrase variant in the
                    ' other branch, and the form of each condition. The FROM text is written once
                    ' in each branch, so a change to the table name has to be made in both.
                    _Str_Sql &= " From Tb115"
                    ' The ID test matches the one in the decrypt branch and is again the first
                    ' block. An ID condition therefore opens this branch's WHERE text as well, and
                    ' its name and value take index 0 in both lists. Only the condition text
                    ' differs: here it is a literal comparison of Col2176 with its placeholder,
                    ' written without any helper call.
                    If ._ID_TbEncryptDecrypt <> 0 Then
                        If _Str_Where <> String.Empty Then
                            ' Both branches write into the same _Str_Where, but exactly one branch
                            ' runs per call. The WHERE text of one search therefore never mixes
                            ' helper-built decrypt conditions with the direct column comparisons
                            ' written here. The separator rule is the same in both branches, so
                            ' the And placement traced in the decrypt branch holds unchanged in
                            ' this one.
                            _Str_Where &= " And "
                        End If
                        ' The ID filter is skipped when the ID is 0, so 0 can never be searched
                        ' for as an ID. The value is sent as text through CStr because the value
                        ' list takes strings, for example ID 5 is sent as "5".
                        _Str_Where &= "Col2176=@ID_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@ID_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(CStr(._ID_TbEncryptDecrypt))
                    End If
                    ' From here on, each block mirrors the corresponding block in the decrypt
                    ' branch, with the same parameter names and the same value-or-flag rule. Only
                    ' the condition text is a direct column comparison. A field added to one
                    ' branch has to be added to the other for both kinds of database to filter on
                    ' it.
                    If ._Reference_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' Here one literal holds both the column code and the placeholder, with no
                        ' spaces around the equals sign. Spaces are needed only around And, and
                        ' the separator supplies them. The placeholder inside the literal and the
                        ' name added on the next line have to be spelled the same, including the
                        ' leading @, because the SQL refers to the parameter only by that name. A
                        ' typo in either leaves a placeholder with no registered value.
                        _Str_Where &= "Col2181=@Reference_NameComputer_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_NameComputer_TbEncryptDecrypt")
                        ' Trace for this branch with ID 7 and Reference_NameComputer "PC-1".
                        ' _Str_Where becomes "Col2176=@ID_TbEncryptDecrypt And
                        ' Col2181=@Reference_NameComputer_TbEncryptDecrypt". The names list holds
                        ' those two placeholders in that order, and the values list holds "7" and
                        ' "PC-1". After the With block, the SQL becomes " Select <caption list>
                        ' From Tb115 WHERE " followed by that text.
                        _DataBase._lstParameterValue.Add(._Reference_NameComputer_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' These conditions use the SQL = operator. Under standard SQL comparison
                        ' rules, a NULL column never compares equal to a parameter, not even to an
                        ' empty string. A flag-only search that sends "" for Encrypt_NameComputer
                        ' therefore returns rows whose Col2182 holds an empty string, but not rows
                        ' where Col2182 is NULL. No field setting can ask for NULL columns,
                        ' because every condition this branch writes is an equality with a
                        ' parameter.
                        _Str_Where &= "Col2182=@Encrypt_NameComputer_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_NameComputer_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameComputer_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameComputer_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2183=@Decrypt_NameComputer_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_NameComputer_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_NameComputer_TbEncryptDecrypt)
                    End If
                    If ._Reference_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2184=@Reference_IP_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_IP_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_IP_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2185=@Encrypt_IP_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_IP_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_IP_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_IP_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IP_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2186=@Decrypt_IP_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_IP_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_IP_TbEncryptDecrypt)
                    End If
                    If ._Reference_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2187=@Reference_EndDateLicense_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_EndDateLicense_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2188=@Encrypt_EndDateLicense_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_EndDateLicense_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_EndDateLicense_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_EndDateLicense_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2189=@Decrypt_EndDateLicense_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_EndDateLicense_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_EndDateLicense_TbEncryptDecrypt)
                    End If
                    If ._Reference_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2190=@Reference_Region_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Region_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Region_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2191=@Encrypt_Region_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Region_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Region_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Region_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Region_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2192=@Decrypt_Region_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Region_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Region_TbEncryptDecrypt)
                    End If
                    If ._Reference_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2193=@Reference_VersionSoftware_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_VersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_VersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2194=@Encrypt_VersionSoftware_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_VersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_VersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_VersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2195=@Decrypt_VersionSoftware_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_VersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_VersionSoftware_TbEncryptDecrypt)
                    End If
                    ' The download-address column codes here must match the codes used in the
                    ' decrypt branch (Col2307–Col2309, Col2313–Col2315, Col2423–Col2431). Both
                    ' branches query the same Tb115 table.
                    If ._Reference_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2307=@Reference_AddressDownloadReportOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadReportOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2308=@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2309=@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt)
                    End If
                    If ._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2313=@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2314=@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2315=@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt)
                    End If
                    If ._Reference_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2423=@Reference_AddressDownloadReportTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2424=@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2425=@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt)
                    End If
                    If ._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2426=@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2427=@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2428=@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt)
                    End If
                    If ._Reference_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2429=@Reference_DirectFromAddressDownload_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_DirectFromAddressDownload_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2430=@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2431=@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_DirectFromAddressDownload_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt)
                    End If
                    If ._Reference_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2310=@Reference_CaptionVersionSoftware_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_CaptionVersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2311=@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2312=@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_CaptionVersionSoftware_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt)
                    End If

                    ' Only this plain branch filters on the MaxValue fields (Col2196–Col2198). The
                    ' passphrase branch above has no MaxValue block, so those fields are ignored
                    ' there.
                    If ._Reference_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' In this branch every code from Col2181 to Col2204 is used. MaxValue's
                        ' Col2196–Col2198 sit between VersionSoftware's Col2195 and TypeDataBase's
                        ' Col2199, and IS_Main follows with Col2202–Col2204. Block order still
                        ' does not follow code order here, because the address and caption blocks,
                        ' with codes from Col2307 up, run before this one.
                        _Str_Where &= "Col2196=@Reference_MaxValue_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_MaxValue_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_MaxValue_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2197=@Encrypt_MaxValue_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_MaxValue_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_MaxValue_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_MaxValue_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_MaxValue_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2198=@Decrypt_MaxValue_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_MaxValue_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_MaxValue_TbEncryptDecrypt)
                    End If


                    ' Database-type filters in the plain branch use columns Col2199–Col2201, the
                    ' same as in the decrypt branch.
                    If ._Reference_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2199=@Reference_TypeDataBase_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2200=@Encrypt_TypeDataBase_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_TypeDataBase_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_TypeDataBase_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2201=@Decrypt_TypeDataBase_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_TypeDataBase_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_TypeDataBase_TbEncryptDecrypt)
                    End If
                    If ._Reference_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2202=@Reference_IS_Main_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_IS_Main_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2203=@Encrypt_IS_Main_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_IS_Main_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_IS_Main_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_IS_Main_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_IS_Main_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2204=@Decrypt_IS_Main_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_IS_Main_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_IS_Main_TbEncryptDecrypt)
                    End If

                    If ._Reference_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col22205=@Reference_Date_Max_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Date_Max_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2206=@Encrypt_Date_Max_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Date_Max_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Date_Max_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2207=@Decrypt_Date_Max_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Date_Max_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Date_Max_TbEncryptDecrypt)
                    End If

                    If ._Reference_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2208=@Reference_Date_Max_For_Edition_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Date_Max_For_Edition_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2209=@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2210=@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Date_Max_For_Edition_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt)
                    End If
                    If ._Reference_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2212=@Reference_Relation_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Relation_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Relation_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2213=@Encrypt_Relation_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Relation_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Relation_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Relation_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Relation_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2214=@Decrypt_Relation_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Relation_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Relation_TbEncryptDecrypt)
                    End If

                    ' Form580 signatory filters in the plain branch use the same columns as in the
                    ' decrypt branch, Col2250–Col2267.
                    If ._Reference_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2250=@Reference_Form580_NameOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Form580_NameOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2251=@Encrypt_Form580_NameOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_NameOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2252=@Decrypt_Form580_NameOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_NameOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_NameOne_TbEncryptDecrypt)
                    End If


                    If ._Reference_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2253=@Reference_Form580_FamilyOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Form580_FamilyOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2254=@Encrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2255=@Decrypt_Form580_FamilyOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_FamilyOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyOne_TbEncryptDecrypt)
                    End If

                    If ._Reference_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2256=@Reference_Form580_PostOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Form580_PostOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2257=@Encrypt_Form580_PostOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_PostOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostOne_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostOne_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2258=@Decrypt_Form580_PostOne_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_PostOne_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_PostOne_TbEncryptDecrypt)
                    End If


                    If ._Reference_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2259=@Reference_Form580_NameTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Form580_NameTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2260=@Encrypt_Form580_NameTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_NameTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_NameTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2261=@Decrypt_Form580_NameTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_NameTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_NameTwo_TbEncryptDecrypt)
                    End If

                    If ._Reference_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2262=@Reference_Form580_FamilyTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Form580_FamilyTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2263=@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2264=@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_FamilyTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt)
                    End If


                    If ._Reference_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2265=@Reference_Form580_PostTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_Form580_PostTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2266=@Encrypt_Form580_PostTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_Form580_PostTwo_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_Form580_PostTwo_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2267=@Decrypt_Form580_PostTwo_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_Form580_PostTwo_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_Form580_PostTwo_TbEncryptDecrypt)
                    End If
                    ' Misarel and Riasat filters use columns Col2268–Col2285, matching the
                    ' decrypt branch.
                    If ._Reference_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2268=@Reference_NameMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_NameMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2269=@Encrypt_NameMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_NameMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_NameMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2270=@Decrypt_NameMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_NameMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_NameMisarel_TbEncryptDecrypt)
                    End If


                    If ._Reference_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2271=@Reference_FamilyMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_FamilyMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2272=@Encrypt_FamilyMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_FamilyMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2273=@Decrypt_FamilyMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_FamilyMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_FamilyMisarel_TbEncryptDecrypt)
                    End If


                    If ._Reference_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2274=@Reference_PostMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_PostMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2275=@Encrypt_PostMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_PostMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_PostMisarel_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostMisarel_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2276=@Decrypt_PostMisarel_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_PostMisarel_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_PostMisarel_TbEncryptDecrypt)
                    End If
                    If ._Reference_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2277=@Reference_NameRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_NameRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2278=@Encrypt_NameRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_NameRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_NameRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_NameRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_NameRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2279=@Decrypt_NameRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_NameRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_NameRiasat_TbEncryptDecrypt)
                    End If


                    If ._Reference_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2280=@Reference_FamilyRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_FamilyRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2281=@Encrypt_FamilyRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_FamilyRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_FamilyRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_FamilyRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2282=@Decrypt_FamilyRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_FamilyRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_FamilyRiasat_TbEncryptDecrypt)
                    End If


                    If ._Reference_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Reference_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2283=@Reference_PostRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Reference_PostRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Reference_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Encrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Encrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        _Str_Where &= "Col2284=@Encrypt_PostRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Encrypt_PostRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Encrypt_PostRiasat_TbEncryptDecrypt)
                    End If
                    If ._Decrypt_PostRiasat_TbEncryptDecrypt <> String.Empty Or ._Update_Decrypt_PostRiasat_TbEncryptDecrypt = ClsGlobal._Updated._Yes Then
                        If _Str_Where <> String.Empty Then
                            _Str_Where &= " And "
                        End If
                        ' Decrypt_PostRiasat is the last field tested in either branch, and after
                        ' it the parameter lists are complete. Nothing after End If adds a name or
                        ' a value. The WHERE step and the read below see exactly the conditions
                        ' and parameters built by whichever branch ran. A field that should narrow
                        ' the search in a branch has to be tested inside that branch, before its
                        ' End If.
                        _Str_Where &= "Col2285=@Decrypt_PostRiasat_TbEncryptDecrypt"
                        _DataBase._lstParameterName.Add("@Decrypt_PostRiasat_TbEncryptDecrypt")
                        _DataBase._lstParameterValue.Add(._Decrypt_PostRiasat_TbEncryptDecrypt)
                    End If

                End If
            End With
            ' WHERE is added only when at least one condition was built. With no filters the query
            ' reads every row of Tb115. Example: with only the region and IP reference fields set
            ' in the plain branch, the result is " Select … From Tb115 WHERE
            ' Col2184=@Reference_IP_TbEncryptDecrypt And
            ' Col2190=@Reference_Region_TbEncryptDecrypt".
            If _Str_Where <> String.Empty Then
                ' WHERE is added here, once, for both branches, and only after every block has
                ' run, because no single block can know whether a later block will write the first
                ' condition. The keyword has a space on each side: the first separates it from
                ' "Tb115", and the second separates it from the first condition. SQL keywords are
                ' not case-sensitive, so the mixed spellings " Select ", " From ", " WHERE " and "
                ' And " all parse the same way.
                _Str_Sql &= " WHERE " & _Str_Where
            End If
            ' _StrSql is set only now, after WHERE has been appended. Setting it earlier would
            ' give the read a query without its conditions, while the parameter lists still held
            ' every value. The SQL text and the two lists are all stored on the one ClsDataBase
            ' created for this call. The text, names and values used by the read therefore all
            ' come from the same single pass through the blocks above.
            _DataBase._StrSql = _Str_Sql
            ' The read is handed the database type None and an empty path. Which database this
            ' query runs on is therefore left to the read routine, whatever _Var_TypeDataBase was
            ' passed in. A new ClsTbEncryptDecryptData is filled with the rows.
            Return _DataBase._ReadData(New ClsTbEncryptDecryptData, ClsGlobal._TypeDataBase.None, String.Empty, False)
        Catch ex As Exception
            ' Errors are shown to the user here and not rethrown. The caller only ever sees an
            ' empty result, never the exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' An empty result object is returned on failure, so callers can iterate the result
            ' without checking for Nothing.
            Return New ClsTbEncryptDecryptData
        End Try
    End Function

End Class
