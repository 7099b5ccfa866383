''' <summary>
''' Reads and writes the service-history records stored in Tb64. Every method picks between two SQL
''' forms. On Network or Local_SqlExperss databases, values pass through the pass-phrase encrypt and
''' decrypt helpers. Elsewhere, columns are compared and written directly. Only placeholders go into
''' the SQL text; values are passed in _lstParameterValue.
''' </summary>
Public Class ClsTbSavabegh502Access
	''' <summary>
	''' Returns the Tb64 rows that match every set field of _info, with the conditions joined by
	''' "and". _StrPath is handed to _ReadData unchanged.
	''' </summary>
	Public Function _Search(ByVal _info As ClsTbSavabegh502Data.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbSavabegh502Data
        ' Each call builds its own ClsDataBase, which receives the SQL text and the two parameter
        ' lists. _Where collects the conditions without the word Where. _Work starts False and
        ' turns True with the first condition, so it controls both the " and " separators and
        ' whether a Where clause is added at all.
        Dim _Db As New ClsDataBase, _Where As String = String.Empty, _Work As Boolean = False
        ' Every test below reads a field of _info through the With block. The same field order is
        ' used in both branches and in _SearchView, so a given set of filled fields always gives
        ' the same parameter sequence.
        With _info
            ' Encrypted SQL is used only when the caller passed no database type and the current
            ' database is Network or Local_SqlExperss. Any explicit _Var_TypeDataBase, even one
            ' naming Network, falls to the plain branch below.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The select list comes from ClsTbSavabegh502Data._GetSqlCommand with the
                ' _Select_Source_By_DecryptByPassPhrase option. The plain branch asks the same
                ' method for _Select_Source_By_Caption instead. Both forms read from Tb64, and
                ' only the conditions added afterwards differ between them.
                _Db._StrSql = " Select " & ClsTbSavabegh502Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb64"
                ' Throughout this class an empty string or a zero number means "no filter". This
                ' method therefore cannot search for a record whose field really is empty or zero.
                If ._DtEnd <> String.Empty Then
                    ' _Work records whether _Where already holds a condition, so " and " only goes
                    ' between conditions, never before the first. With DtEnd and Code set in the
                    ' plain branch, _Where becomes "Col716=@DtEnd and Col720=@Code".
                    _Work = True
                    ' The helper builds the condition for column Col716 against @DtEnd in its
                    ' decrypting form, so it matches stored values written by the encrypting
                    ' insert.
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col716", "DtEnd", ClsGlobal._TypeItem._Select_Condition)
                    ' Each condition adds its parameter name and value together. The two lists are
                    ' parallel and must keep the same length and order.
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                ' From here on, every block first checks _Work before adding its condition.
                ' Example: with DtEnd empty and DtStart set, no separator is written and _Where
                ' holds only the Col712 condition. The @DtStart parameter is then the first entry
                ' in both lists.
                If ._DtStart <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col712", "DtStart", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                ' Numeric filters treat 0 as unset. A non-zero _ID_Mantaghe adds the Col719
                ' condition, and its number goes through _FixFarsi before binding, as the string
                ' fields do. A negative value still counts as set, because only zero is excluded.
                If ._ID_Mantaghe <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col719", "ID_Mantaghe", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                ' _Code_Status maps to Col721 and, like the other numeric fields, is skipped when
                ' zero. If a status of zero is meaningful in the data, it cannot be filtered on
                ' here.
                If ._Code_Status <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col721", "Code_Status", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                ' _EmployeeType maps to Col1079. Its column number lies outside the Col711 to
                ' Col721 range used by the other fields, but it is handled the same way and sits
                ' at this fixed point in the order.
                If ._EmployeeType <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col1079", "EmployeeType", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                ' _Code maps to Col720. _Delete_All also matches on this column, so a search
                ' filtered on Code alone picks out the same rows that _Delete_All with the same
                ' value would remove.
                If ._Code <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col720", "Code", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                ' Example in the plain form: with Mah 3 and Sal 5 set and everything else unset,
                ' _Where becomes "Col717=@Mah and Col714=@Sal". The names list is then @Mah, @Sal,
                ' following block order rather than column number.
                If ._Mah <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col717", "Mah", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                ' _Roz maps to Col718 and is tested between Mah and Sal. Moving these blocks would
                ' reorder the parameter lists, but the name and value stay paired because each
                ' block adds both together.
                If ._Roz <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col718", "Roz", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                ' _Sal maps to Col714. Together with Mah and Roz it allows a search on any subset
                ' of the three parts. An unset part adds no condition, so it matches every value
                ' in that column.
                If ._Sal <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col714", "Sal", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                ' _ID_TbPrs maps to Col711, the same column _Delete_By_Prs deletes on. Filtering
                ' by this field alone returns the set of rows that method would remove for the
                ' same person.
                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col711", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                ' Sharh is compared for equality, not by partial match, so the search text must
                ' equal the stored value exactly. Whether that holds after _FixFarsi depends on
                ' that helper treating stored and searched text alike.
                If ._Sharh <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col713", "Sharh", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            Else
                ' Both branches test the same fields in the same order, so the parameter lists
                ' come out identical whichever SQL form is chosen.
                _Db._StrSql = " Select " & ClsTbSavabegh502Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb64"
                ' In the plain form each condition is a literal "column=@name" text. The first
                ' block can append without a separator because _Where is still empty when it runs.
                If ._DtEnd <> String.Empty Then
                    _Work = True
                    _Where &= "Col716=@DtEnd"
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                ' Plain-branch example: DtStart set and DtEnd empty gives _Where =
                ' "Col712=@DtStart", since _Work is still False here and no " and " is written.
                If ._DtStart <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col712=@DtStart"
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                If ._ID_Mantaghe <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col719=@ID_Mantaghe"
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                If ._Code_Status <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col721=@Code_Status"
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                If ._EmployeeType <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col1079=@EmployeeType"
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                ' With DtEnd and Code set, the blocks between them are skipped. _Where then ends
                ' as "Col716=@DtEnd and Col720=@Code", and the names list is @DtEnd, @Code.
                If ._Code <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col720=@Code"
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                If ._Mah <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col717=@Mah"
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                If ._Roz <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col718=@Roz"
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                If ._Sal <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col714=@Sal"
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col711=@ID_TbPrs"
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                ' Sharh is the last field inside the branch. Any conditions added after this point
                ' come from the key block below, which is shared by both forms.
                If ._Sharh <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col713=@Sharh"
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            End If

            ' The record-key filter sits outside both branches, so Col715 is always compared
            ' plainly as "Col715=@ID_TbSavabegh502", even when every other condition goes through
            ' decryption. A zero key adds no condition. It is appended after whatever other
            ' filters were chosen, so its parameter is always last in the lists.
            If ._ID_TbSavabegh502 <> 0 Then
                ' Because this block follows whichever branch ran, _Work may already be True from
                ' any earlier filter. With only the key set, _Where is just
                ' "Col715=@ID_TbSavabegh502" and the lists hold that one parameter.
                If _Work = True Then _Where &= " and "
                _Work = True
                _Where &= "Col715=@ID_TbSavabegh502"
                _Db._lstParameterName.Add("@ID_TbSavabegh502")
                _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbSavabegh502))
            End If
        End With
        ' With no filter set, no Where clause is added and every row of Tb64 is read.
        If _Work = True Then
            ' _StrSql ends in "From Tb64" with no trailing space, so the leading space here keeps
            ' the keyword apart. Example: " Select ... From Tb64 Where Col720=@Code".
            _Db._StrSql &= " Where " & _Where
        End If
        ' The read target follows three cases. With no override on a Network or Local_SqlExperss
        ' database it is None. With no override on any other database it is FromTemp. With an
        ' override the caller's value is passed through unchanged. This mirrors the branch test
        ' above, which picks encrypted or plain SQL from the same inputs.
        Return _Db._ReadData(New ClsTbSavabegh502Data, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath)
    End Function
    ''' <summary>
    ''' Applies the same filters as _Search, but selects the column list of ClsTbSavabegh502View and
    ''' fills ShortHistoryEmployeesData.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbSavabegh502Data.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ShortHistoryEmployeesData
        ' These filter blocks repeat those of _Search field for field. A filter changed in one
        ' method has to be changed in the other for both to select the same rows.
        Dim _Db As New ClsDataBase, _Where As String = String.Empty, _Work As Boolean = False
        With _info
            ' The branch test matches _Search. Example: an explicit Network override with a
            ' Network current database builds the plain form here, yet the read target below is
            ' still None, because it ignores the override.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The select list comes from ClsTbSavabegh502View rather than
                ' ClsTbSavabegh502Data, so the columns read fit ShortHistoryEmployeesData, the
                ' object handed to _ReadData.
                _Db._StrSql = " Select " & ClsTbSavabegh502View._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb64"
                ' The decrypting conditions and parameters below match _Search exactly. Only the
                ' select list and the result type differ between the two methods.
                If ._DtEnd <> String.Empty Then
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col716", "DtEnd", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                If ._DtStart <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col712", "DtStart", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                If ._ID_Mantaghe <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col719", "ID_Mantaghe", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                If ._Code_Status <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col721", "Code_Status", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                If ._EmployeeType <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col1079", "EmployeeType", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                If ._Code <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col720", "Code", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                If ._Mah <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col717", "Mah", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                If ._Roz <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col718", "Roz", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                If ._Sal <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col714", "Sal", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col711", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                If ._Sharh <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= ClsGlobal._GetString_DecryptByPassPhrase("Col713", "Sharh", ClsGlobal._TypeItem._Select_Condition)
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            Else
                ' In the plain form the view's select list is asked for with
                ' _Select_Source_By_Caption, as in _Search.
                _Db._StrSql = " Select " & ClsTbSavabegh502View._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb64"
                If ._DtEnd <> String.Empty Then
                    _Work = True
                    _Where &= "Col716=@DtEnd"
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                If ._DtStart <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col712=@DtStart"
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                If ._ID_Mantaghe <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col719=@ID_Mantaghe"
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                If ._Code_Status <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col721=@Code_Status"
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                If ._EmployeeType <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col1079=@EmployeeType"
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                If ._Code <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col720=@Code"
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                If ._Mah <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col717=@Mah"
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                If ._Roz <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col718=@Roz"
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                If ._Sal <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col714=@Sal"
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col711=@ID_TbPrs"
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                If ._Sharh <> String.Empty Then
                    If _Work = True Then _Where &= " and "
                    _Work = True
                    _Where &= "Col713=@Sharh"
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            End If

            ' As in _Search, the key condition comes last and in plain form whichever branch ran.
            ' A zero key adds nothing.
            If ._ID_TbSavabegh502 <> 0 Then
                If _Work = True Then _Where &= " and "
                _Work = True
                _Where &= "Col715=@ID_TbSavabegh502"
                _Db._lstParameterName.Add("@ID_TbSavabegh502")
                _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbSavabegh502))
            End If
        End With
        ' With no field set, the statement reads every row of Tb64 into the view result.
        If _Work = True Then
            _Db._StrSql &= " Where " & _Where
        End If
        ' The target here depends only on the current database: None for Network or
        ' Local_SqlExperss, FromTemp otherwise. _Var_TypeDataBase only decides which SQL form is
        ' built above.
        Return _Db._ReadData(New ShortHistoryEmployeesData, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath)
    End Function
    ''' <summary>
    ''' Builds an Insert into Tb64 that names only the fields holding a value. Empty strings and
    ''' zeros are left out of the column list, so those columns get the table's own value. Col715 is
    ''' never written here.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbSavabegh502Data.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Int64
        ' _Insert returns the Int64 that _InsertData gives back. What that number holds depends on
        ' _InsertData.
        Dim _Db As New ClsDataBase
        ' The opening parenthesis is already written here. The column and value texts are joined
        ' onto it only when at least one field qualifies.
        _Db._StrSql = "Insert Into Tb64 ( "
        ' _Col and _Val grow in step: the n-th name in _Col pairs with the n-th placeholder in
        ' _Val, and the parameter lists follow the same order. With DtStart and Sal set in the
        ' plain branch, the statement becomes "Insert Into Tb64 ( Col712,Col714 ) Values (
        ' @DtStart,@Sal)".
        Dim _Col As String = String.Empty, _Val As String = String.Empty, _Work As Boolean = False
        ' Zero and empty values are left out of the insert, just as they are treated as unset in
        ' the searches. A field can only be stored as zero or empty by leaving it to the table's
        ' own value.
        With _info
            ' The override rule matches _Search. Any explicit _Var_TypeDataBase builds the plain
            ' column and placeholder lists, and that same value is then passed to _InsertData
            ' unchanged.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._DtEnd <> String.Empty Then
                    _Work = True
                    _Col &= "Col716"
                    ' The column name goes into _Col plainly, while the value text comes from
                    ' _GetString_EncryptByPassPhrase built around the parameter name.
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("DtEnd", "DtEnd", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                ' Both lists get their comma together before the next entry. This keeps the count
                ' of names in _Col equal to the count of values in _Val, which an Insert needs.
                If ._DtStart <> String.Empty Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col712"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("DtStart", "DtStart", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                ' Example in the encrypted form: with only ID_Mantaghe and Sal set, _Col becomes
                ' "Col719,Col714". _Val becomes the two helper texts joined by a comma.
                If ._ID_Mantaghe <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col719"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("ID_Mantaghe", "ID_Mantaghe", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                If ._Code_Status <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col721"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("Code_Status", "Code_Status", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                If ._EmployeeType <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col1079"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("EmployeeType", "EmployeeType", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                ' Code is written to Col720 through the encrypt helper here. _Delete_All later
                ' matches Col720 through the decrypt helper on the same kinds of database.
                If ._Code <> String.Empty Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col720"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("Code", "Code", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                If ._Mah <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col717"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("Mah", "Mah", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                If ._Roz <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col718"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("Roz", "Roz", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                If ._Sal <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col714"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("Sal", "Sal", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                ' ID_TbPrs is written to Col711 encrypted on these databases. This is why
                ' _Delete_By_Prs uses the decrypting condition there.
                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col711"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                ' Sharh is the last column. After this block _Col and _Val are complete and are
                ' joined by the code after End With.
                If ._Sharh <> String.Empty Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col713"
                    _Val &= ClsGlobal._GetString_EncryptByPassPhrase("Sharh", "Sharh", ClsGlobal._TypeItem._Insert_Value)
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            Else
                ' The plain branch uses the same fields and order as the encrypted one. Only the
                ' value text changes, here a bare placeholder such as @DtEnd.
                If ._DtEnd <> String.Empty Then
                    _Work = True
                    ' This is the first possible field and both strings are still empty here, so
                    ' assigning is the same as appending.
                    _Col = "Col716"
                    _Val = "@DtEnd"
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                ' Plain example: with DtEnd and DtStart both set, _Col goes from "Col716" to
                ' "Col716,Col712". _Val goes from "@DtEnd" to "@DtEnd,@DtStart".
                If ._DtStart <> String.Empty Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col712"
                    _Val &= "@DtStart"
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                If ._ID_Mantaghe <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col719"
                    _Val &= "@ID_Mantaghe"
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                If ._Code_Status <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col721"
                    _Val &= "@Code_Status"
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                If ._EmployeeType <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col1079"
                    _Val &= "@EmployeeType"
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                If ._Code <> String.Empty Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col720"
                    _Val &= "@Code"
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                If ._Mah <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col717"
                    _Val &= "@Mah"
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                If ._Roz <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col718"
                    _Val &= "@Roz"
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                If ._Sal <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col714"
                    _Val &= "@Sal"
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                ' Col711 gets the bare @ID_TbPrs placeholder. The parameter name matches the one
                ' used in the search and delete conditions.
                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col711"
                    _Val &= "@ID_TbPrs"
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                If ._Sharh <> String.Empty Then
                    If _Work = True Then
                        _Col &= ","
                        _Val &= ","
                    End If
                    _Work = True
                    _Col &= "Col713"
                    _Val &= "@Sharh"
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            End If
        End With
        ' _Col and _Val are wrapped so that the result reads "( cols ) Values ( vals)". Example:
        ' "Insert Into Tb64 ( Col720 ) Values ( @Code)".
        If _Work = True Then
            _Db._StrSql &= _Col & " ) Values ( " & _Val & ")"
        End If
        ' With no override the insert goes where _Search reads: the current database on Network or
        ' Local_SqlExperss, FromTemp otherwise. An override is passed unchanged.
        Return _Db._InsertData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath)
    End Function
    ''' <summary>
    ''' Updates the rows whose Col715 equals _ID_TbSavabegh502. A column is written when its value
    ''' is non-empty or non-zero, or when its _Update_ flag is anything but _No. The flag is how a
    ''' caller sets a field to empty or zero, since those values alone are skipped.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbSavabegh502Data.infoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' _Update builds "Update Tb64 Set " followed by comma-separated assignments. The Where
        ' clause is added only once at least one assignment exists.
        Dim _Db As New ClsDataBase
        _Db._StrSql = "Update Tb64 Set "
        ' _Work marks whether an assignment has been written yet. It governs the commas and
        ' whether the statement runs at all.
        Dim _Work As Boolean = False
        With _info
            ' The branch test matches the other methods. The execute target below ignores
            ' _Var_TypeDataBase, so an override only switches the SQL form to plain.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' With the flag set and DtEnd empty, the empty string is written to Col716 through
                ' the encrypt helper.
                If ._DtEnd <> String.Empty Or ._Update_DtEnd <> ClsGlobal._Updated._No Then
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col716", "DtEnd", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                ' Example: with DtStart empty and _Update_DtStart anything other than _No, the
                ' assignment is still written and @DtStart is bound to the empty string. With the
                ' flag at _No, the column is left unchanged.
                If ._DtStart <> String.Empty Or ._Update_DtStart <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col712", "DtStart", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                ' With ID_Mantaghe 0 and _Update_ID_Mantaghe at _No, Col719 is left out. With the
                ' flag set, Col719 receives 0 through the encrypt helper.
                If ._ID_Mantaghe <> 0 Or ._Update_ID_Mantaghe <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col719", "ID_Mantaghe", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                If ._Code_Status <> 0 Or ._Update_Code_Status <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col721", "Code_Status", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                If ._EmployeeType <> 0 Or ._Update_EmployeeType <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1079", "EmployeeType", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                If ._Code <> String.Empty Or ._Update_Code <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col720", "Code", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                If ._Mah <> 0 Or ._Update_Mah <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col717", "Mah", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                If ._Roz <> 0 Or ._Update_Roz <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col718", "Roz", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                If ._Sal <> 0 Or ._Update_Sal <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col714", "Sal", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                ' Col711 has no _Update_ flag. It is written only for a non-zero _ID_TbPrs and
                ' cannot be set to zero through this method.
                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col711", "ID_TbPrs", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                If ._Sharh <> String.Empty Or ._Update_Sharh <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col713", "Sharh", ClsGlobal._TypeItem._Update_Value)
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            Else
                ' The plain branch keeps the same value-or-flag test per field and writes
                ' "column=@name" assignments. Only the first one lacks a leading comma.
                If ._DtEnd <> String.Empty Or ._Update_DtEnd <> ClsGlobal._Updated._No Then
                    _Work = True
                    _Db._StrSql &= "Col716=@DtEnd"
                    _Db._lstParameterName.Add("@DtEnd")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtEnd))
                End If
                ' Plain example: with DtEnd and DtStart both set, the Set part becomes
                ' "Col716=@DtEnd,Col712=@DtStart".
                If ._DtStart <> String.Empty Or ._Update_DtStart <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col712=@DtStart"
                    _Db._lstParameterName.Add("@DtStart")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._DtStart))
                End If

                If ._ID_Mantaghe <> 0 Or ._Update_ID_Mantaghe <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col719=@ID_Mantaghe"
                    _Db._lstParameterName.Add("@ID_Mantaghe")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_Mantaghe))
                End If

                If ._Code_Status <> 0 Or ._Update_Code_Status <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col721=@Code_Status"
                    _Db._lstParameterName.Add("@Code_Status")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code_Status))
                End If
                If ._EmployeeType <> 0 Or ._Update_EmployeeType <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col1079=@EmployeeType"
                    _Db._lstParameterName.Add("@EmployeeType")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._EmployeeType))
                End If
                If ._Code <> String.Empty Or ._Update_Code <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col720=@Code"
                    _Db._lstParameterName.Add("@Code")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Code))
                End If

                If ._Mah <> 0 Or ._Update_Mah <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col717=@Mah"
                    _Db._lstParameterName.Add("@Mah")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Mah))
                End If

                If ._Roz <> 0 Or ._Update_Roz <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col718=@Roz"
                    _Db._lstParameterName.Add("@Roz")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Roz))
                End If

                If ._Sal <> 0 Or ._Update_Sal <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col714=@Sal"
                    _Db._lstParameterName.Add("@Sal")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sal))
                End If

                ' As in the encrypted branch, Col711 has no flag here either, so a zero _ID_TbPrs
                ' always leaves the stored person reference as it is.
                If ._ID_TbPrs <> 0 Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col711=@ID_TbPrs"
                    _Db._lstParameterName.Add("@ID_TbPrs")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._ID_TbPrs))
                End If

                ' Sharh is the last assignment. The Where clause is appended directly after it,
                ' with no comma.
                If ._Sharh <> String.Empty Or ._Update_Sharh <> ClsGlobal._Updated._No Then
                    If _Work = True Then _Db._StrSql &= ","
                    _Work = True
                    _Db._StrSql &= "Col713=@Sharh"
                    _Db._lstParameterName.Add("@Sharh")
                    _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh))
                End If
            End If
        End With
        ' The key condition and its parameter are added after all Set parameters, keeping the
        ' parameter lists in the same order as the placeholders. When no column qualifies, no
        ' statement runs and the Boolean result is False.
        If _Work = True Then
            ' The key is compared plainly in both branches, as in the searches.
            _Db._StrSql &= " Where Col715=@ID_TbSavabegh502"
            ' The key parameter is added after every Set parameter, so its position in the lists
            ' matches the last placeholder in the statement.
            _Db._lstParameterName.Add("@ID_TbSavabegh502")
            ' This line sits after End With, so _info is named directly. A zero key is not skipped
            ' here, unlike in the searches. The statement still runs with Col715 compared to 0.
            _Db._lstParameterValue.Add(ClsGlobal._FixFarsi(_info._ID_TbSavabegh502))
            ' The target comes from the current database alone: None for Network or
            ' Local_SqlExperss, FromTemp otherwise.
            Return _Db._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath)
        End If
    End Function
    ''' <summary>
    ''' Deletes the rows whose Col715 equals nserial. The key is compared plainly on every database
    ''' kind, and nserial is bound as is rather than through _FixFarsi. The target depends only on
    ''' the current database.
    ''' </summary>
    Public Function _Delete(nserial As Int64, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' A fresh ClsDataBase keeps this delete's parameter list separate from any other statement
        ' built in this class.
        Dim _Db As New ClsDataBase
        _Db._StrSql &= " Delete From Tb64"
        _Db._StrSql &= " Where Col715=@ID_TbSavabegh502"
        _Db._lstParameterName.Add("@ID_TbSavabegh502")
        ' nserial is added as an Int64 without _FixFarsi, unlike the values bound by _Search and
        ' _Update.
        _Db._lstParameterValue.Add(nserial)
        ' Every delete method picks its target from the current database only: None for Network or
        ' Local_SqlExperss, FromTemp otherwise.
        Return _Db._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath)
    End Function
    ''' <summary>
    ''' Deletes every history row of one person, matched on Col711. On Network or Local_SqlExperss
    ''' the condition uses the decrypting form, in line with how _Insert writes Col711 there.
    ''' </summary>
    Public Function _Delete_By_Prs(nserial As Int64, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Db As New ClsDataBase
        _Db._StrSql &= " Delete From Tb64"
        ' This test uses the current database alone. An explicit _Var_TypeDataBase does not switch
        ' this method to the plain form, unlike in _Search, _Insert and _Update.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _Db._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col711", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition)
        Else
            ' On other databases Col711 is written plainly by _Insert, so a direct comparison with
            ' @ID_TbPrs finds the stored rows.
            _Db._StrSql &= " Where Col711=@ID_TbPrs"
        End If
        _Db._lstParameterName.Add("@ID_TbPrs")
        ' The person key is bound as is. A single call removes every Tb64 row for that person, not
        ' just one record.
        _Db._lstParameterValue.Add(nserial)
        Return _Db._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath)
    End Function
    ''' <summary>
    ''' Deletes every row whose Col720 equals nserial. On Network or Local_SqlExperss the comparison
    ''' uses the decrypting form of the condition.
    ''' </summary>
    Public Function _Delete_All(nserial As Int64, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Db As New ClsDataBase
        _Db._StrSql &= " Delete From Tb64"
        ' As in _Delete_By_Prs, the form of the condition follows the current database only,
        ' whatever _Var_TypeDataBase holds.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _Db._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col720", "Code", ClsGlobal._TypeItem._Select_Condition)
        Else
            ' Other databases store Col720 plainly, so a direct comparison is used.
            _Db._StrSql &= " Where Col720=@Code"
        End If
        ' The parameter is named @Code so that it matches the placeholder produced in both forms
        ' of the condition.
        _Db._lstParameterName.Add("@Code")
        ' The Int64 nserial is bound as it stands against Col720.
        _Db._lstParameterValue.Add(nserial)
        ' The result is whatever _ExecuteData returns for the target chosen from the current
        ' database.
        Return _Db._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _StrPath)
    End Function
End Class
