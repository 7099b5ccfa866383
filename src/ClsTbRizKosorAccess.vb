' Reads, inserts, updates and deletes rows of table Tb75 by building SQL text and matching
' parameter lists on a fresh ClsDataBase per call, then passing them to its _ReadData, _InsertData
' or _ExecuteData. Each method walks the fields of an info structure and uses a column only when
' its value is non-zero or non-empty, or when its _Update_ flag is _Yes, so callers choose columns
' by filling fields or raising flags. When ClsGlobal._Current_DataBase is Network or
' Local_SqlExperss, column fragments come from ClsGlobal pass-phrase helpers, and the bulk copy
' and header delete wrap Col1028 in EncryptByPassPhrase or DecryptByPassPhrase; any other database
' type gets plain ColN=@Name text. The joined view search combines Tb73, Tb75, Tb76 and Tb22 into
' one nested query. Errors in the methods that catch them are shown in a message box and turned
' into an empty result, -1 or False.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
''' <summary>
''' Keeps no fields: each method builds its own ClsDataBase, so the SQL text and the name and value
''' lists start over on every call and one call's parameters never reach another call's statement.
''' </summary>
Public Class ClsTbRizKosorAccess
#Region "Search"
    ''' <summary>
    ''' Returns the Tb75 rows that match every qualifying field of the info structure, joined with
    ''' And, as a ClsTbRizKosorData filled by ClsDataBase._ReadData. The select list and the form of
    ''' each predicate depend on the database type. The key Col1013 is added after that choice and
    ''' is compared the same way in both modes. On any exception the message is shown and a newly
    ''' created ClsTbRizKosorData is returned, so a failed read and a read with no rows both give an
    ''' object back.
    ''' </summary>
    Public Function Search_ClsTbRizKosorData(ByVal InfoClsTbRizKosorData As ClsTbRizKosorData.InfoTable) As ClsTbRizKosorData
        Try
            ' Collects the predicates; it stays empty when no field qualifies, and then no WHERE
            ' clause is written and the query returns all of Tb75.
            Dim strCondition As String = String.Empty
            ' Carries the statement in _StrSql plus two lists, parameter names and parameter
            ' values, which every block below fills together: a name is added and then its value,
            ' so entry i of one list belongs to entry i of the other.
            Dim MyClsDataBase As New ClsDataBase

            With InfoClsTbRizKosorData

                ' Network and Local_SqlExperss are the two SQL Server modes. In them Insert writes
                ' each value through ClsGlobal._GetString_EncryptByPassPhrase and _Insert_All
                ' wraps Col1028 in EncryptByPassPhrase, so predicates here come from the matching
                ' decrypt helper instead of raw ColN=@Name text. Any other database type takes the
                ' Else branch.
                If _
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss _
                Then
                    ' The select list comes from ClsTbRizKosorData._GetSqlCommand with the
                    ' _Select_Source_By_DecryptByPassPhrase kind, which matches the decrypt-based
                    ' predicates below. The Else branch asks for the _Select_Source_By_Caption
                    ' kind instead, so both branches read the same table through different column
                    ' expressions.
                    MyClsDataBase._StrSql &= " Select " & ClsTbRizKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb75"

                    ' A field becomes a filter when it is non-zero or its _Update_ flag is _Yes.
                    ' The flag is the only way to search for zero: Year 0 with
                    ' _Update_Year_TbRizKosor set to _Yes adds the Col1014 predicate bound to 0,
                    ' while Year 0 without the flag leaves Year out of the filter.
                    If ._Year_TbRizKosor <> 0 Or ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes Then

                        ' Writes ' And ' only between predicates, never before the first, so the
                        ' text stays valid whichever subset of fields qualifies.
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        ' ClsGlobal._GetString_DecryptByPassPhrase receives the column, the
                        ' parameter base name and _Select_Condition, and returns the predicate
                        ' text. The base name passed here must match the '@Year_TbRizKosor' added
                        ' below, or the placeholder in the text will have no bound value.
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1014", "Year_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        ' The name carries the '@' prefix and the value is the field itself. Both
                        ' adds sit inside the same If, which keeps the two lists the same length
                        ' whether or not the field qualifies.
                        MyClsDataBase._lstParameterName.Add("@Year_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Year_TbRizKosor)
                    End If
                    ' Each later block repeats the same three steps (separator, predicate,
                    ' parameter pair) for the next column, from Col1015 through Col1027. The final
                    ' WHERE therefore lists predicates in this fixed column order.
                    If ._Month_TbRizKosor <> 0 Or ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1015", "Month_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@Month_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Month_TbRizKosor)
                    End If
                    ' Worked example: with only Month 3 and Hoghogh 500 set, strCondition becomes
                    ' the Col1015 predicate, then ' And ', then the Col1016 predicate. The lists
                    ' hold @Month_TbRizKosor and @Hoghogh_TbRizKosor with 3 and 500 in that order.
                    If ._Hoghogh_TbRizKosor <> 0 Or ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1016", "Hoghogh_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@Hoghogh_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Hoghogh_TbRizKosor)
                    End If
                    ' The column numbers follow the field order (Col1017 here). Adding a field
                    ' means choosing its column number and keeping the helper's column argument,
                    ' its base name, the parameter name and the value consistent with one another.
                    If ._Mazaya_TbRizKosor <> 0 Or ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1017", "Mazaya_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@Mazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Mazaya_TbRizKosor)
                    End If
                    ' Each helper call repeats the field name as its second argument, and that
                    ' exact spelling is what the placeholder in the returned text refers to. A
                    ' typo surfaces only when the statement runs.
                    If ._SumRowHoghoghMazaya_TbRizKosor <> 0 Or ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1018", "SumRowHoghoghMazaya_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@SumRowHoghoghMazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumRowHoghoghMazaya_TbRizKosor)
                    End If
                    If ._MostakhdemKosorCurrent_TbRizKosor <> 0 Or ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1019", "MostakhdemKosorCurrent_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorCurrent_TbRizKosor)
                    End If
                    ' Current and Last fields map to neighbouring columns (Col1019 and Col1020
                    ' above, Col1021 and Col1022 below). Each is an independent filter, so setting
                    ' both requires a row to match both values.
                    If ._MostakhdemKosorLast_TbRizKosor <> 0 Or ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1020", "MostakhdemKosorLast_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorLast_TbRizKosor)
                    End If
                    If ._KarfarmaKosorCurrent_TbRizKosor <> 0 Or ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1021", "KarfarmaKosorCurrent_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorCurrent_TbRizKosor)
                    End If
                    If ._KarfarmaKosorLast_TbRizKosor <> 0 Or ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1022", "KarfarmaKosorLast_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorLast_TbRizKosor)
                    End If
                    If ._FirstMogharari_TbRizKosor <> 0 Or ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1023", "FirstMogharari_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@FirstMogharari_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._FirstMogharari_TbRizKosor)
                    End If
                    ' TOneM72Current and TOneM72KosorLast map to Col1024 and Col1025. Their names
                    ' contain digits, so they must be copied exactly into the helper call and the
                    ' parameter name.
                    If ._TOneM72Current_TbRizKosor <> 0 Or ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1024", "TOneM72Current_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@TOneM72Current_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72Current_TbRizKosor)
                    End If
                    If ._TOneM72KosorLast_TbRizKosor <> 0 Or ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1025", "TOneM72KosorLast_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@TOneM72KosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72KosorLast_TbRizKosor)
                    End If
                    ' The two sum fields are filtered by exact equality like every other field, so
                    ' a search on SumAllRow 1200 only finds rows holding exactly 1200.
                    If ._SumAllRow_TbRizKosor <> 0 Or ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1026", "SumAllRow_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@SumAllRow_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumAllRow_TbRizKosor)
                    End If
                    If ._SumMashmolKosor_TbRizKosor <> 0 Or ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1027", "SumMashmolKosor_TbRizKosor", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@SumMashmolKosor_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumMashmolKosor_TbRizKosor)
                    End If
                    ' Unlike the other fields, ID_TbHeaderFormFiveOne has no _Update_ flag check,
                    ' so a zero header id is never used as a filter. Only a non-zero id restricts
                    ' the result to rows whose Col1028 matches.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1028", "ID_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If
                    ' The transfer id does have a flag, so a zero transfer id can be searched for
                    ' by setting _Update_ID_TBRizKosor_Transfer to _Yes.
                    If ._ID_TBRizKosor_Transfer <> 0 Or ._Update_ID_TBRizKosor_Transfer = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col1029", "ID_TBRizKosor_Transfer", ClsGlobal._TypeItem._Select_Condition)

                        MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor_Transfer")
                        MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor_Transfer)
                    End If

                Else
                    ' For any other database type the columns are read through the
                    ' _Select_Source_By_Caption list and every predicate is written literally as
                    ' ColN=@Name. The parameter name then appears once in the text and once in the
                    ' name list.
                    MyClsDataBase._StrSql &= " Select " & ClsTbRizKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb75"

                    ' Same inclusion rule as the SQL Server branch. Both branches must filter on
                    ' the same fields, so a field added to one branch has to be added to the
                    ' other, or searches will behave differently per database type.
                    If ._Year_TbRizKosor <> 0 Or ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        ' Plain comparison: with Year 0 and its flag set, this gives
                        ' Col1014=@Year_TbRizKosor bound to 0.
                        strCondition &= "Col1014=@Year_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Year_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Year_TbRizKosor)
                    End If
                    If ._Month_TbRizKosor <> 0 Or ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1015=@Month_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Month_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Month_TbRizKosor)
                    End If
                    If ._Hoghogh_TbRizKosor <> 0 Or ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1016=@Hoghogh_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Hoghogh_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Hoghogh_TbRizKosor)
                    End If
                    ' The fragment text and the name added to the list are two separate literals
                    ' here. Renaming a parameter means changing both, since nothing ties them
                    ' together.
                    If ._Mazaya_TbRizKosor <> 0 Or ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1017=@Mazaya_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Mazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Mazaya_TbRizKosor)
                    End If
                    If ._SumRowHoghoghMazaya_TbRizKosor <> 0 Or ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1018=@SumRowHoghoghMazaya_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@SumRowHoghoghMazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumRowHoghoghMazaya_TbRizKosor)
                    End If
                    If ._MostakhdemKosorCurrent_TbRizKosor <> 0 Or ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1019=@MostakhdemKosorCurrent_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorCurrent_TbRizKosor)
                    End If
                    If ._MostakhdemKosorLast_TbRizKosor <> 0 Or ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1020=@MostakhdemKosorLast_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorLast_TbRizKosor)
                    End If
                    If ._KarfarmaKosorCurrent_TbRizKosor <> 0 Or ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1021=@KarfarmaKosorCurrent_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorCurrent_TbRizKosor)
                    End If
                    If ._KarfarmaKosorLast_TbRizKosor <> 0 Or ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1022=@KarfarmaKosorLast_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorLast_TbRizKosor)
                    End If
                    If ._FirstMogharari_TbRizKosor <> 0 Or ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1023=@FirstMogharari_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@FirstMogharari_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._FirstMogharari_TbRizKosor)
                    End If
                    If ._TOneM72Current_TbRizKosor <> 0 Or ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1024=@TOneM72Current_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@TOneM72Current_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72Current_TbRizKosor)
                    End If
                    If ._TOneM72KosorLast_TbRizKosor <> 0 Or ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1025=@TOneM72KosorLast_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@TOneM72KosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72KosorLast_TbRizKosor)
                    End If
                    If ._SumAllRow_TbRizKosor <> 0 Or ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1026=@SumAllRow_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@SumAllRow_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumAllRow_TbRizKosor)
                    End If
                    If ._SumMashmolKosor_TbRizKosor <> 0 Or ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1027=@SumMashmolKosor_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@SumMashmolKosor_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumMashmolKosor_TbRizKosor)
                    End If
                    ' As in the other branch, the header id filters only when non-zero.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1028=@ID_TbHeaderFormFiveOne"

                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If
                    ' The transfer id keeps its flag in this branch too, so both modes treat a
                    ' zero transfer id the same way.
                    If ._ID_TBRizKosor_Transfer <> 0 Or ._Update_ID_TBRizKosor_Transfer = ClsGlobal._Updated._Yes Then

                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        strCondition &= "Col1029=@ID_TBRizKosor_Transfer"

                        MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor_Transfer")
                        MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor_Transfer)
                    End If
                End If


                ' The key Col1013 sits outside the database-type branch and is compared as plain
                ' Col1013=@ID_TBRizKosor in both modes. It is added last, so with a year and a key
                ' set the WHERE reads: year predicate, ' And ', key predicate.
                If ._ID_TBRizKosor <> 0 Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1013=@ID_TBRizKosor"

                    MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor)
                End If

            End With

            ' WHERE is written only when at least one predicate exists; otherwise the statement is
            ' just the select list from Tb75.
            If strCondition <> String.Empty Then
                MyClsDataBase._StrSql &= " WHERE " & strCondition
            End If

            ' _ReadData receives a new ClsTbRizKosorData to fill and returns it as Object.
            ' DirectCast needs that exact type back; any other type would throw and land in the
            ' Catch below.
            Return DirectCast(MyClsDataBase._ReadData(New ClsTbRizKosorData), ClsTbRizKosorData)

        Catch ex As Exception

            ' Errors are reported in a message box with the exception text rather than rethrown,
            ' and a new ClsTbRizKosorData is returned so callers always receive an object.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbRizKosorData
        End Try
    End Function
    Public Function Search_ClsTbRizKosorView(ByVal InfoClsTbRizKosorView As ClsTbRizKosorView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional _Select_In_Lst As Boolean = True) As ClsTbRizKosorView
        Try
            ' Reused for each sub-select's WHERE and cleared between them, so predicates for one
            ' derived table never end up in another.
            Dim strCondition As String = String.Empty
            Dim MyClsDataBase As New ClsDataBase

            With InfoClsTbRizKosorView
                ' Opens the outer query. Its column list from GetSqlCommand("TbRizKosor") reads
                ' from the derived tables aliased Tb73, Tb75, Tb76 and Tb22 that the rest of the
                ' method appends, and the matching ') as ...' pieces close each one.
                MyClsDataBase._StrSql &= " Select " & ClsTbRizKosorView.GetSqlCommand("TbRizKosor") & " From ( "

                ' First derived table: the Tb73 columns chosen by GetSqlCommand("Tb73"). Its WHERE
                ' is built from the header-related fields before ') as Tb73' is written.
                MyClsDataBase._StrSql &= " Select " & ClsTbRizKosorView.GetSqlCommand("Tb73")

                MyClsDataBase._StrSql &= " From Tb73"


                ' The header id filters Tb73 through Col991 only when non-zero. The same
                ' @ID_TbHeaderFormFiveOne parameter is referenced again in the Tb75 sub-select,
                ' which relies on the name having been added here.
                If (._ID_TbHeaderFormFiveOne <> 0) Then
                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col991=@ID_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                End If

                ' The remaining Tb73 fields follow the usual rule (non-zero, or non-empty for
                ' text, or flagged), each mapping to the next column from Col992 upward.
                If ._ID_Log_TbHeaderFormFiveOne <> 0 Or ._Update_ID_Log_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col992=@ID_Log_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@ID_Log_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._ID_Log_TbHeaderFormFiveOne)
                End If
                ' Text fields are tested against String.Empty. In Visual Basic a Nothing string
                ' compares equal to an empty string, so an unset Sn counts as empty and filters
                ' only when its flag is _Yes; the field's current value is then bound.
                If ._Sn_TbHeaderFormFiveOne <> String.Empty Or ._Update_Sn_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col993=@Sn_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@Sn_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._Sn_TbHeaderFormFiveOne)
                End If
                ' Dates and times here (DtSodor, DtRegister, TimeRegister, DtStart, DtEnd) are
                ' strings, so matching is exact text equality on Col994, Col995, Col997, Col1000
                ' and Col1001. Text written in another format will not match.
                If ._DtSodor_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtSodor_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col994=@DtSodor_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@DtSodor_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._DtSodor_TbHeaderFormFiveOne)
                End If
                If ._DtRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col995=@DtRegister_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@DtRegister_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._DtRegister_TbHeaderFormFiveOne)
                End If
                ' The user id filters Col996 by equality; a flagged zero selects headers whose
                ' stored user id is 0.
                If ._ID_TbUser_TbHeaderFormFiveOne <> 0 Or ._Update_ID_TbUser_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col996=@ID_TbUser_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@ID_TbUser_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._ID_TbUser_TbHeaderFormFiveOne)
                End If
                If ._TimeRegister_TbHeaderFormFiveOne <> String.Empty Or ._Update_TimeRegister_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col997=@TimeRegister_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@TimeRegister_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._TimeRegister_TbHeaderFormFiveOne)
                End If
                ' Sum, Status and Serial are numeric header fields matched exactly on Col998,
                ' Col999 and Col1002.
                If ._Sum_TbHeaderFormFiveOne <> 0 Or ._Update_Sum_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col998=@Sum_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@Sum_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._Sum_TbHeaderFormFiveOne)
                End If
                If ._Status_TbHeaderFormFiveOne <> 0 Or ._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col999=@Status_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@Status_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._Status_TbHeaderFormFiveOne)
                End If
                If ._DtStart_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtStart_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1000=@DtStart_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@DtStart_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._DtStart_TbHeaderFormFiveOne)
                End If
                If ._DtEnd_TbHeaderFormFiveOne <> String.Empty Or ._Update_DtEnd_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1001=@DtEnd_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@DtEnd_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._DtEnd_TbHeaderFormFiveOne)
                End If
                If ._Serial_TbHeaderFormFiveOne <> 0 Or ._Update_Serial_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1002=@Serial_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@Serial_TbHeaderFormFiveOne")
                    MyClsDataBase._lstParameterValue.Add(._Serial_TbHeaderFormFiveOne)
                End If
                ' ID_TbRegion filters Col1003. Because the joins below are inner joins, narrowing
                ' the header rows also drops every detail, Tb76 and Tb22 row joined to the removed
                ' headers.
                If ._ID_TbRegion <> 0 Or ._Update_ID_TbRegion = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1003=@ID_TbRegion"

                    MyClsDataBase._lstParameterName.Add("@ID_TbRegion")
                    MyClsDataBase._lstParameterValue.Add(._ID_TbRegion)
                End If
                If ._ID_TbHeaderFormFiveOne_Transfer <> 0 Or ._Update_ID_TbHeaderFormFiveOne_Transfer = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1004=@ID_TbHeaderFormFiveOne_Transfer"

                    MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne_Transfer")
                    MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne_Transfer)
                End If
                ' Col1005 holds the header type, and it becomes a filter only when non-zero or
                ' flagged.
                If ._Type_TbHeaderFormFiveOne <> 0 Or ._Update_Type_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1005=@Type_TbHeaderFormFiveOne"

                    MyClsDataBase._lstParameterName.Add("@Type_TbHeaderFormFiveOne")
                    ' The type field is converted with CInt before it is stored as the parameter
                    ' value, so the parameter carries its integer form rather than the field's own
                    ' type.
                    MyClsDataBase._lstParameterValue.Add(CInt(._Type_TbHeaderFormFiveOne))
                End If

                ' An optional list of header ids restricts Tb73 further; Nothing and an empty list
                ' both add no condition.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If strCondition <> String.Empty Then
                            strCondition &= " And "
                        End If
                        ' The ids are written into the SQL text as literals, not parameters: the
                        ' list 4, 8, 15 gives 'Tb73.Col991 in ( 4,8,15)'. The first element opens
                        ' the list and the loop from index 1 adds a comma before each further id,
                        ' so a one-element list gives 'in ( 4)'.
                        strCondition = strCondition & "Tb73.Col991 in ( " & _lst(0)

                        For i = 1 To _lst.Count - 1
                            strCondition &= "," & _lst(i)
                        Next
                        strCondition &= ")"
                    End If
                End If

                ' This WHERE belongs to the Tb73 sub-select because it is written before ') as
                ' Tb73'. It combines the header predicates and the id list with And.
                If strCondition <> String.Empty Then
                    MyClsDataBase._StrSql &= " Where " & strCondition
                End If
                ' Cleared so the Tb75 sub-select starts with no predicates. The parameters already
                ' added stay in the shared lists and can still be referenced by name later in the
                ' statement.
                strCondition = String.Empty

                ' Closes the Tb73 derived table; the outer select and the ON clauses below refer
                ' to it by this alias.
                MyClsDataBase._StrSql &= " ) as Tb73"

                MyClsDataBase._StrSql &= " inner join "
                ' Second derived table with the Tb75 columns from GetSqlCommand("Tb75"). It is
                ' joined to Tb73 by inner join, so a header row with no matching Tb75 rows drops
                ' out of the result.
                MyClsDataBase._StrSql &= " ( Select " & ClsTbRizKosorView.GetSqlCommand("Tb75")

                MyClsDataBase._StrSql &= " From Tb75"


                ' Tb75 predicates here are plain ColN=@Name in every database mode. They use the
                ' same Col1013 to Col1027 columns and the same inclusion rule as the Else branch
                ' of Search_ClsTbRizKosorData.
                If (._ID_TBRizKosor <> 0) Then
                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1013=@ID_TBRizKosor"

                    MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor)
                End If
                ' Each qualifying detail field adds its parameter to the lists the Tb73 block
                ' already filled, so a statement with both header and detail filters carries both
                ' sets of names side by side.
                If ._Year_TbRizKosor <> 0 Or ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1014=@Year_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@Year_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._Year_TbRizKosor)
                End If
                If ._Month_TbRizKosor <> 0 Or ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1015=@Month_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@Month_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._Month_TbRizKosor)
                End If
                If ._Hoghogh_TbRizKosor <> 0 Or ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1016=@Hoghogh_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@Hoghogh_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._Hoghogh_TbRizKosor)
                End If
                If ._Mazaya_TbRizKosor <> 0 Or ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1017=@Mazaya_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@Mazaya_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._Mazaya_TbRizKosor)
                End If
                If ._SumRowHoghoghMazaya_TbRizKosor <> 0 Or ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1018=@SumRowHoghoghMazaya_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@SumRowHoghoghMazaya_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._SumRowHoghoghMazaya_TbRizKosor)
                End If
                ' Detail filters act only inside the Tb75 derived table; a header whose detail
                ' rows all fail them disappears from the result through the inner join.
                If ._MostakhdemKosorCurrent_TbRizKosor <> 0 Or ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1019=@MostakhdemKosorCurrent_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@MostakhdemKosorCurrent_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorCurrent_TbRizKosor)
                End If
                If ._MostakhdemKosorLast_TbRizKosor <> 0 Or ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1020=@MostakhdemKosorLast_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@MostakhdemKosorLast_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorLast_TbRizKosor)
                End If
                If ._KarfarmaKosorCurrent_TbRizKosor <> 0 Or ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1021=@KarfarmaKosorCurrent_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@KarfarmaKosorCurrent_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorCurrent_TbRizKosor)
                End If
                If ._KarfarmaKosorLast_TbRizKosor <> 0 Or ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1022=@KarfarmaKosorLast_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@KarfarmaKosorLast_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorLast_TbRizKosor)
                End If
                If ._FirstMogharari_TbRizKosor <> 0 Or ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1023=@FirstMogharari_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@FirstMogharari_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._FirstMogharari_TbRizKosor)
                End If
                If ._TOneM72Current_TbRizKosor <> 0 Or ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1024=@TOneM72Current_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@TOneM72Current_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._TOneM72Current_TbRizKosor)
                End If
                If ._TOneM72KosorLast_TbRizKosor <> 0 Or ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1025=@TOneM72KosorLast_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@TOneM72KosorLast_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._TOneM72KosorLast_TbRizKosor)
                End If
                If ._SumAllRow_TbRizKosor <> 0 Or ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1026=@SumAllRow_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@SumAllRow_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._SumAllRow_TbRizKosor)
                End If
                If ._SumMashmolKosor_TbRizKosor <> 0 Or ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes Then

                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1027=@SumMashmolKosor_TbRizKosor"

                    MyClsDataBase._lstParameterName.Add("@SumMashmolKosor_TbRizKosor")
                    MyClsDataBase._lstParameterValue.Add(._SumMashmolKosor_TbRizKosor)
                End If

                ' No parameter is added here: the Tb73 block already put @ID_TbHeaderFormFiveOne
                ' in the lists under exactly the same condition. This Col1028 predicate reuses
                ' that value and keeps the Tb75 rows to the same header.
                If (._ID_TbHeaderFormFiveOne <> 0) Then
                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1028=@ID_TbHeaderFormFiveOne"
                End If

                ' Writes the Tb75 sub-select's own WHERE before its alias is closed.
                If strCondition <> String.Empty Then
                    MyClsDataBase._StrSql &= " WHERE " & strCondition
                End If

                MyClsDataBase._StrSql &= " ) as Tb75"

                ' The join uses columns named ID_TbHeaderFormFiveOne in both derived tables, so
                ' the lists from GetSqlCommand("Tb73") and GetSqlCommand("Tb75") must expose a
                ' column under that name.
                MyClsDataBase._StrSql &= " on Tb73.ID_TbHeaderFormFiveOne"
                MyClsDataBase._StrSql &= " = Tb75.ID_TbHeaderFormFiveOne"
                strCondition = String.Empty

                MyClsDataBase._StrSql &= " inner join "
                ' Third derived table: distinct rows of Tb76, joined on the header id, so
                ' identical Tb76 rows for one header appear once and do not repeat the joined
                ' rows.
                MyClsDataBase._StrSql &= " ( select Distinct " & ClsTbRizKosorView.GetSqlCommand("Tb76")

                MyClsDataBase._StrSql &= " From Tb76"


                ' A non-zero ID_Tbprs keeps only Tb76 rows whose Col1039 matches, and zero leaves
                ' Tb76 unfiltered. There is no _Update_ flag for this field, so zero can never be
                ' searched for.
                If (._ID_Tbprs <> 0) Then
                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1039=@ID_TbPrs"

                    MyClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    MyClsDataBase._lstParameterValue.Add(._ID_Tbprs)
                End If

                ' The Tb76 WHERE is written only when the person id was set.
                If strCondition <> String.Empty Then
                    MyClsDataBase._StrSql &= " WHERE " & strCondition
                End If

                MyClsDataBase._StrSql &= " ) as Tb76"

                ' Joins Tb76 to Tb73 on ID_TbHeaderFormFiveOne, which GetSqlCommand("Tb76") must
                ' also provide under that name.
                MyClsDataBase._StrSql &= " on Tb73.ID_TbHeaderFormFiveOne"
                MyClsDataBase._StrSql &= " = Tb76.ID_TbHeaderFormFiveOne"
                strCondition = String.Empty

                MyClsDataBase._StrSql &= " inner join "
                ' Fourth derived table: distinct rows of Tb22, linked to Tb76 by ID_TbPrs rather
                ' than to the header.
                MyClsDataBase._StrSql &= " ( select Distinct " & ClsTbRizKosorView.GetSqlCommand("Tb22")

                MyClsDataBase._StrSql &= " From Tb22"


                ' The Tb22 filter uses the same Col1039 column and the same @ID_TbPrs name, and
                ' the name and value are added to the lists again here. With a person id set, the
                ' lists hold two @ID_TbPrs entries with the same value.
                If (._ID_Tbprs <> 0) Then
                    If strCondition <> String.Empty Then
                        strCondition &= " And "
                    End If
                    strCondition &= "Col1039=@ID_TbPrs"

                    MyClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    MyClsDataBase._lstParameterValue.Add(._ID_Tbprs)
                End If

                If strCondition <> String.Empty Then
                    MyClsDataBase._StrSql &= " WHERE " & strCondition
                End If

                MyClsDataBase._StrSql &= " ) as Tb22"

                ' Tb22 joins on ID_TbPrs, which both GetSqlCommand("Tb76") and
                ' GetSqlCommand("Tb22") must expose. Even with no person id set, this join limits
                ' results to Tb76 rows that have a Tb22 counterpart.
                MyClsDataBase._StrSql &= " on Tb76.ID_TbPrs"
                MyClsDataBase._StrSql &= " = Tb22.ID_TbPrs"

            End With

            ' The full nested statement is read into a new ClsTbRizKosorView; if _ReadData
            ' returned a different type, DirectCast would throw and the Catch below would handle
            ' it.
            Return DirectCast(MyClsDataBase._ReadData(New ClsTbRizKosorView), ClsTbRizKosorView)

        Catch ex As Exception

            ' On any error the user sees the exception text and the caller receives a new
            ' ClsTbRizKosorView.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbRizKosorView
        End Try
    End Function
