''' <summary>
''' Builds parameterized SQL for Tb59 and runs it through ClsDataBase, with two searches, an insert,
''' an update and a delete. Each method creates its own ClsDataBase, appends statement text to
''' _StrSql, and pushes every parameter name onto _lstParameterName and its value onto
''' _lstParameterValue in step, then makes one final call (_ReadData, _InsertData or _ExecuteData).
''' The two searches and the insert add a column only when its input field is set, using a Boolean
''' flag to decide where separators go, while the update writes every column it lists. The class
''' declares no fields of its own, so no call depends on another having run first; _Update and
''' _Delete pick their row by Col658.
''' </summary>
Public Class ClsTbHokmAllAccess

    Public Function _Search(ByVal _info As ClsTbHokmAllData.InfoTable) As ClsTbHokmAllData
        ' A fresh ClsDataBase per call carries the whole request: the statement text in _StrSql
        ' and the bound names and values in the two lists. Nothing is written anywhere else before
        ' the final _ReadData call.
        Dim _DataBase As New ClsDataBase
        ' The select list comes from ClsTbHokmAllData._GetSqlCommand, and a new ClsTbHokmAllData
        ' is also what is handed to _ReadData below, so the columns and the result type are both
        ' taken from that class. The leading space is part of the text that is sent.
        _DataBase._StrSql = " Select " & ClsTbHokmAllData._GetSqlCommand & " From Tb59"

        ' Collects the conditions without the WHERE keyword, which is added only at the end if at
        ' least one condition was written.
        Dim _cmd As String = String.Empty
        ' Records whether a condition has already been written, so each later block knows whether
        ' to put " and " before its own test.
        Dim _Where As Boolean = False
        ' Inside the With block each test reads a field of _info directly. The blocks run from top
        ' to bottom, and that order sets both the order of the conditions in the WHERE text and
        ' the order of entries in the two lists. Reordering blocks changes neither which rows
        ' match nor how names pair with values.
        With _info

            ' The first block needs no " and " check because nothing can come before it. A block
            ' moved above this one must add that check itself. In VB a Nothing string compares
            ' equal to String.Empty, so unset and empty fields are both skipped.
            If ._DtShoro <> String.Empty Then
                _Where = True
                ' Example: with only _DtShoro = A and _Sal = B set, _cmd ends as "Col632=@Col632
                ' and Col629=@Col629". _lstParameterName then holds @Col632 followed by @Col629,
                ' and _lstParameterValue holds A followed by B.
                _cmd &= "Col632=@Col632"
                ' Each name is added to _lstParameterName in the same statement as its value is
                ' added to _lstParameterValue. This keeps the two lists at matching indexes, so
                ' any new block must add both together.
                _DataBase._lstParameterName.Add("@Col632") : _DataBase._lstParameterValue.Add(._DtShoro)
            End If

            ' Every later block takes the same three steps: it writes " and " if _Where is already
            ' True, sets _Where, then appends its own condition together with its name and value.
            ' Setting _Where when it is already True changes nothing.
            If ._Sal <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                ' Each parameter name repeats its column name, and each column appears in only one
                ' block of this method, so no name is added twice to _lstParameterName in one
                ' call.
                _cmd &= "Col629=@Col629"
                _DataBase._lstParameterName.Add("@Col629") : _DataBase._lstParameterValue.Add(._Sal)
            End If

            ' Comparing with Nothing tests against the type's default value. For a numeric ID that
            ' is 0, so 0 means "no filter" and can never be searched for.
            If ._ID_TbPrs <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col659=@Col659"
                ' Col659 is also the column that _SearchView joins to Tb22.Col170, so this filter
                ' keeps only the Tb59 rows linked to that one value.
                _DataBase._lstParameterName.Add("@Col659") : _DataBase._lstParameterValue.Add(._ID_TbPrs)
            End If

            ' String fields are tested only against String.Empty, so any non-empty text, even a
            ' single space, counts as set and adds a condition.
            If ._Post <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col628=@Col628"
                _DataBase._lstParameterName.Add("@Col628") : _DataBase._lstParameterValue.Add(._Post)
            End If

            If ._Roz <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col631=@Col631"
                _DataBase._lstParameterName.Add("@Col631") : _DataBase._lstParameterValue.Add(._Roz)
            End If

            ' The blocks for _Tabaghe, _Goroh, _Paye and _Madrak are independent exact matches on
            ' Col633 to Col636. Any subset of them can be set, and each one that is set narrows
            ' the result further.
            If ._Tabaghe <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col633=@Col633"
                _DataBase._lstParameterName.Add("@Col633") : _DataBase._lstParameterValue.Add(._Tabaghe)
            End If

            If ._Goroh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col634=@Col634"
                _DataBase._lstParameterName.Add("@Col634") : _DataBase._lstParameterValue.Add(._Goroh)
            End If

            If ._Paye <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col635=@Col635"
                _DataBase._lstParameterName.Add("@Col635") : _DataBase._lstParameterValue.Add(._Paye)
            End If

            If ._Madrak <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col636=@Col636"
                _DataBase._lstParameterName.Add("@Col636") : _DataBase._lstParameterValue.Add(._Madrak)
            End If

            ' Here Col637 comes right after Col636, but _Insert writes it later, after Col650. The
            ' position of a block only moves its text and its list entries; it never changes which
            ' column a value is bound to.
            If ._Reshte_Madrak <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col637=@Col637"
                _DataBase._lstParameterName.Add("@Col637") : _DataBase._lstParameterValue.Add(._Reshte_Madrak)
            End If
            ' _Rasteh binds Col657 before _ReshtehShoghli binds Col656, which is the reverse of
            ' their numbering. Each block names its own column and parameter, so this order has no
            ' effect on the result.
            If ._Rasteh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col657=@Col657"
                _DataBase._lstParameterName.Add("@Col657") : _DataBase._lstParameterValue.Add(._Rasteh)
            End If
            If ._ReshtehShoghli <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col656=@Col656"
                _DataBase._lstParameterName.Add("@Col656") : _DataBase._lstParameterValue.Add(._ReshtehShoghli)
            End If

            ' The four _Sodor fields map to Col638 through Col641, and the four _Khedmat fields
            ' below map to Col642 through Col645. Each is its own condition, so setting only one
            ' field of a group filters on that single column.
            If ._Ostan_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col638=@Col638"
                _DataBase._lstParameterName.Add("@Col638") : _DataBase._lstParameterValue.Add(._Ostan_Sodor)
            End If

            If ._Shahrestan_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col639=@Col639"
                _DataBase._lstParameterName.Add("@Col639") : _DataBase._lstParameterValue.Add(._Shahrestan_Sodor)
            End If

            If ._Bakhsh_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col640=@Col640"
                _DataBase._lstParameterName.Add("@Col640") : _DataBase._lstParameterValue.Add(._Bakhsh_Sodor)
            End If

            If ._Dehestan_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col641=@Col641"
                _DataBase._lstParameterName.Add("@Col641") : _DataBase._lstParameterValue.Add(._Dehestan_Sodor)
            End If

            If ._Ostan_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col642=@Col642"
                _DataBase._lstParameterName.Add("@Col642") : _DataBase._lstParameterValue.Add(._Ostan_Khedmat)
            End If

            If ._Shahrestan_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col643=@Col643"
                _DataBase._lstParameterName.Add("@Col643") : _DataBase._lstParameterValue.Add(._Shahrestan_Khedmat)
            End If

            If ._Bakhsh_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col644=@Col644"
                _DataBase._lstParameterName.Add("@Col644") : _DataBase._lstParameterValue.Add(._Bakhsh_Khedmat)
            End If

            If ._Dehestan_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col645=@Col645"
                _DataBase._lstParameterName.Add("@Col645") : _DataBase._lstParameterValue.Add(._Dehestan_Khedmat)
            End If

            ' _VahedSazmani and _RadifEstekdam add Col646 and Col647 in the same way. Neither
            ' block depends on any other field being set.
            If ._VahedSazmani <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col646=@Col646"
                _DataBase._lstParameterName.Add("@Col646") : _DataBase._lstParameterValue.Add(._VahedSazmani)
            End If

            If ._RadifEstekdam <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col647=@Col647"
                _DataBase._lstParameterName.Add("@Col647") : _DataBase._lstParameterValue.Add(._RadifEstekdam)
            End If

            ' Like every field in this method, _DtEjra is bound as given and compared with =. No
            ' block here builds a range or partial test, so only rows that hold exactly this value
            ' match.
            If ._DtEjra <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col648=@Col648"
                _DataBase._lstParameterName.Add("@Col648") : _DataBase._lstParameterValue.Add(._DtEjra)
            End If

            If ._DtSodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col649=@Col649"
                _DataBase._lstParameterName.Add("@Col649") : _DataBase._lstParameterValue.Add(._DtSodor)
            End If

            ' Up to this point, every filled field has added exactly one condition and one pair to
            ' the lists. The length of each list therefore equals the number of filled fields
            ' tested so far.
            If ._Sn <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col650=@Col650"
                _DataBase._lstParameterName.Add("@Col650") : _DataBase._lstParameterValue.Add(._Sn)
            End If

            ' Col658 is the column that _Update and _Delete use to select a single row, so setting
            ' this field narrows the search to at most the rows with that key.
            If ._ID_TbHokmAll <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Col658=@Col658"
                _DataBase._lstParameterName.Add("@Col658") : _DataBase._lstParameterValue.Add(._ID_TbHokmAll)
            End If

            ' Col651 and Col652 are tested after Col658 and before Col653. The same Tb59
            ' conditions appear, with the same names and the Tb59. prefix, in _SearchView.
            If ._DtGozinesh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col651=@Col651"
                _DataBase._lstParameterName.Add("@Col651") : _DataBase._lstParameterValue.Add(._DtGozinesh)
            End If

            If ._SnGozinesh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col652=@Col652"
                _DataBase._lstParameterName.Add("@Col652") : _DataBase._lstParameterValue.Add(._SnGozinesh)
            End If

            ' Matching is exact equality, not LIKE. A partial name or a value with extra spaces
            ' finds nothing.
            If ._NameMasol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col653=@Col653"
                _DataBase._lstParameterName.Add("@Col653") : _DataBase._lstParameterValue.Add(._NameMasol)
            End If

            If ._FamilyMasol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col654=@Col654"
                _DataBase._lstParameterName.Add("@Col654") : _DataBase._lstParameterValue.Add(._FamilyMasol)
            End If

            ' _PostMasol adds Col655, the last of the three fields that follow _NameMasol and
            ' _FamilyMasol. Each of the three is matched on its own.
            If ._PostMasol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col655=@Col655"
                _DataBase._lstParameterName.Add("@Col655") : _DataBase._lstParameterValue.Add(._PostMasol)
            End If

            ' _TypeHokm binds Col667 and _Sharh binds Col666, in that order. As elsewhere, the
            ' order of the two blocks only affects the order of the text.
            If ._TypeHokm <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col667=@Col667"
                _DataBase._lstParameterName.Add("@Col667") : _DataBase._lstParameterValue.Add(._TypeHokm)
            End If

            If ._Sharh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col666=@Col666"
                _DataBase._lstParameterName.Add("@Col666") : _DataBase._lstParameterValue.Add(._Sharh)
            End If

            ' _TypeGhanon, _Taahol and _Olad add Col669, Col670 and Col671 in numeric order. These
            ' are the last Tb59 columns that this method can filter on.
            If ._TypeGhanon <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col669=@Col669"
                _DataBase._lstParameterName.Add("@Col669") : _DataBase._lstParameterValue.Add(._TypeGhanon)
            End If
            If ._Taahol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col670=@Col670"
                _DataBase._lstParameterName.Add("@Col670") : _DataBase._lstParameterValue.Add(._Taahol)
            End If
            If ._Olad <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Col671=@Col671"
                ' After this block, _cmd has no leading or trailing " and ", because the separator
                ' is only ever written in front of a new condition and only once a condition
                ' already exists.
                _DataBase._lstParameterName.Add("@Col671") : _DataBase._lstParameterValue.Add(._Olad)
            End If

        End With

        ' When no field was filled in, the WHERE is left out and every row of Tb59 is returned.
        If _Where = True Then
            ' Example: with only _Sal = A set, _StrSql becomes " Select ... From Tb59 Where
            ' Col629=@Col629", with one name and one value in the lists. With no field set, both
            ' lists stay empty.
            _DataBase._StrSql &= " Where " & _cmd
        End If

        ' CType expects _ReadData to return a ClsTbHokmAllData. Any other type throws
        ' InvalidCastException here.
        Return CType(_DataBase._ReadData(New ClsTbHokmAllData, ClsGlobal._TypeDataBase.None, "", False), ClsTbHokmAllData)

    End Function

    ''' <summary>
    ''' Same filtering as _Search, but over Tb59 joined to the employee row in Tb22 and to the
    ''' payment lines in Tb60. Fields from all three tables can be mixed in one search, and all of
    ''' them are joined with AND.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbHokmAllView.InfoTable) As ClsTbHokmAllView

        ' This call gets its own ClsDataBase, so the names and values added below belong to this
        ' statement alone.
        Dim _DataBase As New ClsDataBase
        ' The select list from ClsTbHokmAllView._GetSqlCommand is placed before a FROM that starts
        ' at Tb22. It is read against all three joined tables, and a new ClsTbHokmAllView is what
        ' is later handed to _ReadData.
        _DataBase._StrSql = " Select " & ClsTbHokmAllView._GetSqlCommand() & " From Tb22"
        ' The inner join keeps only decrees whose Col659 matches a Tb22 row through Col170. A
        ' decree with no such row is left out of the result.
        _DataBase._StrSql &= " inner join Tb59 on "
        ' The join text is built in pieces. " on " already ends with a space, so the result reads
        ' " inner join Tb59 on Tb22.Col170=Tb59.Col659".
        _DataBase._StrSql &= "Tb22.Col170="
        _DataBase._StrSql &= "Tb59.Col659"
        ' This join produces one result row per matching Tb60 line, so a decree with several lines
        ' appears several times. A decree with no lines in Tb60 does not appear at all.
        _DataBase._StrSql &= " inner join Tb60 on "
        ' After both joins, the statement reads " Select ... From Tb22 inner join Tb59 on
        ' Tb22.Col170=Tb59.Col659 inner join Tb60 on Tb59.Col658=Tb60.Col664". Any WHERE is
        ' appended after this text.
        _DataBase._StrSql &= "Tb59.Col658="
        _DataBase._StrSql &= "Tb60.Col664"
        ' Every column here is prefixed with its table name, because three tables are in scope. A
        ' new condition should keep the prefix so that the column resolves to the intended table.
        Dim _cmd As String = String.Empty
        ' _Where is shared by the conditions on all three tables. The first condition written, on
        ' whichever table, gets no " and ", and every later one gets exactly one.
        Dim _Where As Boolean = False
        ' The blocks run in three groups: the Tb59 fields, then the Tb60 fields, then the Tb22
        ' fields. Parameter names carry no table prefix. This works because the column numbers
        ' used by the three groups never overlap, so a new block must use a name not already taken
        ' in this method.
        With _info


            ' As in _Search, the first block writes no " and "; the later blocks add it once a
            ' condition exists.
            If ._DtShoro <> String.Empty Then
                _Where = True
                ' The column carries the Tb59. prefix, but the parameter is just @Col632, the same
                ' name that _Search uses for this column.
                _cmd &= "Tb59.Col632=@Col632"
                _DataBase._lstParameterName.Add("@Col632") : _DataBase._lstParameterValue.Add(._DtShoro)
            End If

            If ._Sal <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col629=@Col629"
                _DataBase._lstParameterName.Add("@Col629") : _DataBase._lstParameterValue.Add(._Sal)
            End If

            ' Filters on the decree's own Col659. Through the join this is the same value as
            ' Tb22.Col170.
            If ._ID_TbPrs <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col659=@Col659"
                _DataBase._lstParameterName.Add("@Col659") : _DataBase._lstParameterValue.Add(._ID_TbPrs)
            End If

            If ._Post <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                ' The Tb59 blocks here test the same columns as _Search and take their values from
                ' the fields of the same name on ClsTbHokmAllView.InfoTable.
                _cmd &= "Tb59.Col628=@Col628"
                _DataBase._lstParameterName.Add("@Col628") : _DataBase._lstParameterValue.Add(._Post)
            End If

            If ._Roz <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col631=@Col631"
                _DataBase._lstParameterName.Add("@Col631") : _DataBase._lstParameterValue.Add(._Roz)
            End If

            If ._Tabaghe <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col633=@Col633"
                _DataBase._lstParameterName.Add("@Col633") : _DataBase._lstParameterValue.Add(._Tabaghe)
            End If

            If ._Goroh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col634=@Col634"
                _DataBase._lstParameterName.Add("@Col634") : _DataBase._lstParameterValue.Add(._Goroh)
            End If

            If ._Paye <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col635=@Col635"
                _DataBase._lstParameterName.Add("@Col635") : _DataBase._lstParameterValue.Add(._Paye)
            End If

            If ._Madrak <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col636=@Col636"
                _DataBase._lstParameterName.Add("@Col636") : _DataBase._lstParameterValue.Add(._Madrak)
            End If

            ' Col637 follows Col636 here as in _Search, while Col656 and Col657 are tested much
            ' later in this method. For the same input, the WHERE text is ordered differently from
            ' _Search, but it holds the same Tb59 conditions.
            If ._Reshte_Madrak <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col637=@Col637"
                _DataBase._lstParameterName.Add("@Col637") : _DataBase._lstParameterValue.Add(._Reshte_Madrak)
            End If

            ' The location fields bind Tb59.Col638 to Tb59.Col645 one by one, with the same
            ' exact-match rule as in _Search.
            If ._Ostan_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col638=@Col638"
                _DataBase._lstParameterName.Add("@Col638") : _DataBase._lstParameterValue.Add(._Ostan_Sodor)
            End If

            If ._Shahrestan_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col639=@Col639"
                _DataBase._lstParameterName.Add("@Col639") : _DataBase._lstParameterValue.Add(._Shahrestan_Sodor)
            End If

            If ._Bakhsh_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col640=@Col640"
                _DataBase._lstParameterName.Add("@Col640") : _DataBase._lstParameterValue.Add(._Bakhsh_Sodor)
            End If

            If ._Dehestan_Sodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col641=@Col641"
                _DataBase._lstParameterName.Add("@Col641") : _DataBase._lstParameterValue.Add(._Dehestan_Sodor)
            End If

            If ._Ostan_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col642=@Col642"
                _DataBase._lstParameterName.Add("@Col642") : _DataBase._lstParameterValue.Add(._Ostan_Khedmat)
            End If

            If ._Shahrestan_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col643=@Col643"
                _DataBase._lstParameterName.Add("@Col643") : _DataBase._lstParameterValue.Add(._Shahrestan_Khedmat)
            End If

            If ._Bakhsh_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col644=@Col644"
                _DataBase._lstParameterName.Add("@Col644") : _DataBase._lstParameterValue.Add(._Bakhsh_Khedmat)
            End If

            If ._Dehestan_Khedmat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col645=@Col645"
                _DataBase._lstParameterName.Add("@Col645") : _DataBase._lstParameterValue.Add(._Dehestan_Khedmat)
            End If

            If ._VahedSazmani <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col646=@Col646"
                _DataBase._lstParameterName.Add("@Col646") : _DataBase._lstParameterValue.Add(._VahedSazmani)
            End If

            If ._RadifEstekdam <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col647=@Col647"
                _DataBase._lstParameterName.Add("@Col647") : _DataBase._lstParameterValue.Add(._RadifEstekdam)
            End If

            ' _DtEjra, _DtSodor and _Sn bind Tb59.Col648 to Tb59.Col650. Each is compared with =
            ' to the exact value given.
            If ._DtEjra <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col648=@Col648"
                _DataBase._lstParameterName.Add("@Col648") : _DataBase._lstParameterValue.Add(._DtEjra)
            End If

            If ._DtSodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col649=@Col649"
                _DataBase._lstParameterName.Add("@Col649") : _DataBase._lstParameterValue.Add(._DtSodor)
            End If

            If ._Sn <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                _cmd &= "Tb59.Col650=@Col650"
                _DataBase._lstParameterName.Add("@Col650") : _DataBase._lstParameterValue.Add(._Sn)
            End If


            ' As in _Search, a value equal to Nothing, which is 0 for a numeric key, adds no
            ' filter.
            If ._ID_TbHokmAll <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If
                _Where = True
                ' Filtering on Tb59.Col658 keeps a single Tb59 row. Because of the Tb60 join, the
                ' result can still hold one row for each matching Tb60 line of that row.
                _cmd &= "Tb59.Col658=@Col658"
                _DataBase._lstParameterName.Add("@Col658") : _DataBase._lstParameterValue.Add(._ID_TbHokmAll)
            End If

            If ._DtGozinesh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col651=@Col651"
                _DataBase._lstParameterName.Add("@Col651") : _DataBase._lstParameterValue.Add(._DtGozinesh)
            End If

            If ._SnGozinesh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col652=@Col652"
                _DataBase._lstParameterName.Add("@Col652") : _DataBase._lstParameterValue.Add(._SnGozinesh)
            End If

            If ._NameMasol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col653=@Col653"
                _DataBase._lstParameterName.Add("@Col653") : _DataBase._lstParameterValue.Add(._NameMasol)
            End If

            If ._FamilyMasol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col654=@Col654"
                _DataBase._lstParameterName.Add("@Col654") : _DataBase._lstParameterValue.Add(._FamilyMasol)
            End If

            If ._PostMasol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col655=@Col655"
                _DataBase._lstParameterName.Add("@Col655") : _DataBase._lstParameterValue.Add(._PostMasol)
            End If

            If ._TypeHokm <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col667=@Col667"
                _DataBase._lstParameterName.Add("@Col667") : _DataBase._lstParameterValue.Add(._TypeHokm)
            End If

            If ._Sharh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col666=@Col666"
                _DataBase._lstParameterName.Add("@Col666") : _DataBase._lstParameterValue.Add(._Sharh)
            End If

            ' _ReshtehShoghli and _Rasteh come after _Sharh in this method, but before the
            ' location fields in _Search. Only the place of their text and of their list entries
            ' differs.
            If ._ReshtehShoghli <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col656=@Col656"
                _DataBase._lstParameterName.Add("@Col656") : _DataBase._lstParameterValue.Add(._ReshtehShoghli)
            End If

            If ._Rasteh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col657=@Col657"
                _DataBase._lstParameterName.Add("@Col657") : _DataBase._lstParameterValue.Add(._Rasteh)
            End If

            If ._TypeGhanon <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col669=@Col669"
                _DataBase._lstParameterName.Add("@Col669") : _DataBase._lstParameterValue.Add(._TypeGhanon)
            End If
            If ._Taahol <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col670=@Col670"
                _DataBase._lstParameterName.Add("@Col670") : _DataBase._lstParameterValue.Add(._Taahol)
            End If
            ' _Olad closes the Tb59 group. Any condition added for Tb59 belongs before this point,
            ' so the three table groups stay together.
            If ._Olad <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb59.Col671=@Col671"
                _DataBase._lstParameterName.Add("@Col671") : _DataBase._lstParameterValue.Add(._Olad)
            End If

            ' The conditions from here on test the Tb60 line columns. Only the matching lines of a
            ' decree are returned, not all of its lines.
            If ._SharhPardakht <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                ' Col668 is a Tb60 column. The same naming rule continues with that table's column
                ' numbers, and none of them is used by a Tb59 or Tb22 block.
                _cmd &= "Tb60.Col668=@Col668"
                _DataBase._lstParameterName.Add("@Col668") : _DataBase._lstParameterValue.Add(._SharhPardakht)
            End If
            ' Tested against Nothing, not String.Empty, so a default value (0 if numeric) means
            ' "not set" and cannot be searched for.
            If ._CodePardakht <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                ' Example: with only _CodePardakht = 5 and _CMeli = A set, the WHERE text becomes
                ' "Tb60.Col660=@Col660 and Tb22.Col139=@Col139", because the Tb60 group is written
                ' before the Tb22 group. The lists hold @Col660 and @Col139, with the values 5 and
                ' A.
                _Where = True
                _cmd &= "Tb60.Col660=@Col660"
                _DataBase._lstParameterName.Add("@Col660") : _DataBase._lstParameterValue.Add(._CodePardakht)
            End If
            If ._FiNew <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb60.Col662=@Col662"
                _DataBase._lstParameterName.Add("@Col662") : _DataBase._lstParameterValue.Add(._FiNew)
            End If
            ' Tb60.Col665 is tested here, while Tb60.Col664 carries the join to Tb59.Col658.
            ' Setting _ID_TbHokmAllItem therefore narrows the Tb60 side of the join.
            If ._ID_TbHokmAllItem <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb60.Col665=@Col665"
                _DataBase._lstParameterName.Add("@Col665") : _DataBase._lstParameterValue.Add(._ID_TbHokmAllItem)
            End If

            ' The conditions from here on test the employee columns in Tb22. Like all the others,
            ' they are exact matches joined with AND.
            If ._CMeli <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                ' This block and the Tb22 blocks after it test the row reached through
                ' Tb22.Col170=Tb59.Col659. They select Tb59 rows by the values stored in the
                ' linked Tb22 row.
                _cmd &= "Tb22.Col139=@Col139"
                _DataBase._lstParameterName.Add("@Col139") : _DataBase._lstParameterValue.Add(._CMeli)
            End If

            If ._Code <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col135=@Col135"
                _DataBase._lstParameterName.Add("@Col135") : _DataBase._lstParameterValue.Add(._Code)
            End If

            If ._DtBorn <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col142=@Col142"
                _DataBase._lstParameterName.Add("@Col142") : _DataBase._lstParameterValue.Add(._DtBorn)
            End If

            If ._Estekhdam <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col148=@Col148"
                _DataBase._lstParameterName.Add("@Col148") : _DataBase._lstParameterValue.Add(._Estekhdam)
            End If

            If ._Family <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col137=@Col137"
                _DataBase._lstParameterName.Add("@Col137") : _DataBase._lstParameterValue.Add(._Family)
            End If

            If ._Isar <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col147=@Col147"
                _DataBase._lstParameterName.Add("@Col147") : _DataBase._lstParameterValue.Add(._Isar)
            End If

            If ._Jensiat <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col144=@Col144"
                _DataBase._lstParameterName.Add("@Col144") : _DataBase._lstParameterValue.Add(._Jensiat)
            End If

            If ._MSodor <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col143=@Col143"
                _DataBase._lstParameterName.Add("@Col143") : _DataBase._lstParameterValue.Add(._MSodor)
            End If

            ' _Name and _Family bind Tb22.Col136 and Tb22.Col137 as separate exact matches.
            ' Setting only one of them filters on that one column.
            If ._Name <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col136=@Col136"
                _DataBase._lstParameterName.Add("@Col136") : _DataBase._lstParameterValue.Add(._Name)
            End If

            If ._NFather <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col138=@Col138"
                _DataBase._lstParameterName.Add("@Col138") : _DataBase._lstParameterValue.Add(._NFather)
            End If

            If ._serialSh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col141=@Col141"
                _DataBase._lstParameterName.Add("@Col141") : _DataBase._lstParameterValue.Add(._serialSh)
            End If
            If ._ShMostakhdem <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col168=@Col168"
                _DataBase._lstParameterName.Add("@Col168") : _DataBase._lstParameterValue.Add(._ShMostakhdem)
            End If

            If ._ShSh <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col140=@Col140"
                _DataBase._lstParameterName.Add("@Col140") : _DataBase._lstParameterValue.Add(._ShSh)
            End If

            ' Col177 and Col178 follow Col140 in this method; the block order does not follow the
            ' column numbers and does not need to.
            If ._MBorn <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col177=@Col177"
                _DataBase._lstParameterName.Add("@Col177") : _DataBase._lstParameterValue.Add(._MBorn)
            End If

            ' Compared with Nothing like the ID fields, so the type's default value means no
            ' filter.
            If ._TypeEstekhdam <> Nothing Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col178=@Col178"
                _DataBase._lstParameterName.Add("@Col178") : _DataBase._lstParameterValue.Add(._TypeEstekhdam)
            End If
            ' The last two blocks, _SeriHarf and _SeriNumber, bind Tb22.Col174 and Tb22.Col175
            ' independently. Giving one without the other filters on that column alone.
            If ._SeriHarf <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col174=@Col174"
                _DataBase._lstParameterName.Add("@Col174") : _DataBase._lstParameterValue.Add(._SeriHarf)
            End If
            If ._SeriNumber <> String.Empty Then
                If _Where = True Then
                    _cmd &= " and "
                End If

                _Where = True
                _cmd &= "Tb22.Col175=@Col175"
                _DataBase._lstParameterName.Add("@Col175") : _DataBase._lstParameterValue.Add(._SeriNumber)
            End If

        End With

        ' With no fields set, the full join is returned unfiltered.
        If _Where = True Then
            ' The WHERE follows the second join's ON clause, so it filters the joined rows. With
            ' inner joins, this returns the same rows as applying each condition to its own table
            ' before joining.
            _DataBase._StrSql &= " Where " & _cmd
        End If

        ' CType expects _ReadData to return a ClsTbHokmAllView. Any other type throws
        ' InvalidCastException here.
        Return CType(_DataBase._ReadData(New ClsTbHokmAllView, ClsGlobal._TypeDataBase.None, "", False), ClsTbHokmAllView)
    End Function

    ''' <summary>
    ''' Inserts a Tb59 row using only the fields that are filled in. Columns that are left out get
    ''' whatever the table gives them when no value is supplied. The Long that _InsertData returns
    ''' is passed straight back to the caller.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHokmAllData.InfoTable) As Long
        ' As in the searches, this call's statement and parameters live only on this new
        ' ClsDataBase.
        Dim _DataBase As New ClsDataBase
        ' Only the opening parenthesis is written here. The column list, the closing parenthesis
        ' and the Values part are appended after the With block.
        _DataBase._StrSql = "Insert Into Tb59 ( "

        ' _StrFild holds the column list and _StrPsrm holds the matching parameter list. Each
        ' block appends to both in the same order, so position n in one list pairs with position n
        ' in the other.
        Dim _StrFild As String = String.Empty
        Dim _StrPsrm As String = String.Empty
        ' Tells each block whether a comma is needed before its column and its parameter.
        Dim _Value As Boolean = False
        ' Col658 has no block in this method, so _ID_TbHokmAll on the input is never written by
        ' _Insert. The fixed block order sets the column order, and each column sits at the same
        ' position as its parameter.
        With _info
            ' The first block adds no comma because nothing comes before it. Example: with
            ' _DtShoro and _Post set, the statement becomes "Insert Into Tb59 ( Col632,Col628 )
            ' Values ( @Col632,@Col628)".
            If ._DtShoro <> String.Empty Then
                _Value = True
                _StrFild &= "Col632"
                _StrPsrm &= "@Col632"
                _DataBase._lstParameterName.Add("@Col632") : _DataBase._lstParameterValue.Add(._DtShoro)
            End If
            ' From here on, once _Value is True, each block puts one comma into both _StrFild and
            ' _StrPsrm before its own entry. The two strings therefore always hold the same number
            ' of items.
            If ._Sal <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col629"
                _StrPsrm &= "@Col629"
                _DataBase._lstParameterName.Add("@Col629") : _DataBase._lstParameterValue.Add(._Sal)
            End If


            ' An ID equal to Nothing, which is 0 for a numeric type, leaves Col659 out of the
            ' insert.
            If ._ID_TbPrs <> Nothing Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col659"
                _StrPsrm &= "@Col659"
                ' Col659 is the column that _SearchView joins to Tb22.Col170. A row inserted
                ' without it has no value to match in that join.
                _DataBase._lstParameterName.Add("@Col659") : _DataBase._lstParameterValue.Add(._ID_TbPrs)
            End If

            If ._Post <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col628"
                _StrPsrm &= "@Col628"
                _DataBase._lstParameterName.Add("@Col628") : _DataBase._lstParameterValue.Add(._Post)
            End If

            If ._Roz <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col631"
                _StrPsrm &= "@Col631"
                _DataBase._lstParameterName.Add("@Col631") : _DataBase._lstParameterValue.Add(._Roz)
            End If

            If ._Tabaghe <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col633"
                _StrPsrm &= "@Col633"
                _DataBase._lstParameterName.Add("@Col633") : _DataBase._lstParameterValue.Add(._Tabaghe)
            End If

            If ._Goroh <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col634"
                _StrPsrm &= "@Col634"
                _DataBase._lstParameterName.Add("@Col634") : _DataBase._lstParameterValue.Add(._Goroh)
            End If
            If ._Paye <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col635"
                _StrPsrm &= "@Col635"
                _DataBase._lstParameterName.Add("@Col635") : _DataBase._lstParameterValue.Add(._Paye)
            End If
            ' Col637 is not written here next to Col636; its block comes after Col650. Its text
            ' lands later in both strings, which keeps it paired with @Col637.
            If ._Madrak <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col636"
                _StrPsrm &= "@Col636"
                _DataBase._lstParameterName.Add("@Col636") : _DataBase._lstParameterValue.Add(._Madrak)
            End If


            ' The location fields add Col638 to Col645 one at a time. Any subset may be set, and
            ' each adds one column and one parameter.
            If ._Ostan_Sodor <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col638"
                _StrPsrm &= "@Col638"
                _DataBase._lstParameterName.Add("@Col638") : _DataBase._lstParameterValue.Add(._Ostan_Sodor)
            End If
            If ._Shahrestan_Sodor <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col639"
                _StrPsrm &= "@Col639"
                _DataBase._lstParameterName.Add("@Col639") : _DataBase._lstParameterValue.Add(._Shahrestan_Sodor)
            End If
            If ._Bakhsh_Sodor <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col640"
                _StrPsrm &= "@Col640"
                _DataBase._lstParameterName.Add("@Col640") : _DataBase._lstParameterValue.Add(._Bakhsh_Sodor)
            End If
            If ._Dehestan_Sodor <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col641"
                _StrPsrm &= "@Col641"
                _DataBase._lstParameterName.Add("@Col641") : _DataBase._lstParameterValue.Add(._Dehestan_Sodor)
            End If

            If ._Ostan_Khedmat <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col642"
                _StrPsrm &= "@Col642"
                _DataBase._lstParameterName.Add("@Col642") : _DataBase._lstParameterValue.Add(._Ostan_Khedmat)
            End If
            If ._Shahrestan_Khedmat <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col643"
                _StrPsrm &= "@Col643"
                _DataBase._lstParameterName.Add("@Col643") : _DataBase._lstParameterValue.Add(._Shahrestan_Khedmat)
            End If
            If ._Bakhsh_Khedmat <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col644"
                _StrPsrm &= "@Col644"
                _DataBase._lstParameterName.Add("@Col644") : _DataBase._lstParameterValue.Add(._Bakhsh_Khedmat)
            End If
            If ._Dehestan_Khedmat <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col645"
                _StrPsrm &= "@Col645"
                _DataBase._lstParameterName.Add("@Col645") : _DataBase._lstParameterValue.Add(._Dehestan_Khedmat)
            End If

            ' _VahedSazmani and _RadifEstekdam follow the same rule: they are written only when
            ' not empty, each with its own comma handling.
            If ._VahedSazmani <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col646"
                _StrPsrm &= "@Col646"
                _DataBase._lstParameterName.Add("@Col646") : _DataBase._lstParameterValue.Add(._VahedSazmani)
            End If

            If ._RadifEstekdam <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col647"
                _StrPsrm &= "@Col647"
                _DataBase._lstParameterName.Add("@Col647") : _DataBase._lstParameterValue.Add(._RadifEstekdam)
            End If

            If ._DtEjra <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col648"
                _StrPsrm &= "@Col648"
                _DataBase._lstParameterName.Add("@Col648") : _DataBase._lstParameterValue.Add(._DtEjra)
            End If

            If ._DtSodor <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col649"
                _StrPsrm &= "@Col649"
                _DataBase._lstParameterName.Add("@Col649") : _DataBase._lstParameterValue.Add(._DtSodor)
            End If

            If ._Sn <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col650"
                _StrPsrm &= "@Col650"
                _DataBase._lstParameterName.Add("@Col650") : _DataBase._lstParameterValue.Add(._Sn)
            End If
            ' This is where Col637 is written in _Insert, after Col650 and before Col651. That
            ' order differs from _Search and _Update, and it only affects the order of the text.
            If ._Reshte_Madrak <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col637"
                _StrPsrm &= "@Col637"
                _DataBase._lstParameterName.Add("@Col637") : _DataBase._lstParameterValue.Add(._Reshte_Madrak)
            End If
            If ._DtGozinesh <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col651"
                _StrPsrm &= "@Col651"
                _DataBase._lstParameterName.Add("@Col651") : _DataBase._lstParameterValue.Add(._DtGozinesh)
            End If

            If ._SnGozinesh <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col652"
                _StrPsrm &= "@Col652"
                _DataBase._lstParameterName.Add("@Col652") : _DataBase._lstParameterValue.Add(._SnGozinesh)
            End If

            If ._NameMasol <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col653"
                _StrPsrm &= "@Col653"
                _DataBase._lstParameterName.Add("@Col653") : _DataBase._lstParameterValue.Add(._NameMasol)
            End If

            If ._FamilyMasol <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col654"
                _StrPsrm &= "@Col654"
                _DataBase._lstParameterName.Add("@Col654") : _DataBase._lstParameterValue.Add(._FamilyMasol)
            End If

            If ._PostMasol <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col655"
                _StrPsrm &= "@Col655"
                _DataBase._lstParameterName.Add("@Col655") : _DataBase._lstParameterValue.Add(._PostMasol)
            End If

            If ._TypeHokm <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col667"
                _StrPsrm &= "@Col667"
                _DataBase._lstParameterName.Add("@Col667") : _DataBase._lstParameterValue.Add(._TypeHokm)
            End If

            If ._Sharh <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col666"
                _StrPsrm &= "@Col666"
                _DataBase._lstParameterName.Add("@Col666") : _DataBase._lstParameterValue.Add(._Sharh)
            End If

            ' _Rasteh is written before _ReshtehShoghli here, the reverse of _Update. Each block
            ' names its own column and parameter, so the swap changes only the order of the text.
            If ._Rasteh <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col657"
                _StrPsrm &= "@Col657"
                _DataBase._lstParameterName.Add("@Col657") : _DataBase._lstParameterValue.Add(._Rasteh)
            End If

            If ._ReshtehShoghli <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col656"
                _StrPsrm &= "@Col656"
                _DataBase._lstParameterName.Add("@Col656") : _DataBase._lstParameterValue.Add(._ReshtehShoghli)
            End If

            If ._TypeGhanon <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col669"
                _StrPsrm &= "@Col669"
                _DataBase._lstParameterName.Add("@Col669") : _DataBase._lstParameterValue.Add(._TypeGhanon)
            End If

            If ._Taahol <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col670"
                _StrPsrm &= "@Col670"
                _DataBase._lstParameterName.Add("@Col670") : _DataBase._lstParameterValue.Add(._Taahol)
            End If

            ' After _Olad, _StrFild and _StrPsrm hold matching comma lists with no trailing comma,
            ' because a comma is only written in front of an item.
            If ._Olad <> String.Empty Then
                If _Value = True Then
                    _StrFild &= ","
                    _StrPsrm &= ","
                End If
                _Value = True
                _StrFild &= "Col671"
                _StrPsrm &= "@Col671"
                _DataBase._lstParameterName.Add("@Col671") : _DataBase._lstParameterValue.Add(._Olad)
            End If

        End With

        ' The closing parenthesis and the VALUES part are added only when at least one column was
        ' collected.
        If _Value = True Then
            ' Example: with only _Sal = A and _Olad = B set, this appends "Col629,Col671 ) Values
            ' ( @Col629,@Col671)" to "Insert Into Tb59 ( ". The lists then hold @Col629 and
            ' @Col671, with the values A and B.
            _DataBase._StrSql &= _StrFild & " ) Values ( " & _StrPsrm & ")"
        End If
        ' _InsertData gets the same three trailing arguments as every other ClsDataBase call in
        ' this class. The statement and its parameters are already set on _DataBase.
        Return _DataBase._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Writes every listed column of the row whose Col658 equals _ID_TbHokmAll. Unlike _Insert, no
    ''' field is skipped when empty, so the caller must pass the complete record. Fields left empty
    ''' or unset are written as they are and replace the stored values.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbHokmAllData.InfoTable) As Boolean
        Dim _DataBase As New ClsDataBase
        ' No flag is needed here. The first assignment is written without a comma and every later
        ' one with one, so the SET text is the same on every call.
        _DataBase._StrSql = "Update Tb59 Set "

        With _info

            ' SET items are written back to back with a comma before each one after the first.
            ' Adding a column means adding the comma, the assignment and the matching name and
            ' value together.
            _DataBase._StrSql &= "Col632=@Col632"
            ' The SET list holds every column that _Insert can write. Col658 is not among them, so
            ' this method never changes the key of the row it selects.
            _DataBase._lstParameterName.Add("@Col632") : _DataBase._lstParameterValue.Add(._DtShoro)
            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col629=@Col629"
            _DataBase._lstParameterName.Add("@Col629") : _DataBase._lstParameterValue.Add(._Sal)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col659=@Col659"
            ' Written without a Nothing check, so an unset ID is written as its default value, not
            ' left unchanged.
            _DataBase._lstParameterName.Add("@Col659") : _DataBase._lstParameterValue.Add(._ID_TbPrs)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col628=@Col628"
            _DataBase._lstParameterName.Add("@Col628") : _DataBase._lstParameterValue.Add(._Post)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col631=@Col631"
            _DataBase._lstParameterName.Add("@Col631") : _DataBase._lstParameterValue.Add(._Roz)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col633=@Col633"
            _DataBase._lstParameterName.Add("@Col633") : _DataBase._lstParameterValue.Add(._Tabaghe)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col634=@Col634"
            _DataBase._lstParameterName.Add("@Col634") : _DataBase._lstParameterValue.Add(._Goroh)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col635=@Col635"
            _DataBase._lstParameterName.Add("@Col635") : _DataBase._lstParameterValue.Add(._Paye)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col636=@Col636"
            _DataBase._lstParameterName.Add("@Col636") : _DataBase._lstParameterValue.Add(._Madrak)
            ' Col637 follows Col636 here, as in _Search. Only the Where clause at the end depends
            ' on _ID_TbHokmAll.
            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col637=@Col637"
            _DataBase._lstParameterName.Add("@Col637") : _DataBase._lstParameterValue.Add(._Reshte_Madrak)


            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col638=@Col638"
            _DataBase._lstParameterName.Add("@Col638") : _DataBase._lstParameterValue.Add(._Ostan_Sodor)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col639=@Col639"
            _DataBase._lstParameterName.Add("@Col639") : _DataBase._lstParameterValue.Add(._Shahrestan_Sodor)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col640=@Col640"
            _DataBase._lstParameterName.Add("@Col640") : _DataBase._lstParameterValue.Add(._Bakhsh_Sodor)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col641=@Col641"
            _DataBase._lstParameterName.Add("@Col641") : _DataBase._lstParameterValue.Add(._Dehestan_Sodor)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col642=@Col642"
            _DataBase._lstParameterName.Add("@Col642") : _DataBase._lstParameterValue.Add(._Ostan_Khedmat)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col643=@Col643"
            _DataBase._lstParameterName.Add("@Col643") : _DataBase._lstParameterValue.Add(._Shahrestan_Khedmat)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col644=@Col644"
            _DataBase._lstParameterName.Add("@Col644") : _DataBase._lstParameterValue.Add(._Bakhsh_Khedmat)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col645=@Col645"
            _DataBase._lstParameterName.Add("@Col645") : _DataBase._lstParameterValue.Add(._Dehestan_Khedmat)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col646=@Col646"
            _DataBase._lstParameterName.Add("@Col646") : _DataBase._lstParameterValue.Add(._VahedSazmani)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col647=@Col647"
            _DataBase._lstParameterName.Add("@Col647") : _DataBase._lstParameterValue.Add(._RadifEstekdam)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col648=@Col648"
            _DataBase._lstParameterName.Add("@Col648") : _DataBase._lstParameterValue.Add(._DtEjra)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col649=@Col649"
            _DataBase._lstParameterName.Add("@Col649") : _DataBase._lstParameterValue.Add(._DtSodor)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col650=@Col650"
            _DataBase._lstParameterName.Add("@Col650") : _DataBase._lstParameterValue.Add(._Sn)

            ' Col651 to Col655 are written in numeric order. Each one takes its value from _info
            ' even when that value is empty.
            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col651=@Col651"
            _DataBase._lstParameterName.Add("@Col651") : _DataBase._lstParameterValue.Add(._DtGozinesh)


            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col652=@Col652"
            _DataBase._lstParameterName.Add("@Col652") : _DataBase._lstParameterValue.Add(._SnGozinesh)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col653=@Col653"
            _DataBase._lstParameterName.Add("@Col653") : _DataBase._lstParameterValue.Add(._NameMasol)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col654=@Col654"
            _DataBase._lstParameterName.Add("@Col654") : _DataBase._lstParameterValue.Add(._FamilyMasol)


            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col655=@Col655"
            _DataBase._lstParameterName.Add("@Col655") : _DataBase._lstParameterValue.Add(._PostMasol)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col667=@Col667"
            _DataBase._lstParameterName.Add("@Col667") : _DataBase._lstParameterValue.Add(._TypeHokm)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col666=@Col666"
            _DataBase._lstParameterName.Add("@Col666") : _DataBase._lstParameterValue.Add(._Sharh)

            ' Col656 comes before Col657 here, the reverse of _Insert. Each assignment names its
            ' own parameter, so the order has no effect.
            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col656=@Col656"
            _DataBase._lstParameterName.Add("@Col656") : _DataBase._lstParameterValue.Add(._ReshtehShoghli)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col657=@Col657"
            _DataBase._lstParameterName.Add("@Col657") : _DataBase._lstParameterValue.Add(._Rasteh)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col669=@Col669"
            _DataBase._lstParameterName.Add("@Col669") : _DataBase._lstParameterValue.Add(._TypeGhanon)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col670=@Col670"
            _DataBase._lstParameterName.Add("@Col670") : _DataBase._lstParameterValue.Add(._Taahol)

            _DataBase._StrSql &= ","
            _DataBase._StrSql &= "Col671=@Col671"
            _DataBase._lstParameterName.Add("@Col671") : _DataBase._lstParameterValue.Add(._Olad)

            ' The WHERE parameter is added last, after all the SET parameters. This keeps its name
            ' and value at the same index in both lists.
            _DataBase._StrSql &= " Where "
            ' Example: for a record with _ID_TbHokmAll = 7, the statement ends "...,Col671=@Col671
            ' Where Col658=@Col658". @Col658 with the value 7 is then the last pair in the lists.
            _DataBase._StrSql &= "Col658=@Col658"
            ' Only the row with this Col658 value is changed. If no row has it, nothing is
            ' updated.
            _DataBase._lstParameterName.Add("@Col658") : _DataBase._lstParameterValue.Add(._ID_TbHokmAll)

        End With

        ' _ExecuteData runs the statement built above with the same trailing arguments as the
        ' other calls, and its Boolean is returned unchanged.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Removes the Tb59 row whose Col658 equals Nserial. The key is passed as a string and bound as
    ''' a parameter, so it is never spliced into the SQL text.
    ''' </summary>
    Public Function _Delete(ByVal Nserial As String) As Boolean
        ' The delete, like every other method here, builds its statement on its own ClsDataBase.
        Dim _DataBase As New ClsDataBase

        ' Only Tb59 is touched by this statement. Tb60 rows that point to this decree through
        ' Col664 are not deleted here.
        _DataBase._StrSql &= " Delete From Tb59"

        ' Example: _Delete("12") runs " Delete From Tb59 Where Col658=@Col658" with @Col658 bound
        ' to the string 12. An empty Nserial is still bound and matched; it is not treated as "no
        ' filter" the way an empty field is in the searches.
        _DataBase._StrSql &= " Where Col658=@Col658"
        _DataBase._lstParameterName.Add("@Col658") : _DataBase._lstParameterValue.Add(Nserial)

        ' The Boolean is whatever _ExecuteData reports for this single statement.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
End Class
