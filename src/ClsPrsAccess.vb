' Turns a filled ClsPrs.InfoTable into one parameterised Select over Tb22 and reads the matching
' rows into a new ClsPrs. _Search picks one of two builders. When no database type is passed and
' the current database is Network or Local_SqlExperss, columns are compared through
' DecryptByPassPhrase; otherwise they are compared as stored. Both builders walk the fields in a
' fixed order, appending condition text to _Strcondition and names and values to the lists of one
' ClsDataBase, then add at most one _selectedType condition and at most one _selection block. The
' Where keyword is attached only after every append, and _ReadData runs last on that same
' ClsDataBase, so the SQL text and the lists must be complete before it is called.
Partial Public Class ClsPrsAccess

#Region "Search Between Multi Tables"
    ''' <summary>
    ''' Builds one Select on Tb22 whose Where clause joins with and a condition for every field of
    ''' _info that is not empty (strings) or not zero (numbers). It can then add one record-state
    ''' subquery from _selectedType and one from _selection. Empty and zero always mean the field is
    ''' not filtered, so this method cannot search for an empty value or for zero. Matching rows are
    ''' read back into a new ClsPrs.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsPrs.InfoTable, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsPrs
        ' _db is the one object that carries the query from building to reading. Its _StrSql
        ' receives the Select text and, at the end, the Where clause. Its parameter lists receive
        ' one entry per condition. The closing _ReadData call reads all of them from this same
        ' instance. Nothing else in the method holds query state, so a new condition has to be
        ' written into this object before _ReadData is called.
        Dim _db As ClsDataBase
        ' This flag becomes True once the first condition is written. Each later condition uses it
        ' to decide whether it needs a leading " and ", and the end of the method uses it to
        ' decide whether " Where " is added at all.
        Dim _Is_Firt_Time As Boolean
        ' _Strcondition collects only the body of the Where clause, without the Where keyword.
        ' Blocks append in the fixed order they appear below, so the SQL text lists conditions in
        ' that order no matter which fields are filled. For example, filling _Code and _Rank gives
        ' the Rank condition first and the Code condition second, because the Rank block comes
        ' earlier.
        Dim _Strcondition As String
        ' A new ClsDataBase is created on every call. The SQL text and parameter lists built here
        ' belong to this one search.
        _db = New ClsDataBase
        ' Starting from String.Empty means the first condition appended becomes the very start of
        ' the clause. The variable is local, so nothing from an earlier search can carry over into
        ' this one.
        _Strcondition = String.Empty
        ' False means no condition has been written yet. It stays False only when every field is
        ' empty or zero, _selectedType matches none of the listed cases and _selection is not
        ' _Version. That is the one path that leaves the query without a Where clause.
        _Is_Firt_Time = False
        ' Every field read below comes from _info. None of them are changed here; they are only
        ' tested and bound.
        With _info
            'Search On Network Database and Local_SqlExpress DataBase
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                ' This branch runs only when the caller passes no database type and the current
                ' database is Network or Local_SqlExperss. Every other case, including any
                ' explicit _Var_TypeDataBase, goes to the Else branch. The column list comes from
                ' ClsPrs._GetSqlCommand in its decrypting mode, so selected columns are returned
                ' decrypted.
                _db._StrSql = " Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " From Tb22"
                ' Address is checked first, so it never needs the " and " prefix. If another check
                ' is moved above it, this block needs the same prefix guard as the others.
                If ._Adress <> String.Empty Then
                    ' Address is the first block in this branch, so no earlier condition can exist
                    ' and the flag is set without being read. Every later block reads the flag
                    ' before it appends, which is how those blocks know whether any earlier field
                    ' already opened the clause.
                    _Is_Firt_Time = True
                    ' The second argument is the parameter name without the leading @, and it must
                    ' match the name added to _lstParameterName just below. For example, "Address"
                    ' pairs with "@Address". If the two disagree, the condition names a parameter
                    ' that is never supplied.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col164", "Address", _TypeItem._Select_Condition, False, "", False)
                    ' In this branch every condition adds exactly one entry to each of
                    ' _lstParameterName, _lstParameterValue and _lstParameterValueType. The three
                    ' lists are read side by side, so they must stay the same length and in the
                    ' same order.
                    _db._lstParameterName.Add("@Address")
                    ' ._Adress is bound as supplied. A value made only of spaces is not
                    ' String.Empty, so it still passes the test above and adds a filter on Col164
                    ' rather than being skipped.
                    _db._lstParameterValue.Add(._Adress)
                    ' When Address is filled it is the first parameter, so its name, its value and
                    ' this tag all sit at index 0 of their lists. Each later condition adds its
                    ' three entries at the next shared index.
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' Numeric fields are filtered only when non-zero, so a search for zero is not
                ' possible through this field.
                If ._Rank <> 0 Then
                    ' Worked example: with _Adress empty and _Rank 3, the flag is still False
                    ' here, so no " and " is written and the Rank condition opens the clause. With
                    ' _Adress filled too, the flag is True, and the clause becomes the Address
                    ' condition, then " and ", then the Rank condition.
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    ' The flag is set after the prefix test, not before it. Swapping the two lines
                    ' would make even the first written condition start with " and ", because the
                    ' test would then always see True.
                    _Is_Firt_Time = True
                    ' The condition names Col1046 and refers to its parameter by the bare name
                    ' Rank; the next line adds that name with the @ prefix. The last four
                    ' arguments are the same fixed set used by every field condition in this
                    ' branch, so only the column and the name change from block to block.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col1046", "Rank", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Rank")
                    ' Numeric fields such as _Rank get the same "varbinery" type tag as the text
                    ' fields. Only @ID_TbPrs uses a different tag.
                    _db._lstParameterValue.Add(._Rank)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _FlgCheck_Id_Mantaghe_TbPrs is a string, so it is filtered when it is not empty
                ' rather than when it is not zero.
                If ._FlgCheck_Id_Mantaghe_TbPrs <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Col2292 goes through the same helper with the same fixed trailing arguments
                    ' as the low-numbered columns. The column number alone decides which stored
                    ' value is tested, and the name FlgCheck_Id_Mantaghe_TbPrs links the condition
                    ' to its parameter.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col2292", "FlgCheck_Id_Mantaghe_TbPrs", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbPrs")
                    _db._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbPrs)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _GradeRotbe and _Rank are separate filters on Col1047 and Col1046. Filling both
                ' writes two conditions joined with and, so a row must meet both to be returned.
                ' Filling only one leaves the other column unrestricted.
                If ._GradeRotbe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col1047", "GradeRotbe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@GradeRotbe")
                    _db._lstParameterValue.Add(._GradeRotbe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _DtMoafiatKosor is one text value passed to one condition. There is no start and
                ' end pair here, so this block expresses a single-value test on Col2147, not a
                ' range.
                If ._DtMoafiatKosor <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col2147", "DtMoafiatKosor", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@DtMoafiatKosor")
                    _db._lstParameterValue.Add(._DtMoafiatKosor)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Bimeh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col154", "Bimeh", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Bimeh")
                    _db._lstParameterValue.Add(._Bimeh)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _ID_Mantaghe is added to the value list as a number, not converted to text; only
                ' its type tag is text. The value list therefore holds numbers and strings mixed
                ' together, in condition order.
                If ._ID_Mantaghe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col722", "ID_Mantaghe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@ID_Mantaghe")
                    _db._lstParameterValue.Add(._ID_Mantaghe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' From here on every block repeats the same four steps: the prefix test, setting
                ' the flag, appending the condition and adding one entry to each of the three
                ' lists. A field added anywhere in this run has to follow all four steps, or the
                ' SQL text and the lists fall out of step with each other.
                If ._CMeli <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col139", "CMeli", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@CMeli")
                    _db._lstParameterValue.Add(._CMeli)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Code <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col135", "Code", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Code")
                    _db._lstParameterValue.Add(._Code)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Cshobe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col163", "Cshobe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Cshobe")
                    _db._lstParameterValue.Add(._Cshobe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._DtBargharari <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col158", "DtBargharari", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@DtBargharari")
                    _db._lstParameterValue.Add(._DtBargharari)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._dtBazneshastegi <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col156", "dtBazneshastegi", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@dtBazneshastegi")
                    _db._lstParameterValue.Add(._dtBazneshastegi)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._DtBorn <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col142", "DtBorn", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@DtBorn")
                    _db._lstParameterValue.Add(._DtBorn)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._dtEstekhdam <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col149", "dtEstekhdam", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@dtEstekhdam")
                    _db._lstParameterValue.Add(._dtEstekhdam)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._DtFot <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col157", "DtFot", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@DtFot")
                    _db._lstParameterValue.Add(._DtFot)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._DtMadrak <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col145", "DtMadrak", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@DtMadrak")
                    _db._lstParameterValue.Add(._DtMadrak)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col148", "TypeSandoughBazneshastegi", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _db._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Family <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col137", "Family", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Family")
                    ' In both branches, Family and Name are the only values passed through
                    ' _FixFarsi before binding. Every other text field is bound exactly as the
                    ' caller supplied it.
                    _db._lstParameterValue.Add(_FixFarsi(._Family))
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Isar <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col147", "Isar", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Isar")
                    _db._lstParameterValue.Add(._Isar)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Jensiat <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col144", "Jensiat", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Jensiat")
                    _db._lstParameterValue.Add(._Jensiat)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._kPosti <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col167", "kPosti", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@kPosti")
                    _db._lstParameterValue.Add(._kPosti)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _madrak is numeric and tested against zero, while _DtMadrak and _ReshteMadrak
                ' are strings tested against empty. The three fields map to three columns, Col210,
                ' Col145 and Col146, and each has its own block, so they filter independently of
                ' one another.
                If ._madrak <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col210", "madrak", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@madrak")
                    _db._lstParameterValue.Add(._madrak)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._mBargharariHoghogh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col159", "mBargharariHoghogh", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@mBargharariHoghogh")
                    _db._lstParameterValue.Add(._mBargharariHoghogh)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Mob <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col166", "Mob", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Mob")
                    _db._lstParameterValue.Add(._Mob)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._MsBargharari <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col155", "MsBargharari", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@MsBargharari")
                    _db._lstParameterValue.Add(._MsBargharari)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._MSodor <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col143", "MSodor", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@MSodor")
                    _db._lstParameterValue.Add(._MSodor)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Name <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col136", "Name", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Name")
                    _db._lstParameterValue.Add(_FixFarsi(._Name))
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Nbank <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col160", "Nbank", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Nbank")
                    _db._lstParameterValue.Add(._Nbank)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._NFather <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col138", "NFather", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@NFather")
                    _db._lstParameterValue.Add(._NFather)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Nshobe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col162", "Nshobe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Nshobe")
                    _db._lstParameterValue.Add(._Nshobe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Post <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col151", "Post", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Post")
                    _db._lstParameterValue.Add(._Post)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _ID_TbPost is tested against zero and _Post against empty. Both can be filled at
                ' once; then both the Col2128 and the Col151 conditions are written and joined
                ' with and.
                If ._ID_TbPost <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col2128", "ID_TbPost", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@ID_TbPost")
                    _db._lstParameterValue.Add(._ID_TbPost)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Raste <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col150", "Raste", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Raste")
                    _db._lstParameterValue.Add(._Raste)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._ReshteMadrak <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col146", "ReshteMadrak", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@ReshteMadrak")
                    _db._lstParameterValue.Add(._ReshteMadrak)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Rotbe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' The field is _Rotbe, but both the parameter and the condition use the name
                    ' RotbeShoghli. The column is Col152.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col152", "RotbeShoghli", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@RotbeShoghli")
                    _db._lstParameterValue.Add(._Rotbe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._PerfectTalent <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col2134", "PerfectTalent", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@PerfectTalent")
                    _db._lstParameterValue.Add(._PerfectTalent)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Sabghe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col169", "Sabghe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Sabghe")
                    _db._lstParameterValue.Add(._Sabghe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._SerialSh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Here the name is spelled serialSh, with a lower-case s, although the field
                    ' is _SerialSh. The parameter name follows this string, not the field's
                    ' spelling.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col141", "serialSh", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@serialSh")
                    _db._lstParameterValue.Add(._SerialSh)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._ShHesab <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col161", "ShHesab", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@ShHesab")
                    _db._lstParameterValue.Add(._ShHesab)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._ShMostakhdem <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col168", "ShMostakhdem", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@ShMostakhdem")
                    _db._lstParameterValue.Add(._ShMostakhdem)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._ShSh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col140", "ShSh", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@ShSh")
                    _db._lstParameterValue.Add(._ShSh)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Tabaghe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col153", "Tabaghe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Tabaghe")
                    _db._lstParameterValue.Add(._Tabaghe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Tel <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col165", "Tel", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Tel")
                    _db._lstParameterValue.Add(._Tel)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._tedad <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' The field is _tedad, but the parameter is spelled Tedad. Because the field
                    ' is a string tested for emptiness, a value such as "0" is not empty and still
                    ' adds a filter, unlike the numeric fields where 0 means no filter.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col171", "Tedad", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Tedad")
                    _db._lstParameterValue.Add(._tedad)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Month <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col172", "Month", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Month")
                    _db._lstParameterValue.Add(._Month)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._Day <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col173", "Day", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Day")
                    _db._lstParameterValue.Add(._Day)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._MBorn <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' _MBorn binds to the parameter spelled Mborn. As with serialSh and Tedad, the
                    ' spelling in this argument and in the name added below is what links the
                    ' condition to its value.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col177", "Mborn", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Mborn")
                    _db._lstParameterValue.Add(._MBorn)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' When _ID_TbPrs is non-zero, this narrows the result to at most the rows with
                ' that key, whatever else is filled.
                If ._ID_TbPrs <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Col170 is compared directly, without DecryptByPassPhrase. It is the person
                    ' key that every subquery below matches against with IN or not in.
                    _Strcondition += "Col170=@ID_TbPrs"
                    _db._lstParameterName.Add("@ID_TbPrs")
                    _db._lstParameterValue.Add(._ID_TbPrs)
                    ' This is the one parameter in the encrypted branch tagged "long" rather than
                    ' "varbinery", because Col170 is compared without decryption.
                    _db._lstParameterValueType.Add("long")
                End If
                ' TypeEstekhdam comes after the key test in block order. With _ID_TbPrs filled,
                ' its condition follows "Col170=@ID_TbPrs" after " and ". Since every field
                ' condition is and-joined, the position changes only the SQL text, not which rows
                ' match.
                If ._TypeEstekhdam <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col178", "TypeEstekhdam", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@TypeEstekhdam")
                    _db._lstParameterValue.Add(._TypeEstekhdam)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._SeriHarf <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col174", "SeriHarf", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@SeriHarf")
                    _db._lstParameterValue.Add(._SeriHarf)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._SeriNumber <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col175", "SeriNumber", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@SeriNumber")
                    _db._lstParameterValue.Add(._SeriNumber)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _SalTagrobe, _MahTagrobe and _RozTagrobe are three separate filters, not one
                ' combined amount. For example, _SalTagrobe 5 with the other two at 0 adds only
                ' the Col241 condition, so Col243 and Col244 are not restricted.
                If ._SalTagrobe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col241", "SalTagrobe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@SalTagrobe")
                    _db._lstParameterValue.Add(._SalTagrobe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._MahTagrobe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col243", "MahTagrobe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@MahTagrobe")
                    _db._lstParameterValue.Add(._MahTagrobe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._RozTagrobe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col244", "RozTagrobe", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@RozTagrobe")
                    _db._lstParameterValue.Add(._RozTagrobe)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._SnDaftarKol <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col454", "SnDaftarKol", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@SnDaftarKol")
                    _db._lstParameterValue.Add(._SnDaftarKol)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._SnForm <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' The parameter is Sn_Form, with an underscore that the field _SnForm does not
                    ' have. The block below uses Dt_Form for _DtForm in the same way. The
                    ' condition text and the list name both keep the underscore.
                    _Strcondition += _GetString_DecryptByPassPhrase("Col455", "Sn_Form", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Sn_Form")
                    _db._lstParameterValue.Add(._SnForm)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._DtForm <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col456", "Dt_Form", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@Dt_Form")
                    _db._lstParameterValue.Add(._DtForm)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' These last numeric blocks still run before either Select Case. In the finished
                ' clause, every field condition therefore comes before any record-state subquery.
                If ._ChildNo <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col966", "ChildNo", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@ChildNo")
                    _db._lstParameterValue.Add(._ChildNo)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._GorohTashvighi <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col593", "GorohTashvighi", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@GorohTashvighi")
                    _db._lstParameterValue.Add(._GorohTashvighi)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                If ._TabagheTashvighi <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += _GetString_DecryptByPassPhrase("Col828", "TabagheTashvighi", _TypeItem._Select_Condition, False, "", False)
                    _db._lstParameterName.Add("@TabagheTashvighi")
                    _db._lstParameterValue.Add(._TabagheTashvighi)
                    _db._lstParameterValueType.Add("varbinery")
                End If
                ' _selectedType adds at most one record-state subquery on top of the field
                ' filters. A value not listed here adds no condition. Each case prefixes " and "
                ' when earlier conditions exist and marks that a condition was written.
                Select Case ._selectedType

                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Janbazazan
                        ' Each case repeats the same prefix test and flag set as the field blocks.
                        ' A subquery case can therefore open the clause by itself: with no field
                        ' filled, the clause starts directly with the subquery text and has no
                        ' leading " and ".
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' The subquery decrypts Col305 to nvarchar(MAX) so that Col170 can be
                        ' tested against the list with IN.
                        _Strcondition += "Col170 IN ( Select "
                        ' Every subquery decrypts with the same passphrase from ClsDataBase._Keys.
                        ' Tb69, Tb32 and Tb21 must therefore be readable with the key used for
                        ' Tb22.
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) From "
                        ' The Tb32 subquery returns decrypted Col305 values, and the searched Tb22
                        ' row passes when its Col170 equals one of them. The Where that follows
                        ' belongs to the subquery, not to the outer Select.
                        _Strcondition += "Tb32 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)) = "
                        ' The & operator turns the integer into text, so this appends "7)" and the
                        ' clause ends "= 7)". The number is compared with the decrypted nvarchar
                        ' value.
                        _Strcondition += 7 & ")"

                    ' Worked example: with _Code filled and this selection, the clause is the Code
                    ' condition, " and ", the Col306 IS NULL test, " and ", then Col170 IN (...
                    ' Col316 = 1). A row must satisfy all three to be returned.
                    Case ClsPrs._SelectedType.FormBedehiKosor_GhirRasmi
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' The Col306 IS NULL test sits outside the subquery, so it applies to the
                        ' row being searched, not to Tb32 rows. The next clause is chained to it
                        ' with " and ".
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col306)) IS NULL  and "
                        ' The parenthesis opened after IN is closed by the ")" appended together
                        ' with the number 1 at the end of this case, so the case leaves its
                        ' parentheses balanced.
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)) = "
                        _Strcondition += 1 & ")"

                    ' The All case filters Tb32 on decrypted Col612 = 1 instead of Col316. It has
                    ' no Col306 IS NULL test, so it does not narrow the searched row by Col306.
                    Case ClsPrs._SelectedType.FormBedehiKosorAll
                        ' Like the other cases, this one sets the flag. A _Version block added
                        ' later by _selection is therefore joined to this subquery with " and ".
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col612)) = "
                        _Strcondition += 1 & ")"

                    ' Because the number is appended as text on the last line, this case differs
                    ' from GhirRasmi only in that final append. The Col306 IS NULL test and the
                    ' Tb32 subquery on decrypted Col316 are built the same way.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Hagh_Tadris
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col306)) IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)) = "
                        _Strcondition += 4 & ")"
                    ' The cases using Col316 differ only in the number compared: 1, 4, 5, 6, 10
                    ' and 7. The 7 case has no Col306 IS NULL test.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Estesnaii

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col306)) IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)) = "
                        _Strcondition += 5 & ")"

                    ' For Esarat the compared number is 10, appended as "10)". It has two digits
                    ' but is joined the same way, and the ")" after it still closes the IN list.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Esarat

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col306)) IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)) = "
                        _Strcondition += 10 & ")"
                    ' Razmande compares decrypted Col316 with 6. As in every Col316 case except
                    ' the 7 case, a row must also have a NULL decrypted Col306 to pass.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Razmande

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col306)) IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col305)) From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col316)) = "
                        _Strcondition += 6 & ")"

                    ' Form580Exist keeps anyone with at least one Tb69 row whose decrypted Col798
                    ' is not 5. Col746 is the column that links Tb69 rows back to Col170.
                    Case ClsPrs._SelectedType.Form580Exist
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) From "
                        ' The number is spliced into the text, so the subquery ends "<> 5)". That
                        ' closing parenthesis also closes the IN list opened two lines above,
                        ' leaving this case balanced.
                        _Strcondition += "Tb69 where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)) <> " & 5 & ")"

                    ' The Form580Bazneshastegi, Form580ChangeVares, Form580Fot_shaghel and
                    ' Form580Fot_Bazneshaste cases share the latest-row subquery. Col799 is 1, 3,
                    ' 2 and 2 respectively, with Col798 = 1 in all of them.
                    Case ClsPrs._SelectedType.Form580Bazneshastegi
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' The outer Tb69 gets the alias Tb69_1 so that the inner Max query can
                        ' refer back to the current outer row. The decrypted Col746 of that outer
                        ' row is what the IN list offers for comparison with Col170.
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        ' The inner Select takes Max(Col825) only over Tb69 rows that meet the
                        ' Col799 and Col798 tests and share Col746 with the outer row Tb69_1. So
                        ' only each person's highest-Col825 matching row counts. For example, if
                        ' one person has matching rows with Col825 3 and 8, only the row with 8
                        ' passes. The Col825 and Col746 comparisons here use the decrypted values,
                        ' as do the Col799 and Col798 tests.
                        _Strcondition += " convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))) in (Select Max( convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)))"
                        ' This text closes the Max( call and opens the inner Where. The inner Tb69
                        ' has no alias, so bare column names in the following tests refer to the
                        ' inner rows, while Tb69_1 names the outer one.
                        _Strcondition += ") From Tb69 Where "
                        ' Col799, Col798 and Col825 are all decrypted before comparison. The
                        ' latest-row choice follows the decrypted Col825 values as numbers.
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799))=" & 1 & " and "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 1 & " And "
                        ' The correlation ties each inner row to the same decrypted Col746 as the
                        ' outer row. The final two parentheses close the Max subquery and then the
                        ' Col170 IN list. Without this correlation the Max would be taken over all
                        ' matching Tb69 rows together, and only rows holding the single highest
                        ' Col825 in the whole table would pass.
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) = convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69_1.Col746)) ) )"

                    ' ChangeVares builds the same latest-row text as Form580Bazneshastegi, with
                    ' Col799 compared to 3 instead of 1. Col798 is still 1, and the same
                    ' correlation on Col746 closes the case.
                    Case ClsPrs._SelectedType.Form580ChangeVares
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        _Strcondition += " convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))) in (Select Max( convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)))"
                        _Strcondition += ") From Tb69 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799))=" & 3 & " and "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 1 & " And "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) = convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69_1.Col746)) ) )"

                    ' Fot_shaghel follows Form580Bazneshastegi with Col799 = 2. After the Col746
                    ' correlation, though, it leaves the Max subquery open with " and " so that
                    ' one more test can join that inner Where.
                    Case ClsPrs._SelectedType.Form580Fot_shaghel
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        _Strcondition += " convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))) in (Select Max( convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)))"
                        _Strcondition += ") From Tb69 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799))=" & 2 & " and "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 1 & " And "
                        ' The trailing " and " here continues the inner Where of the Max subquery.
                        ' It does not start a new top-level condition.
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) = convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69_1.Col746))  and "
                        ' This branch keeps the person only when the Col744 of that latest
                        ' matching Tb69 row also appears among the decrypted Col813 values in
                        ' Tb21. Form580Fot_Bazneshaste below uses the same subquery with not in,
                        ' so the two selections split the same set of rows.
                        _Strcondition += "Col744 in ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)) From "
                        ' The three closing parentheses end, in order, the Tb21 subquery, the Max
                        ' subquery and the Col170 IN list. The Col744 test therefore sits in the
                        ' Max subquery's Where, alongside the Col799, Col798 and Col746 tests.
                        _Strcondition += "Tb21)))"
                    Case ClsPrs._SelectedType.Form580Fot_Bazneshaste

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        _Strcondition += " convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825))) in (Select Max( convert(bigint,convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)))"
                        _Strcondition += ") From Tb69 Where "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799))=" & 2 & " and "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))=" & 1 & " And "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) = convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb69_1.Col746))  and "
                        ' This is the not in form of the Form580Fot_shaghel test. Under SQL rules,
                        ' if any value the Tb21 subquery returns is NULL, not in is never true and
                        ' this branch matches no one. A failed DecryptByPassPhrase also yields
                        ' NULL.
                        _Strcondition += "Col744 not in ( Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)) From "
                        ' As in Fot_shaghel, the ")))" closes the Tb21 list, the Max subquery and
                        ' the IN list, so the not in test is part of the Max subquery's Where.
                        _Strcondition += "Tb21)))"
                    ' Form580Send reads only Tb21. It has no Col798, Col799 or Col306 test, so
                    ' anyone whose key appears there passes, whatever their Tb69 or Tb32 rows
                    ' hold.
                    Case ClsPrs._SelectedType.Form580Send
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' Distinct does not change which rows IN accepts. Anyone whose Col170
                        ' appears in decrypted Tb21.Col132 passes.
                        _Strcondition += "Col170 IN ( Select Distinct "
                        _Strcondition += " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col132)) From "
                        ' The single ")" closes the IN list. The subquery has no Where, so every
                        ' Tb21 row contributes its decrypted Col132.
                        _Strcondition += "Tb21)"

                    Case ClsPrs._SelectedType.ViewAllTypeHokm
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' The two IN tests are joined by or inside one outer pair of parentheses.
                        ' Every other condition is joined with and, so without these parentheses
                        ' the or would split the whole Where clause and let rows bypass the field
                        ' filters. A person matches when they have a Tb69 row with Col798 other
                        ' than 5 or a Tb32 row with Col612 other than 5.
                        _Strcondition += "(Col170 IN ( Select Distinct convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',"
                        _Strcondition += "Col746)) From "
                        ' The first IN list ends with the ")" after 5. The two IN tests sit side
                        ' by side inside one pair of outer parentheses, and each has its own list.
                        _Strcondition += "Tb69 Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798))<>" & 5 & ")"
                        _Strcondition += " or "
                        _Strcondition += "Col170 IN ( Select Distinct convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',"
                        _Strcondition += "Col305)) From "
                        ' The final "))" closes the second IN list and then the outer parenthesis
                        ' opened before the first Col170. Worked example: a person with a Tb32 row
                        ' whose decrypted Col612 is 3 passes, even with no Tb69 row at all.
                        _Strcondition += "Tb32 Where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col612))<>" & 5 & "))"

                End Select
                ' _selection is checked independently of _selectedType. Both can add a condition
                ' to the same query, and the two are joined with and.
                Select Case ._selection
                    ' _Version is the only _selection value handled in this branch. Any other
                    ' value writes nothing and leaves the flag as it was.
                    Case ClsPrs._Selection._Version
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' The _Version selection keeps people who have no Tb69 row with a non-null
                        ' decrypted Col825. They must also have Col156 or Col157 set. Col156 and
                        ' Col157 are the columns the dtBazneshastegi and DtFot filters use above.
                        ' The whole block is parenthesised so it joins the other conditions with
                        ' and.
                        _Strcondition += "(Col170 not in ("
                        ' The not in list holds the decrypted Col746 of Tb69 rows whose decrypted
                        ' Col825 is not null. Under SQL rules, a NULL among those listed Col746
                        ' values makes not in never true, and then no row passes this block.
                        _Strcondition += " Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col746)) From Tb69"
                        ' The " )" here closes the not in list. The leading " )" on the next line
                        ' then closes the parenthesis opened before Col170, so the block reads as
                        ' (not in test) and ((Col156 test) or (Col157 test)).
                        _Strcondition += " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col825)) is not null  )"
                        ' The literal '1   /  /' is handled the same as NULL. A Col156 or Col157
                        ' holding exactly that text does not count as set. The spacing must match
                        ' the stored text character for character.
                        _Strcondition += " ) and (( convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col156)) is not NULL and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col156))<> '1   /  /')"
                        ' Worked example: a row with Col156 NULL and Col157 holding any text other
                        ' than '1   /  /' passes through the second group. A row with Col156 equal
                        ' to '1   /  /' and Col157 NULL fails both groups and is dropped, whatever
                        ' the not in test gives.
                        _Strcondition += "  or (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col157)) is not NULL and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col157))<> '1   /  /'))"

                End Select
            Else
                ' The unencrypted branch selects the caption-sourced column list. It compares
                ' columns directly against parameters and never fills _lstParameterValueType.
                _db._StrSql = " Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " From Tb22"
                ' In this branch the two lists grow together. After Address and Rank are both
                ' filled, each list has two entries in that order, and no third list is touched.
                If ._Adress <> String.Empty Then
                    _Is_Firt_Time = True
                    ' Only a name and a value are added per condition here. This branch's lists
                    ' are read as pairs, so every name needs exactly one value in the same
                    ' position.
                    _Strcondition += "Col164=@Address"
                    _db._lstParameterName.Add("@Address")
                    _db._lstParameterValue.Add(._Adress)
                End If
                If ._Rank <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Worked example: _Rank 3 and _Code "12" with nothing else filled give "
                    ' Select ... From Tb22 Where Col1046=@Rank and Col135=@Code". The names are
                    ' @Rank and @Code, and the values are 3 and "12", in that order.
                    _Strcondition += "Col1046=@Rank"
                    _db._lstParameterName.Add("@Rank")
                    _db._lstParameterValue.Add(._Rank)
                End If
                If ._FlgCheck_Id_Mantaghe_TbPrs <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col2292=@FlgCheck_Id_Mantaghe_TbPrs"
                    _db._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbPrs")
                    _db._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbPrs)
                End If
                If ._GradeRotbe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col1047=@GradeRotbe"
                    _db._lstParameterName.Add("@GradeRotbe")
                    _db._lstParameterValue.Add(._GradeRotbe)
                End If
                If ._DtMoafiatKosor <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Each field here is a plain = test, so a text value matches only when it is
                    ' identical to what is stored. Two texts that differ only in padding, such as
                    ' "01" and "1", are different values and do not match.
                    _Strcondition += "Col2147=@DtMoafiatKosor"
                    _db._lstParameterName.Add("@DtMoafiatKosor")
                    _db._lstParameterValue.Add(._DtMoafiatKosor)
                End If
                If ._Bimeh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col154=@Bimeh"
                    _db._lstParameterName.Add("@Bimeh")
                    _db._lstParameterValue.Add(._Bimeh)
                End If
                If ._ID_Mantaghe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Columns are named by number directly. The same Col722 that the other branch
                    ' passes to _GetString_DecryptByPassPhrase appears here in a plain equality
                    ' with @ID_Mantaghe.
                    _Strcondition += "Col722=@ID_Mantaghe"
                    _db._lstParameterName.Add("@ID_Mantaghe")
                    _db._lstParameterValue.Add(._ID_Mantaghe)
                End If
                If ._CMeli <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col139=@CMeli"
                    _db._lstParameterName.Add("@CMeli")
                    _db._lstParameterValue.Add(._CMeli)
                End If
                If ._Code <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col135=@Code"
                    _db._lstParameterName.Add("@Code")
                    _db._lstParameterValue.Add(._Code)
                End If
                If ._Cshobe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col163=@Cshobe"
                    _db._lstParameterName.Add("@Cshobe")
                    _db._lstParameterValue.Add(._Cshobe)
                End If
                If ._DtBargharari <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col158=@DtBargharari"
                    _db._lstParameterName.Add("@DtBargharari")
                    _db._lstParameterValue.Add(._DtBargharari)
                End If
                If ._dtBazneshastegi <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Col156 is also read by the _Version block at the end of this branch. With
                    ' _dtBazneshastegi filled and _Version selected, a row must equal the given
                    ' text on Col156 and also pass the Col156 or Col157 group. Any given text
                    ' other than '1   /  /' satisfies that group by itself, since Col156 is then
                    ' not NULL.
                    _Strcondition += "Col156=@dtBazneshastegi"
                    _db._lstParameterName.Add("@dtBazneshastegi")
                    _db._lstParameterValue.Add(._dtBazneshastegi)
                End If
                If ._DtBorn <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col142=@DtBorn"
                    _db._lstParameterName.Add("@DtBorn")
                    _db._lstParameterValue.Add(._DtBorn)
                End If
                If ._dtEstekhdam <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col149=@dtEstekhdam"
                    _db._lstParameterName.Add("@dtEstekhdam")
                    _db._lstParameterValue.Add(._dtEstekhdam)
                End If
                If ._DtFot <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' _DtFot filters Col157, the second column checked by the _Version block. As
                    ' with Col156, filling this field together with _Version applies two
                    ' conditions to the same column.
                    _Strcondition += "Col157=@DtFot"
                    _db._lstParameterName.Add("@DtFot")
                    _db._lstParameterValue.Add(._DtFot)
                End If
                If ._DtMadrak <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col145=@DtMadrak"
                    _db._lstParameterName.Add("@DtMadrak")
                    _db._lstParameterValue.Add(._DtMadrak)
                End If
                If ._TypeSandoughBazneshastegi <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col148=@TypeSandoughBazneshastegi"
                    _db._lstParameterName.Add("@TypeSandoughBazneshastegi")
                    _db._lstParameterValue.Add(._TypeSandoughBazneshastegi)
                End If
                If ._Family <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col137=@Family"
                    _db._lstParameterName.Add("@Family")
                    _db._lstParameterValue.Add(_FixFarsi(._Family))
                End If
                If ._Isar <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col147=@Isar"
                    _db._lstParameterName.Add("@Isar")
                    _db._lstParameterValue.Add(._Isar)
                End If
                If ._Jensiat <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col144=@Jensiat"
                    _db._lstParameterName.Add("@Jensiat")
                    _db._lstParameterValue.Add(._Jensiat)
                End If
                If ._kPosti <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col167=@kPosti"
                    _db._lstParameterName.Add("@kPosti")
                    _db._lstParameterValue.Add(._kPosti)
                End If
                If ._madrak <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col210=@madrak"
                    _db._lstParameterName.Add("@madrak")
                    _db._lstParameterValue.Add(._madrak)
                End If
                If ._mBargharariHoghogh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col159=@mBargharariHoghogh"
                    _db._lstParameterName.Add("@mBargharariHoghogh")
                    _db._lstParameterValue.Add(._mBargharariHoghogh)
                End If
                If ._Mob <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col166=@Mob"
                    _db._lstParameterName.Add("@Mob")
                    _db._lstParameterValue.Add(._Mob)
                End If
                If ._MsBargharari <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col155=@MsBargharari"
                    _db._lstParameterName.Add("@MsBargharari")
                    _db._lstParameterValue.Add(._MsBargharari)
                End If
                If ._MSodor <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col143=@MSodor"
                    _db._lstParameterName.Add("@MSodor")
                    _db._lstParameterValue.Add(._MSodor)
                End If
                If ._Name <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col136=@Name"
                    _db._lstParameterName.Add("@Name")
                    _db._lstParameterValue.Add(_FixFarsi(._Name))
                End If
                If ._Nbank <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col160=@Nbank"
                    _db._lstParameterName.Add("@Nbank")
                    _db._lstParameterValue.Add(._Nbank)
                End If
                If ._NFather <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col138=@NFather"
                    _db._lstParameterName.Add("@NFather")
                    _db._lstParameterValue.Add(._NFather)
                End If
                If ._Nshobe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col162=@Nshobe"
                    _db._lstParameterName.Add("@Nshobe")
                    _db._lstParameterValue.Add(._Nshobe)
                End If
                If ._Post <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col151=@Post"
                    _db._lstParameterName.Add("@Post")
                    _db._lstParameterValue.Add(._Post)
                End If
                If ._ID_TbPost <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col2128=@ID_TbPost"
                    _db._lstParameterName.Add("@ID_TbPost")
                    _db._lstParameterValue.Add(._ID_TbPost)
                End If
                If ._Raste <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col150=@Raste"
                    _db._lstParameterName.Add("@Raste")
                    _db._lstParameterValue.Add(._Raste)
                End If
                If ._ReshteMadrak <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col146=@ReshteMadrak"
                    _db._lstParameterName.Add("@ReshteMadrak")
                    _db._lstParameterValue.Add(._ReshteMadrak)
                End If
                If ._Rotbe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col152=@RotbeShoghli"
                    _db._lstParameterName.Add("@RotbeShoghli")
                    _db._lstParameterValue.Add(._Rotbe)
                End If
                If ._PerfectTalent <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col2134=@PerfectTalent"
                    _db._lstParameterName.Add("@PerfectTalent")
                    _db._lstParameterValue.Add(._PerfectTalent)
                End If
                If ._Sabghe <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col169=@Sabghe"
                    _db._lstParameterName.Add("@Sabghe")
                    _db._lstParameterValue.Add(._Sabghe)
                End If
                If ._SerialSh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col141=@serialSh"
                    _db._lstParameterName.Add("@serialSh")
                    _db._lstParameterValue.Add(._SerialSh)
                End If
                If ._ShHesab <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col161=@ShHesab"
                    _db._lstParameterName.Add("@ShHesab")
                    _db._lstParameterValue.Add(._ShHesab)
                End If
                If ._ShMostakhdem <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col168=@ShMostakhdem"
                    _db._lstParameterName.Add("@ShMostakhdem")
                    _db._lstParameterValue.Add(._ShMostakhdem)
                End If
                If ._ShSh <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col140=@ShSh"
                    _db._lstParameterName.Add("@ShSh")
                    _db._lstParameterValue.Add(._ShSh)
                End If
                If ._Tabaghe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col153=@Tabaghe"
                    _db._lstParameterName.Add("@Tabaghe")
                    _db._lstParameterValue.Add(._Tabaghe)
                End If
                If ._Tel <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col165=@Tel"
                    _db._lstParameterName.Add("@Tel")
                    _db._lstParameterValue.Add(._Tel)
                End If
                If ._tedad <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col171=@Tedad"
                    _db._lstParameterName.Add("@Tedad")
                    _db._lstParameterValue.Add(._tedad)
                End If
                If ._Month <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col172=@Month"
                    _db._lstParameterName.Add("@Month")
                    _db._lstParameterValue.Add(._Month)
                End If
                If ._Day <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col173=@Day"
                    _db._lstParameterName.Add("@Day")
                    _db._lstParameterValue.Add(._Day)
                End If
                If ._MBorn <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col177=@Mborn"
                    _db._lstParameterName.Add("@Mborn")
                    _db._lstParameterValue.Add(._MBorn)
                End If
                ' This is the same key test as in the encrypted branch, but no type tag is added,
                ' because this branch never fills _lstParameterValueType.
                If ._ID_TbPrs <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Col170 is compared with = to the bound number. A key that no row holds gives
                    ' an empty result, not an error, and any other filled conditions still apply
                    ' on top of the key.
                    _Strcondition += "Col170=@ID_TbPrs"
                    _db._lstParameterName.Add("@ID_TbPrs")
                    _db._lstParameterValue.Add(._ID_TbPrs)
                End If
                If ._TypeEstekhdam <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col178=@TypeEstekhdam"
                    _db._lstParameterName.Add("@TypeEstekhdam")
                    _db._lstParameterValue.Add(._TypeEstekhdam)
                End If
                If ._SeriHarf <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col174=@SeriHarf"
                    _db._lstParameterName.Add("@SeriHarf")
                    _db._lstParameterValue.Add(._SeriHarf)
                End If
                If ._SeriNumber <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col175=@SeriNumber"
                    _db._lstParameterName.Add("@SeriNumber")
                    _db._lstParameterValue.Add(._SeriNumber)
                End If
                ' The three Tagrobe blocks use Col241, Col243 and Col244, the same columns as the
                ' other branch. Each is compared with = only when its field is non-zero.
                If ._SalTagrobe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col241=@SalTagrobe"
                    _db._lstParameterName.Add("@SalTagrobe")
                    _db._lstParameterValue.Add(._SalTagrobe)
                End If
                If ._MahTagrobe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col243=@MahTagrobe"
                    _db._lstParameterName.Add("@MahTagrobe")
                    _db._lstParameterValue.Add(._MahTagrobe)
                End If
                If ._RozTagrobe <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col244=@RozTagrobe"
                    _db._lstParameterName.Add("@RozTagrobe")
                    _db._lstParameterValue.Add(._RozTagrobe)
                End If
                If ._SnDaftarKol <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col454=@SnDaftarKol"
                    _db._lstParameterName.Add("@SnDaftarKol")
                    _db._lstParameterValue.Add(._SnDaftarKol)
                End If
                If ._SnForm <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    ' Sn_Form and Dt_Form keep their underscores in this branch too, in both the
                    ' condition text and the list name.
                    _Strcondition += "Col455=@Sn_Form"
                    _db._lstParameterName.Add("@Sn_Form")
                    _db._lstParameterValue.Add(._SnForm)
                End If
                If ._DtForm <> String.Empty Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col456=@Dt_Form"
                    _db._lstParameterName.Add("@Dt_Form")
                    _db._lstParameterValue.Add(._DtForm)
                End If
                ' _GorohErfaghi is tested only in this branch. The encrypted branch above has no
                ' condition for it.
                If ._GorohErfaghi <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col594=@GorohErfaghi"
                    _db._lstParameterName.Add("@GorohErfaghi")
                    _db._lstParameterValue.Add(._GorohErfaghi)
                End If
                ' ChildNo follows GorohErfaghi here. For the same InfoTable, this branch's clause
                ' can therefore hold one more numeric field condition than the other branch's.
                If ._ChildNo <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col966=@ChildNo"
                    _db._lstParameterName.Add("@ChildNo")
                    _db._lstParameterValue.Add(._ChildNo)
                End If
                If ._GorohTashvighi <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col593=@GorohTashvighi"
                    _db._lstParameterName.Add("@GorohTashvighi")
                    _db._lstParameterValue.Add(._GorohTashvighi)
                End If
                If ._TabagheTashvighi <> 0 Then
                    If _Is_Firt_Time = True Then _Strcondition += " and "
                    _Is_Firt_Time = True
                    _Strcondition += "Col828=@TabagheTashvighi"
                    _db._lstParameterName.Add("@TabagheTashvighi")
                    _db._lstParameterValue.Add(._TabagheTashvighi)
                End If

                ' The cases below list the same _selectedType values as the encrypted branch in a
                ' different order. Each one compares columns as stored instead of decrypting them.
                Select Case ._selectedType
                    ' For every case here that names Type_Bedhi, the number compared is the same
                    ' one the other branch compares with decrypted Col316: 5 for Estesnaii, 10 for
                    ' Esarat, 6 for Razmande, 1 for GhirRasmi, 4 for Hagh_Tadris and 7 for
                    ' Janbazazan.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Estesnaii

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' Col306 IS NULL applies to the row being searched, outside the Tb32
                        ' subquery, the same as in the encrypted branch.
                        _Strcondition += "Col306 IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col305 From "
                        _Strcondition += "Tb32 Where "
                        ' Here the Tb32 subquery filters on a column named Type_Bedhi, not a
                        ' numbered column. The value is appended as text, giving "Type_Bedhi =
                        ' 5)".
                        _Strcondition += "Type_Bedhi = "
                        _Strcondition += 5 & ")"
                    ' Esarat compares Type_Bedhi with 10 and keeps the Col306 IS NULL test on the
                    ' searched row, as in the other branch.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Esarat

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col306 IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col305 From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += "Type_Bedhi = "
                        _Strcondition += 10 & ")"
                    ' As in the encrypted branch, All filters Tb32 on Col612 = 1 and has no Col306
                    ' IS NULL test.
                    Case ClsPrs._SelectedType.FormBedehiKosorAll
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col305 From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += "Col612 = "
                        _Strcondition += 1 & ")"
                    ' Razmande compares Type_Bedhi with 6. Apart from that number, its text is the
                    ' same as Estesnaii and Esarat above.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Razmande

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col306 IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col305 From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += "Type_Bedhi = "
                        _Strcondition += 6 & ")"

                    ' GhirRasmi compares Type_Bedhi with 1. The All case above also uses 1, but
                    ' against Col612 and without the Col306 IS NULL test, so the two cases select
                    ' different sets of rows.
                    Case ClsPrs._SelectedType.FormBedehiKosor_GhirRasmi

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col306 IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col305 From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += "Type_Bedhi = "
                        _Strcondition += 1 & ")"

                    ' Hagh_Tadris compares Type_Bedhi with 4. Like the other Type_Bedhi cases in
                    ' this branch, it first requires Col306 IS NULL on the searched row.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Hagh_Tadris

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col306 IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col305 From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += "Type_Bedhi = "
                        _Strcondition += 4 & ")"

                    ' In this branch the 7 case reads Tb32 and adds Col306 IS NULL. The encrypted
                    ' branch's 7 case lacks that test, so this selection can return
                    ' different people depending on the branch.
                    Case ClsPrs._SelectedType.FormBedehiKosor_Erfaghi_Janbazazan

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col306 IS NULL  and "
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col305 From "
                        _Strcondition += "Tb32 Where "
                        _Strcondition += "Type_Bedhi = "
                        _Strcondition += 7 & ")"

                    ' Form580Exist returns Col746 straight from Tb69 and compares it with Col170
                    ' as stored. The closing ")" after 5 ends the IN list.
                    Case ClsPrs._SelectedType.Form580Exist
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col746 From "
                        ' Col798 is compared to 5 as stored. Anyone with at least one Tb69 row
                        ' whose Col798 is not 5 passes.
                        _Strcondition += "Tb69 where Col798 <> " & 5 & ")"

                    ' The outer Tb69 is aliased Tb69_1 here too, so the inner Max query can name
                    ' the outer row's Col746.
                    Case ClsPrs._SelectedType.Form580Bazneshastegi
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col746 From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        ' This is the same latest-row rule as the encrypted branch. Among one
                        ' person's Tb69 rows with the given Col799 and Col798 = 1, only the row
                        ' with the greatest Col825 is considered.
                        _Strcondition += "Col825 in (Select Max( Col825"
                        _Strcondition += ") From Tb69 Where "
                        _Strcondition += "Col799=" & 1 & " and "
                        _Strcondition += "Col798 = " & 1 & " And "
                        ' If a person has no Tb69 row with Col799 1 and Col798 1, the inner Max
                        ' over their rows is NULL. No Col825 equals NULL, so that person is not
                        ' returned by this case.
                        _Strcondition += "Col746 = Tb69_1.Col746 ) )"

                    Case ClsPrs._SelectedType.Form580ChangeVares
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col746 From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        _Strcondition += "Col825 in (Select Max( Col825"
                        _Strcondition += ") From Tb69 Where "
                        _Strcondition += "Col799=" & 3 & " and "
                        _Strcondition += "Col798 = " & 1 & " And "
                        _Strcondition += "Col746 = Tb69_1.Col746 ) )"
                    ' Fot_shaghel uses Col799 = 2 here, the same number as in the other branch. It
                    ' leaves the Max subquery open with " and " for the Col744 test.
                    Case ClsPrs._SelectedType.Form580Fot_shaghel

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col746 From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        _Strcondition += "Col825 in (Select Max( Col825"
                        _Strcondition += ") From Tb69 Where "
                        _Strcondition += "Col799=" & 2 & " and "
                        _Strcondition += "Col798 = " & 1 & " And "
                        _Strcondition += "Col746 = Tb69_1.Col746  and "
                        ' This keeps the person only when that latest row's Col744 appears in
                        ' Tb21.Col813.
                        _Strcondition += "Col744 in ( Select Col813 From "
                        ' The ")))" closes the Tb21 list, the Max subquery and the IN list, so
                        ' here too the Col744 test is part of the Max subquery's Where.
                        _Strcondition += "Tb21)))"
                    Case ClsPrs._SelectedType.Form580Fot_Bazneshaste

                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select "
                        _Strcondition += "Col746 From "
                        _Strcondition += "Tb69 as Tb69_1  where "
                        _Strcondition += "Col825 in (Select Max( Col825"
                        _Strcondition += ") From Tb69 Where "
                        _Strcondition += "Col799=" & 2 & " and "
                        _Strcondition += "Col798 = " & 1 & " And "
                        _Strcondition += "Col746 = Tb69_1.Col746  and "
                        ' This is the not in form of the case above. Under SQL rules, any NULL in
                        ' Tb21.Col813 makes not in never true, so nobody matches.
                        _Strcondition += "Col744 not in ( Select Col813 From "
                        ' The same ")))" closing applies here. Fot_shaghel and Fot_Bazneshaste
                        ' differ only in in versus not in before the Tb21 subquery.
                        _Strcondition += "Tb21)))"
                    ' Form580Send compares Col170 with Tb21.Col132 as stored. The subquery has no
                    ' Where of its own, so every Tb21 row contributes.
                    Case ClsPrs._SelectedType.Form580Send
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        _Strcondition += "Col170 IN ( Select Distinct "
                        _Strcondition += "Col132 From "
                        _Strcondition += "Tb21)"
                    Case ClsPrs._SelectedType.ViewAllTypeHokm
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' The or between the Tb69 and Tb32 tests must stay inside these
                        ' parentheses. Without them it would escape the and-joined field filters.
                        _Strcondition += "(Col170 IN ( Select Distinct "
                        _Strcondition += "Col746 From "
                        ' The ")" after 5 closes the first IN list. The or that follows stays
                        ' inside the outer parenthesis opened before it.
                        _Strcondition += "Tb69 Where Col798<>" & 5 & ")"
                        _Strcondition += " or "
                        _Strcondition += "Col170 IN ( Select Distinct "
                        _Strcondition += "Col305 From "
                        ' The "))" closes the second IN list and the outer parenthesis. Worked
                        ' example: a person whose only Tb69 row has Col798 5 fails the first test,
                        ' and passes only if they have a Tb32 row with Col612 other than 5.
                        _Strcondition += "Tb32 Where Col612<>" & 5 & "))"
                End Select
                ' As in the other branch, _selection is read after _selectedType, so a _Version
                ' block, when present, is always the last condition in the clause.
                Select Case ._selection
                    Case ClsPrs._Selection._Version
                        If _Is_Firt_Time = True Then _Strcondition += " and "
                        _Is_Firt_Time = True
                        ' This mirrors the encrypted _Version block but compares Col825, Col156
                        ' and Col157 as stored. The '1   /  /' literal must keep the same spacing
                        ' as the stored text.
                        _Strcondition += "(Col170 not in ("
                        _Strcondition += " Select Col746 From Tb69"
                        ' A NULL Col746 among the Tb69 rows with a non-null Col825 makes not in
                        ' never true under SQL rules, and then the whole block matches nobody.
                        _Strcondition += " where Col825 is not null )"
                        _Strcondition += " ) and (( Col156 is not NULL and Col156<> '1   /  /')"
                        ' The final "))" closes the Col157 group and the outer pair around both
                        ' groups. That keeps the or inside, so the block joins the rest of the
                        ' clause with and.
                        _Strcondition += "  or (Col157 is not NULL and Col157<> '1   /  /'))"
                End Select
            End If
            ' " Where " is added only when at least one condition was appended. If no field is
            ' filled, _selectedType adds nothing and _selection is not _Version, the query returns
            ' every row of Tb22.
            If _Is_Firt_Time = True Then
                ' " Where " brings its own leading space, which separates it from "Tb22"; the
                ' condition text has none of its own. For example, " From Tb22" followed by "
                ' Where " and "Col1046=@Rank" gives " From Tb22 Where Col1046=@Rank".
                _db._StrSql += " Where " & _Strcondition
            End If
            ' _ReadData gets the caller's original _Var_TypeDataBase and _StrPath, not the branch
            ' chosen here. It fills a new ClsPrs from the rows returned.
            Return _db._ReadData(New ClsPrs, _Var_TypeDataBase, _StrPath, False)

        End With
    End Function
#End Region

End Class