#End Region
#Region "Insert"
    ''' <summary>
    ''' Builds an INSERT for Tb75 from the fields that are non-zero or flagged and returns whatever
    ''' ClsDataBase._InsertData returns. Col1013, the key that Search and Update compare on, never
    ''' appears in the column list, so its value is left to the database. Returns -1 both when no
    ''' field qualifies and when an exception occurs.
    ''' </summary>
    Public Function Insert(ByVal InfoClsTbRizKosorData As ClsTbRizKosorData.InfoTable) As Long
        Try

            ' Despite its name, this becomes True once the first column has been written; from
            ' then on each new column is preceded by a comma in both strings.
            Dim IsFirstField As Boolean = False
            ' Separator written between columns and between values.
            Dim strKamma As String = ","

            Dim MyClsDataBase As New ClsDataBase

            ' Column names and value expressions are built as two separate strings that must stay
            ' aligned. Each block appends to both in the same step, so the n-th column pairs with
            ' the n-th value.
            Dim CmdInsertFields As String = String.Empty
            Dim CmdInsertValues As String = String.Empty
            Dim CmdSqlInsert As String

            With InfoClsTbRizKosorData

                ' In the SQL Server modes each value expression comes from
                ' ClsGlobal._GetString_EncryptByPassPhrase, which is how stored columns end up in
                ' the pass-phrase form the decrypt-based searches read. Other database types
                ' insert the parameter directly.
                If _
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss _
                Then
                    ' Same inclusion rule as the searches: with Year 0 and no flag, Col1014 is
                    ' left out and the new row gets whatever the database supplies for that
                    ' column.
                    If ._Year_TbRizKosor <> 0 Or ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes Then
                        ' No comma is written for the first qualifying field, so Year and Month
                        ' set give the column text 'Col1014,Col1015' and two value expressions
                        ' separated by one comma.
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1014"
                        ' The helper receives the parameter base name twice and the _Insert_Value
                        ' kind, and returns the value expression; the name must match the
                        ' '@Year_TbRizKosor' added next.
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("Year_TbRizKosor", "Year_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@Year_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Year_TbRizKosor)
                    End If

                    If ._Month_TbRizKosor <> 0 Or ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1015"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("Month_TbRizKosor", "Month_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@Month_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Month_TbRizKosor)
                    End If

                    ' Every block must append to CmdInsertFields and CmdInsertValues in the same
                    ' step. Skipping either one would shift all later values onto the wrong
                    ' columns.
                    If ._Hoghogh_TbRizKosor <> 0 Or ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1016"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("Hoghogh_TbRizKosor", "Hoghogh_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@Hoghogh_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Hoghogh_TbRizKosor)
                    End If

                    If ._Mazaya_TbRizKosor <> 0 Or ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1017"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("Mazaya_TbRizKosor", "Mazaya_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@Mazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Mazaya_TbRizKosor)
                    End If

                    If ._SumRowHoghoghMazaya_TbRizKosor <> 0 Or ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1018"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("SumRowHoghoghMazaya_TbRizKosor", "SumRowHoghoghMazaya_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@SumRowHoghoghMazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumRowHoghoghMazaya_TbRizKosor)
                    End If

                    If ._MostakhdemKosorCurrent_TbRizKosor <> 0 Or ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1019"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("MostakhdemKosorCurrent_TbRizKosor", "MostakhdemKosorCurrent_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorCurrent_TbRizKosor)
                    End If

                    If ._MostakhdemKosorLast_TbRizKosor <> 0 Or ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1020"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("MostakhdemKosorLast_TbRizKosor", "MostakhdemKosorLast_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorLast_TbRizKosor)
                    End If

                    If ._KarfarmaKosorCurrent_TbRizKosor <> 0 Or ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1021"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("KarfarmaKosorCurrent_TbRizKosor", "KarfarmaKosorCurrent_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorCurrent_TbRizKosor)
                    End If

                    If ._KarfarmaKosorLast_TbRizKosor <> 0 Or ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1022"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("KarfarmaKosorLast_TbRizKosor", "KarfarmaKosorLast_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorLast_TbRizKosor)
                    End If

                    If ._FirstMogharari_TbRizKosor <> 0 Or ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1023"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("FirstMogharari_TbRizKosor", "FirstMogharari_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@FirstMogharari_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._FirstMogharari_TbRizKosor)
                    End If

                    If ._TOneM72Current_TbRizKosor <> 0 Or ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1024"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("TOneM72Current_TbRizKosor", "TOneM72Current_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@TOneM72Current_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72Current_TbRizKosor)
                    End If

                    If ._TOneM72KosorLast_TbRizKosor <> 0 Or ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1025"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("TOneM72KosorLast_TbRizKosor", "TOneM72KosorLast_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@TOneM72KosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72KosorLast_TbRizKosor)
                    End If

                    If ._SumAllRow_TbRizKosor <> 0 Or ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1026"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("SumAllRow_TbRizKosor", "SumAllRow_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@SumAllRow_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumAllRow_TbRizKosor)
                    End If

                    If ._SumMashmolKosor_TbRizKosor <> 0 Or ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1027"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("SumMashmolKosor_TbRizKosor", "SumMashmolKosor_TbRizKosor", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@SumMashmolKosor_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumMashmolKosor_TbRizKosor)
                    End If

                    ' The header id is inserted only when non-zero and has no flag, so Insert
                    ' cannot write a zero header id.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1028"
                        CmdInsertValues = CmdInsertValues & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHeaderFormFiveOne", "ID_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    ' The transfer id has a flag, so a zero transfer id can still be written
                    ' explicitly.
                    If _
                        ._ID_TBRizKosor_Transfer <> 0 _
                            Or ._Update_ID_TBRizKosor_Transfer = ClsGlobal._Updated._Yes _
                    Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields &= "Col1029"
                        ' Split over several lines but the same steps as the other blocks: column
                        ' name, encrypted value expression, then the parameter pair.
                        CmdInsertValues &= ClsGlobal._GetString_EncryptByPassPhrase(
                            "ID_TBRizKosor_Transfer",
                            "ID_TBRizKosor_Transfer",
                            ClsGlobal._TypeItem._Insert_Value)

                        MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor_Transfer")
                        MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor_Transfer)
                    End If

                Else

                    ' Other database types: each value is the bare parameter placeholder, paired
                    ' with the same column numbers as the SQL Server branch. Both branches must
                    ' list the same fields in the same order.
                    If ._Year_TbRizKosor <> 0 Or ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1014"
                        CmdInsertValues = CmdInsertValues & "@Year_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Year_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Year_TbRizKosor)
                    End If

                    If ._Month_TbRizKosor <> 0 Or ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1015"
                        ' With only Month 3 and Hoghogh 500 set, the finished command reads '
                        ' Insert into Tb75 ( Col1015,Col1016 ) values (
                        ' @Month_TbRizKosor,@Hoghogh_TbRizKosor )' with 3 and 500 bound.
                        CmdInsertValues = CmdInsertValues & "@Month_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Month_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Month_TbRizKosor)
                    End If

                    If ._Hoghogh_TbRizKosor <> 0 Or ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1016"
                        CmdInsertValues = CmdInsertValues & "@Hoghogh_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Hoghogh_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Hoghogh_TbRizKosor)
                    End If

                    If ._Mazaya_TbRizKosor <> 0 Or ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1017"
                        CmdInsertValues = CmdInsertValues & "@Mazaya_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@Mazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Mazaya_TbRizKosor)
                    End If

                    If ._SumRowHoghoghMazaya_TbRizKosor <> 0 Or ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1018"
                        CmdInsertValues = CmdInsertValues & "@SumRowHoghoghMazaya_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@SumRowHoghoghMazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumRowHoghoghMazaya_TbRizKosor)
                    End If

                    If ._MostakhdemKosorCurrent_TbRizKosor <> 0 Or ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1019"
                        CmdInsertValues = CmdInsertValues & "@MostakhdemKosorCurrent_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorCurrent_TbRizKosor)
                    End If

                    If ._MostakhdemKosorLast_TbRizKosor <> 0 Or ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1020"
                        CmdInsertValues = CmdInsertValues & "@MostakhdemKosorLast_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorLast_TbRizKosor)
                    End If

                    If ._KarfarmaKosorCurrent_TbRizKosor <> 0 Or ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1021"
                        CmdInsertValues = CmdInsertValues & "@KarfarmaKosorCurrent_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorCurrent_TbRizKosor)
                    End If

                    If ._KarfarmaKosorLast_TbRizKosor <> 0 Or ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1022"
                        CmdInsertValues = CmdInsertValues & "@KarfarmaKosorLast_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorLast_TbRizKosor)
                    End If

                    If ._FirstMogharari_TbRizKosor <> 0 Or ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1023"
                        CmdInsertValues = CmdInsertValues & "@FirstMogharari_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@FirstMogharari_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._FirstMogharari_TbRizKosor)
                    End If

                    If ._TOneM72Current_TbRizKosor <> 0 Or ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1024"
                        CmdInsertValues = CmdInsertValues & "@TOneM72Current_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@TOneM72Current_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72Current_TbRizKosor)
                    End If

                    If ._TOneM72KosorLast_TbRizKosor <> 0 Or ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1025"
                        CmdInsertValues = CmdInsertValues & "@TOneM72KosorLast_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@TOneM72KosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72KosorLast_TbRizKosor)
                    End If

                    If ._SumAllRow_TbRizKosor <> 0 Or ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1026"
                        CmdInsertValues = CmdInsertValues & "@SumAllRow_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@SumAllRow_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumAllRow_TbRizKosor)
                    End If

                    If ._SumMashmolKosor_TbRizKosor <> 0 Or ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1027"
                        CmdInsertValues = CmdInsertValues & "@SumMashmolKosor_TbRizKosor"

                        MyClsDataBase._lstParameterName.Add("@SumMashmolKosor_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumMashmolKosor_TbRizKosor)
                    End If

                    ' As in the SQL Server branch, a zero header id is left out of the insert.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields = CmdInsertFields & "Col1028"
                        CmdInsertValues = CmdInsertValues & "@ID_TbHeaderFormFiveOne"

                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If _
                        ._ID_TBRizKosor_Transfer <> 0 _
                            Or ._Update_ID_TBRizKosor_Transfer = ClsGlobal._Updated._Yes _
                    Then
                        If IsFirstField Then
                            CmdInsertFields = CmdInsertFields & strKamma
                            CmdInsertValues = CmdInsertValues & strKamma
                        End If
                        IsFirstField = True

                        CmdInsertFields &= "Col1029"
                        CmdInsertValues &= "@ID_TBRizKosor_Transfer"

                        MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor_Transfer")
                        MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor_Transfer)
                    End If
                End If

            End With

            ' If no field qualified, both strings are empty and -1 is returned before any SQL is
            ' sent; the check looks at both, though the blocks always fill them together.
            If _
                CmdInsertFields.Trim = String.Empty Or
                CmdInsertValues.Trim = String.Empty _
            Then
                Return -1
            End If

            ' The statement is assigned to _StrSql rather than appended, because nothing in Insert
            ' wrote to _StrSql before this point.
            CmdSqlInsert = String.Empty
            CmdSqlInsert &= " Insert into Tb75"
            CmdSqlInsert &= " ( " & CmdInsertFields & " ) values ( " & CmdInsertValues & " )"
            MyClsDataBase._StrSql = CmdSqlInsert
            ' The function result is set from _InsertData, and that value passes through to the
            ' caller unchanged.
            Insert = MyClsDataBase._InsertData
        Catch ex As Exception

            ' Exceptions are shown with their message and mapped to -1, the same value returned
            ' when no field qualifies.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در وارد کردن اطلاعات")
            Return -1
        End Try
    End Function

#End Region
#Region "Update"
    ''' <summary>
    ''' Updates the Tb75 row whose Col1013 equals ._ID_TBRizKosor, setting each field that is
    ''' non-zero or flagged, and returns what ClsDataBase._ExecuteData returns, or False after an
    ''' exception. Fields left at zero without a flag keep their stored value, so to set a column to
    ''' 0 the caller must raise its _Update_ flag.
    ''' </summary>
    Public Function Update(ByVal InfoClsTbRizKosorData As ClsTbRizKosorData.InfoTable) As Boolean
        Try
            Dim CmdSql As String = String.Empty
            Dim IsFirstField As Boolean = False
            Dim strKamma As String = ","

            Dim MyClsDataBase As New ClsDataBase

            ' The SET list follows 'Set ' directly; IsFirstField again means a column has already
            ' been written and adds the comma before each later one.
            CmdSql &= " Update Tb75 Set "

            With InfoClsTbRizKosorData

                ' In the SQL Server modes each assignment comes from
                ' ClsGlobal._GetString_DecryptByPassPhrase with the _Update_Value kind. The column
                ' and base names passed in must match the parameter names added to the lists.
                If _
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
                    ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss _
                Then
                    ' The inclusion rule matches Insert and the searches, so one InfoTable drives
                    ' a search, an insert or an update over the same set of columns.
                    If ._Year_TbRizKosor <> 0 Or ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        ' The assignment text for Col1014 refers to @Year_TbRizKosor, so the name
                        ' added below has to carry that exact spelling.
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1014", "Year_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@Year_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Year_TbRizKosor)
                    End If

                    If ._Month_TbRizKosor <> 0 Or ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1015", "Month_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@Month_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Month_TbRizKosor)
                    End If

                    If ._Hoghogh_TbRizKosor <> 0 Or ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1016", "Hoghogh_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@Hoghogh_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Hoghogh_TbRizKosor)
                    End If

                    If ._Mazaya_TbRizKosor <> 0 Or ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1017", "Mazaya_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@Mazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Mazaya_TbRizKosor)
                    End If

                    If ._SumRowHoghoghMazaya_TbRizKosor <> 0 Or ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1018", "SumRowHoghoghMazaya_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@SumRowHoghoghMazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumRowHoghoghMazaya_TbRizKosor)
                    End If

                    If ._MostakhdemKosorCurrent_TbRizKosor <> 0 Or ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1019", "MostakhdemKosorCurrent_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorCurrent_TbRizKosor)
                    End If

                    If ._MostakhdemKosorLast_TbRizKosor <> 0 Or ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1020", "MostakhdemKosorLast_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorLast_TbRizKosor)
                    End If

                    If ._KarfarmaKosorCurrent_TbRizKosor <> 0 Or ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1021", "KarfarmaKosorCurrent_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorCurrent_TbRizKosor)
                    End If

                    If ._KarfarmaKosorLast_TbRizKosor <> 0 Or ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1022", "KarfarmaKosorLast_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorLast_TbRizKosor)
                    End If

                    If ._FirstMogharari_TbRizKosor <> 0 Or ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1023", "FirstMogharari_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@FirstMogharari_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._FirstMogharari_TbRizKosor)
                    End If

                    If ._TOneM72Current_TbRizKosor <> 0 Or ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1024", "TOneM72Current_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@TOneM72Current_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72Current_TbRizKosor)
                    End If

                    If ._TOneM72KosorLast_TbRizKosor <> 0 Or ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1025", "TOneM72KosorLast_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@TOneM72KosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72KosorLast_TbRizKosor)
                    End If

                    If ._SumAllRow_TbRizKosor <> 0 Or ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1026", "SumAllRow_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@SumAllRow_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumAllRow_TbRizKosor)
                    End If

                    If ._SumMashmolKosor_TbRizKosor <> 0 Or ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1027", "SumMashmolKosor_TbRizKosor", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@SumMashmolKosor_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumMashmolKosor_TbRizKosor)
                    End If

                    ' Update never writes a zero header id, since this field has no flag; the row
                    ' keeps its current Col1028.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1028", "ID_TbHeaderFormFiveOne", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    ' The transfer id can be cleared to zero by raising
                    ' _Update_ID_TBRizKosor_Transfer, unlike the header id above.
                    If ._ID_TBRizKosor_Transfer <> 0 Or ._Update_ID_TBRizKosor_Transfer = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & ClsGlobal._GetString_DecryptByPassPhrase("Col1029", "ID_TBRizKosor_Transfer", ClsGlobal._TypeItem._Update_Value)
                        MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor_Transfer")
                        MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor_Transfer)
                    End If

                Else
                    ' Other database types write plain ColN=@Name assignments; the key condition
                    ' is added after the branch and serves both modes.
                    If ._Year_TbRizKosor <> 0 Or ._Update_Year_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1014=@Year_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@Year_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Year_TbRizKosor)
                    End If

                    ' With only Month 3 and Hoghogh 500 set, the command becomes ' Update Tb75 Set
                    ' Col1015=@Month_TbRizKosor,Col1016=@Hoghogh_TbRizKosor Where
                    ' Col1013=@Col1013'.
                    If ._Month_TbRizKosor <> 0 Or ._Update_Month_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1015=@Month_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@Month_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Month_TbRizKosor)
                    End If

                    If ._Hoghogh_TbRizKosor <> 0 Or ._Update_Hoghogh_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1016=@Hoghogh_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@Hoghogh_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Hoghogh_TbRizKosor)
                    End If

                    If ._Mazaya_TbRizKosor <> 0 Or ._Update_Mazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1017=@Mazaya_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@Mazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._Mazaya_TbRizKosor)
                    End If

                    If ._SumRowHoghoghMazaya_TbRizKosor <> 0 Or ._Update_SumRowHoghoghMazaya_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1018=@SumRowHoghoghMazaya_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@SumRowHoghoghMazaya_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumRowHoghoghMazaya_TbRizKosor)
                    End If

                    If ._MostakhdemKosorCurrent_TbRizKosor <> 0 Or ._Update_MostakhdemKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1019=@MostakhdemKosorCurrent_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorCurrent_TbRizKosor)
                    End If

                    If ._MostakhdemKosorLast_TbRizKosor <> 0 Or ._Update_MostakhdemKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1020=@MostakhdemKosorLast_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@MostakhdemKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._MostakhdemKosorLast_TbRizKosor)
                    End If

                    If ._KarfarmaKosorCurrent_TbRizKosor <> 0 Or ._Update_KarfarmaKosorCurrent_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1021=@KarfarmaKosorCurrent_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorCurrent_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorCurrent_TbRizKosor)
                    End If

                    If ._KarfarmaKosorLast_TbRizKosor <> 0 Or ._Update_KarfarmaKosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1022=@KarfarmaKosorLast_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@KarfarmaKosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._KarfarmaKosorLast_TbRizKosor)
                    End If

                    If ._FirstMogharari_TbRizKosor <> 0 Or ._Update_FirstMogharari_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1023=@FirstMogharari_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@FirstMogharari_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._FirstMogharari_TbRizKosor)
                    End If

                    If ._TOneM72Current_TbRizKosor <> 0 Or ._Update_TOneM72Current_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1024=@TOneM72Current_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@TOneM72Current_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72Current_TbRizKosor)
                    End If

                    If ._TOneM72KosorLast_TbRizKosor <> 0 Or ._Update_TOneM72KosorLast_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1025=@TOneM72KosorLast_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@TOneM72KosorLast_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._TOneM72KosorLast_TbRizKosor)
                    End If

                    If ._SumAllRow_TbRizKosor <> 0 Or ._Update_SumAllRow_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1026=@SumAllRow_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@SumAllRow_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumAllRow_TbRizKosor)
                    End If

                    If ._SumMashmolKosor_TbRizKosor <> 0 Or ._Update_SumMashmolKosor_TbRizKosor = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1027=@SumMashmolKosor_TbRizKosor"
                        MyClsDataBase._lstParameterName.Add("@SumMashmolKosor_TbRizKosor")
                        MyClsDataBase._lstParameterValue.Add(._SumMashmolKosor_TbRizKosor)
                    End If

                    ' Same rule as the SQL Server branch: the header id is set only when non-zero.
                    If ._ID_TbHeaderFormFiveOne <> 0 Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1028=@ID_TbHeaderFormFiveOne"
                        MyClsDataBase._lstParameterName.Add("@ID_TbHeaderFormFiveOne")
                        MyClsDataBase._lstParameterValue.Add(._ID_TbHeaderFormFiveOne)
                    End If

                    If ._ID_TBRizKosor_Transfer <> 0 Or ._Update_ID_TBRizKosor_Transfer = ClsGlobal._Updated._Yes Then

                        If IsFirstField Then
                            CmdSql = CmdSql & strKamma
                        End If
                        IsFirstField = True
                        CmdSql = CmdSql & "Col1029=@ID_TBRizKosor_Transfer"
                        MyClsDataBase._lstParameterName.Add("@ID_TBRizKosor_Transfer")
                        MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor_Transfer)
                    End If
                End If
                ' The key is compared as plain Col1013 in both modes, under its own @Col1013 name
                ' instead of the @ID_TBRizKosor used by the searches. A key of 0 matches only a
                ' row whose Col1013 is 0.
                CmdSql = CmdSql & " Where Col1013=@Col1013"
                MyClsDataBase._lstParameterName.Add("@Col1013")
                MyClsDataBase._lstParameterValue.Add(._ID_TBRizKosor)
            End With

            ' The command is assigned, not appended, and then executed; the Boolean result comes
            ' straight from _ExecuteData.
            MyClsDataBase._StrSql = CmdSql
            Return MyClsDataBase._ExecuteData
        Catch ex As Exception

            ' On any exception the message is shown and False is returned.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در ویرایش اطلاعات")
            Return False
        End Try
    End Function
#End Region
#Region "Delete"
    ''' <summary>
    ''' Deletes the Tb75 row whose key Col1013 equals NSerial and returns _ExecuteData's result, or
    ''' False after an exception.
    ''' </summary>
    Public Function Delete(ByVal NSerial As Long) As Boolean
        Try
            Dim MyClsDataBase As New ClsDataBase

            ' The Long key is written into the text as a number, not as a parameter: NSerial 25
            ' gives ' Delete From Tb75 Where Col1013  = 25'. The key is compared in plain form in
            ' every mode, as in Update.
            MyClsDataBase._StrSql = " Delete From Tb75 Where Col1013  = " & NSerial
            Delete = MyClsDataBase._ExecuteData
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies Tb75 rows to another header: each row whose Col1028 equals _Nserial_Select, or every
    ''' row when it is -1, is inserted again with its _Insert_Header columns and with Col1028 set to
    ''' _Nserial_Insert. There is no Try here, so exceptions reach the caller instead of a message
    ''' box.
    ''' </summary>
    Function _Insert_All(_Nserial_Select As Long, _Nserial_Insert As Long) As Boolean
        Dim MyClsDataBase As New ClsDataBase

        ' The column list is the _Insert_Header list plus Col1028, and the select list below is
        ' the same header list plus one value, so both sides keep the same count and order.
        MyClsDataBase._StrSql = "Insert Into Tb75 ( "
        MyClsDataBase._StrSql &= ClsTbRizKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header) & ",Col1028 )"
        MyClsDataBase._StrSql &= " Select " & ClsTbRizKosorData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header)

        If _
            ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
            ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss _
        Then
            ' In the SQL Server modes the new header id is converted to nvarchar(max) and
            ' encrypted with ClsDataBase._Keys, the same form the decrypt-based filters read back.
            ' The id is written as a literal, so 9 gives convert(nvarchar(max),9).
            MyClsDataBase._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & "))"
        Else
            ' Other modes store the new header id as a plain literal, so 9 adds ',9' to the select
            ' list.
            MyClsDataBase._StrSql &= "," & _Nserial_Insert
        End If
        MyClsDataBase._StrSql &= " From Tb75"
        ' -1 means copy every row; any other value, including 0, restricts the copy to rows of one
        ' source header.
        If _Nserial_Select <> -1 Then
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' Col1028 is decrypted and converted to nvarchar(max) before being compared with
                ' @Col1028. Copying header 7 to header 9 selects the rows whose decrypted Col1028
                ' reads 7.
                MyClsDataBase._StrSql &= " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1028))=@Col1028"
            Else
                MyClsDataBase._StrSql &= " where Col1028=@Col1028"
            End If
            MyClsDataBase._lstParameterName.Add("@Col1028")
            MyClsDataBase._lstParameterValue.Add(_Nserial_Select)
        End If

        ' Returns _ExecuteData's result directly.
        Return MyClsDataBase._ExecuteData
    End Function
    ''' <summary>
    ''' Deletes every Tb75 row of one header, that is each row whose Col1028 equals NSerial, and
    ''' returns _ExecuteData's result, or False after an exception.
    ''' </summary>
    Public Function _Delete_ID_TbHeaderFormFiveOne(ByVal NSerial As Long) As Boolean
        Try
            Dim MyClsDataBase As New ClsDataBase

            MyClsDataBase._StrSql = " Delete From Tb75 Where "
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Then
                ' SQL Server modes compare the decrypted Col1028 text, which matches how
                ' _Insert_All stores it; other modes compare the column directly.
                MyClsDataBase._StrSql &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1028))"
            Else
                MyClsDataBase._StrSql &= "Col1028"
            End If
            ' The header id is written as a literal: NSerial 12 in a non-SQL Server mode gives '
            ' Delete From Tb75 Where Col1028  = 12', and zero matches only rows with header 0.
            MyClsDataBase._StrSql &= "  = " & NSerial
            Return MyClsDataBase._ExecuteData
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در حذف اطلاعات")
            Return False
        End Try
    End Function
#End Region

End Class
