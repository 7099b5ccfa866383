Public Class ClsTbTempTakafolAccess

    ''' <summary>
    ''' Builds a SELECT over Tb79 with one AND-joined condition for each filled field of _info, then
    ''' reads the rows into a new ClsTbTempTakafolData. Fields are checked in a fixed order (Code,
    ''' OccupationState, Status_Taahol, DtBorn, Family, Jensiat, Name, Nesbat, NFather, CodePrs,
    ''' DeadAlive, Lawful, then ID), and that order sets both the condition text and the parameter
    ''' order. _StrPath is passed through to _ReadData, and _Var_TypeDataBase picks both the way the
    ''' text is written and the database that is read.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbTempTakafolData.InfoTable _
                            , Optional ByVal _Print As Boolean = False _
                            , Optional ByVal _lst As List(Of Long) = Nothing _
                            , Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As ClsTbTempTakafolData
        ' A new ClsDataBase is made for each call, so the SQL text and parameter lists built here
        ' belong to this search alone and cannot carry over from an earlier call.
        Dim _clsDataBase As New ClsDataBase

        ' Gathers the WHERE conditions without the keyword itself; " Where " is added only at the
        ' end, and only if at least one condition was written.
        Dim _Str_Condition As String = String.Empty
        ' Despite its name, this flag turns True once the first condition has been written, and
        ' from then on every later condition is preceded by " and ". With only Name set, the text
        ' is one condition with no "and"; with Name and ID set it becomes
        ' "Col030=@Name_TbTempTakafol and Col025=@ID_TbTempTakafol" on the plain-text path.
        Dim _IsFirstItem As Boolean = False
        With _info
            '================
            '=====[Data Access]
            '================
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' This branch runs only when the caller leaves _Var_TypeDataBase at None and
                ' _Current_DataBase is Network or Local_SqlExperss. The column list comes from
                ' ClsTbTempTakafolData._GetSqlCommand with _Select_Source_By_DecryptByPassPhrase,
                ' and _Print is forwarded there unchanged; how it changes the list is decided in
                ' that method.
                _clsDataBase._StrSql = " Select " & ClsTbTempTakafolData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _Print) & " From Tb79"
                ' An empty string marks a text field as "not a filter", so a search can never
                ' match rows whose Col018 is itself empty.
                If ._Code_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    ' The condition text is whatever the helper returns for column Col018 and
                    ' parameter name Code_TbTempTakafol in _Select_Condition mode. The parameter
                    ' registered next is that second argument with "@" in front, so the two names
                    ' must be changed together.
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col018", "Code_TbTempTakafol", _TypeItem._Select_Condition, False)
                    ' Names and values are added in the same step. ClsDataBase gets them as two
                    ' separate lists, and an entry at one index in one list goes with the entry at
                    ' the same index in the other.
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                ' Zero marks a numeric field as "not a filter". A row whose Col022 really holds 0
                ' cannot be picked out through this field.
                If ._OccupationState_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col022", "OccupationState_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col023", "Status_Taahol_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col019", "DtBorn_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col016", "Family_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                ' Col021 is the column that _SearchView exposes under the alias Gender. Here it is
                ' matched only when _Jensiat_TbTempTakafol is non-zero.
                If ._Jensiat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col021", "Jensiat_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col030", "Name_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col020", "Nesbat_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If
                If ._NFather_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col017", "NFather_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If

                ' Col024 is the column that _SearchView exposes as EmpID and that _Delete_Prs
                ' deletes by. A zero value adds no filter.
                If ._CodePrs_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col024", "CodePrs_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If

                ' Unlike the earlier numeric fields, DeadAlive is also filtered when
                ' _Update_DeadAlive_TbTempTakafol is _Updated._Yes. This makes a search for a
                ' stored 0 possible: DeadAlive = 0 with the flag set adds "Col500 = 0", while 0
                ' without the flag adds nothing.
                If ._DeadAlive_TbTempTakafol <> 0 Or ._Update_DeadAlive_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col500", "DeadAlive_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                ' Same flag rule as DeadAlive. Setting _Update_Lawful_TbTempTakafol to
                ' _Updated._Yes lets a zero Lawful value act as a filter on Col501 rather than be
                ' ignored.
                If ._Lawful_TbTempTakafol <> 0 Or ._Update_Lawful_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col501", "Lawful_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If
            Else
                '================
                '=====[Local Access]
                '================
                _clsDataBase._StrSql = " Select " & ClsTbTempTakafolData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _Print) & " From Tb79"
                ' This path covers a forced target type or any other _Current_DataBase value. The
                ' columns come from _GetSqlCommand with _Select_Source_By_Caption, and conditions
                ' are plain equality text. The fields, their order and the parameter names match
                ' the branch above, so the same _info gives the same parameter lists on both
                ' paths.
                If ._Code_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    ' Written as a literal equality, for example Code "123" gives
                    ' "Col018=@Code_TbTempTakafol" with value "123" bound to that parameter.
                    _Str_Condition &= "Col018=@Code_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                If ._OccupationState_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col022=@OccupationState_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col023=@Status_Taahol_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col019=@DtBorn_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col016=@Family_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                If ._Jensiat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col021=@Jensiat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col030=@Name_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col020=@Nesbat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If
                If ._NFather_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col017=@NFather_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If

                If ._CodePrs_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col024=@CodePrs_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If
                ' Same rule as the other path: a zero DeadAlive counts as a filter only when its
                ' _Update flag is _Updated._Yes.
                If ._DeadAlive_TbTempTakafol <> 0 Or ._Update_DeadAlive_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col500=@DeadAlive_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                If ._Lawful_TbTempTakafol <> 0 Or ._Update_Lawful_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col501=@Lawful_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If
            End If

            ' The ID condition sits outside both branches, so it is always written as the plain
            ' text "Col025=@ID_TbTempTakafol", whichever way the other columns are handled. Being
            ' last, it is joined with " and " whenever any earlier field matched. ID 0 means no ID
            ' filter.
            If ._ID_TbTempTakafol <> 0 Then
                If _IsFirstItem = True Then _Str_Condition &= " and "
                _IsFirstItem = True
                _Str_Condition &= "Col025=@ID_TbTempTakafol"
                _clsDataBase._lstParameterName.Add("@ID_TbTempTakafol")
                _clsDataBase._lstParameterValue.Add(._ID_TbTempTakafol)
            End If
        End With

        ' With no filled fields, no WHERE clause is added and the query returns every row of Tb79.
        If _IsFirstItem = True Then
            _clsDataBase._StrSql &= " Where " & _Str_Condition
        End If

        ' Picks the database for _ReadData. A caller's value other than None is used as given;
        ' otherwise Network or Local_SqlExperss gives None and any other current setting gives
        ' FromTemp. For example, with _Var_TypeDataBase None and _Current_DataBase Network, None
        ' is passed. The result is cast back to ClsTbTempTakafolData, which throws if _ReadData
        ' returns some other type.
        Return CType(_clsDataBase._ReadData(New ClsTbTempTakafolData(), CType(IIf(_Var_TypeDataBase = _TypeDataBase.None, IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp), _Var_TypeDataBase), _TypeDataBase), _StrPath), ClsTbTempTakafolData)

    End Function


    ''' <summary>
    ''' Runs the same filters as _Search, but selects a fixed list of aliased columns (Name,
    ''' LastName, FatherName, NationalCode, BirthDate, Gender, RelationShip, OccupationState,
    ''' MarriageStatus, EmpID, DeadAlive, Lawful) and fills a new TakafolsData. The parameters,
    ''' their order and the database choice follow the same rules as _Search.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsTbTempTakafolData.InfoTable _
                               , Optional ByVal _Print As Boolean = False _
                               , Optional ByVal _lst As List(Of Long) = Nothing _
                               , Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None _
                               , Optional ByVal _StrPath As String = "") As TakafolsData
        Dim _clsDataBase As New ClsDataBase

        Dim _Str_Condition As String = String.Empty
        Dim _IsFirstItem As Boolean = False
        With _info
            '================
            '=====[Data Access]
            '================
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' On this path each selected column is written by _GetString_DecryptByPassPhrase
                ' in _Select_Hedear mode, given the column and the alias it should appear under.
                ' Columns are separated by the commas added in front of each later entry.
                _clsDataBase._StrSql = " Select " & _GetString_DecryptByPassPhrase("Col030", "Name", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col016", "LastName", _TypeItem._Select_Hedear, False)

                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col017", "FatherName", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col018", "NationalCode", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col019", "BirthDate", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col021", "Gender", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col020", "RelationShip", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col022", "OccupationState", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col023", "MarriageStatus", _TypeItem._Select_Hedear, False)
                _clsDataBase._StrSql &= "," & _GetString_DecryptByPassPhrase("Col024", "EmpID", _TypeItem._Select_Hedear, False)
                ' DeadAlive and Lawful are selected as the literal 'True', not read from Col500
                ' and Col501. Every row in the view shows 'True' for both, even though the filters
                ' below still test the real Col500 and Col501 values.
                _clsDataBase._StrSql &= ", 'True' as DeadAlive"
                _clsDataBase._StrSql &= ", 'True' as Lawful"
                _clsDataBase._StrSql &= " From Tb79"
                ' From here the filters repeat the _Search network path field for field, including
                ' the helper text and parameter names, so one _info selects the same rows in both
                ' methods.
                If ._Code_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col018", "Code_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                If ._OccupationState_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col022", "OccupationState_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col023", "Status_Taahol_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col019", "DtBorn_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col016", "Family_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                If ._Jensiat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col021", "Jensiat_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col030", "Name_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col020", "Nesbat_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If
                If ._NFather_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col017", "NFather_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If

                If ._CodePrs_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col024", "CodePrs_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If
                ' A zero DeadAlive becomes a filter only when _Update_DeadAlive_TbTempTakafol is
                ' _Updated._Yes, the same rule as in _Search.
                If ._DeadAlive_TbTempTakafol <> 0 Or ._Update_DeadAlive_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col500", "DeadAlive_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                If ._Lawful_TbTempTakafol <> 0 Or ._Update_Lawful_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= _GetString_DecryptByPassPhrase("Col501", "Lawful_TbTempTakafol", _TypeItem._Select_Condition, False)
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If
            Else
                '================
                '=====[Local Access]
                '================
                _clsDataBase._StrSql = " Select Col030 as Name"
                ' The plain-text path lists the same columns under the same aliases as the helper
                ' path, so TakafolsData receives the same column names whichever path built the
                ' query.
                _clsDataBase._StrSql &= ",Col016 as LastName"
                _clsDataBase._StrSql &= ",Col017 as FatherName"
                _clsDataBase._StrSql &= ",Col018 as NationalCode"
                _clsDataBase._StrSql &= ",Col019 as BirthDate"
                _clsDataBase._StrSql &= ",Col021 as Gender"
                _clsDataBase._StrSql &= ",Col020 as RelationShip"
                _clsDataBase._StrSql &= ",Col022 as OccupationState"
                _clsDataBase._StrSql &= ",Col023 as MarriageStatus"
                _clsDataBase._StrSql &= ",Col024 as EmpID"
                ' The literal 'True' values appear on this path as well, so the view never shows
                ' the stored Col500 or Col501 contents.
                _clsDataBase._StrSql &= ", 'True' as DeadAlive"
                _clsDataBase._StrSql &= ", 'True' as Lawful"
                _clsDataBase._StrSql &= " From Tb79"
                ' Plain equality conditions in the same field order as _Search's plain path. Each
                ' block adds one condition and one name/value pair.
                If ._Code_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col018=@Code_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                If ._OccupationState_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col022=@OccupationState_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col023=@Status_Taahol_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col019=@DtBorn_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col016=@Family_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                If ._Jensiat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col021=@Jensiat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col030=@Name_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col020=@Nesbat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If
                If ._NFather_TbTempTakafol <> String.Empty Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col017=@NFather_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If
                If ._CodePrs_TbTempTakafol <> 0 Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col024=@CodePrs_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If
                ' As elsewhere, a stored 0 in Col500 can be matched only when the _Update flag for
                ' DeadAlive is _Updated._Yes.
                If ._DeadAlive_TbTempTakafol <> 0 Or ._Update_DeadAlive_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col500=@DeadAlive_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                If ._Lawful_TbTempTakafol <> 0 Or ._Update_Lawful_TbTempTakafol = _Updated._Yes Then
                    If _IsFirstItem = True Then _Str_Condition &= " and "
                    _IsFirstItem = True
                    _Str_Condition &= "Col501=@Lawful_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If
            End If

            ' The ID condition is written as plain text on both paths and comes last, so a search
            ' by ID alone gives "Col025=@ID_TbTempTakafol".
            If ._ID_TbTempTakafol <> 0 Then
                If _IsFirstItem = True Then _Str_Condition &= " and "
                _IsFirstItem = True
                _Str_Condition &= "Col025=@ID_TbTempTakafol"
                _clsDataBase._lstParameterName.Add("@ID_TbTempTakafol")
                _clsDataBase._lstParameterValue.Add(._ID_TbTempTakafol)
            End If
        End With

        ' Without any condition the view covers the whole table.
        If _IsFirstItem = True Then
            _clsDataBase._StrSql &= " Where " & _Str_Condition
        End If

        ' The database is chosen as in _Search: a caller value other than None is used, otherwise
        ' Network or Local_SqlExperss gives None and anything else gives FromTemp. The cast fails
        ' if _ReadData returns something other than TakafolsData.
        Return CType(_clsDataBase._ReadData(New TakafolsData(), CType(IIf(_Var_TypeDataBase = _TypeDataBase.None, IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp), _Var_TypeDataBase), _TypeDataBase), _StrPath), TakafolsData)

    End Function

    ''' <summary>
    ''' Builds an INSERT into Tb79 from the filled fields of _info and runs it through _InsertData,
    ''' returning that call's Long result. Empty strings and zero numbers are left out of both the
    ''' column list and the value list, so those columns get no value from this statement. _StrPath
    ''' is passed through to _InsertData.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbTempTakafolData.InfoTable _
                            , Optional ByVal _Var_TypeDatabase As _TypeDataBase = _TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As Long

        Dim _clsDataBase As New ClsDataBase
        ' The column names are collected in _Str_Field and the value expressions in _Str_Value.
        ' They are joined onto this opening text only at the end.
        _clsDataBase._StrSql = "Insert Into Tb79 ( "
        ' _Str_Field and _Str_Value grow in step: each included field adds a comma to both when it
        ' is not the first, then one entry to each. The nth column therefore lines up with the nth
        ' value.
        Dim _Str_Field As String = String.Empty
        Dim _Str_Value As String = String.Empty
        Dim _IsFirstItem As Boolean = False

        With _info
            '================
            '=====[Data Access]
            '================
            If _Var_TypeDatabase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' The encrypting-helper path applies when no target is forced and
                ' _Current_DataBase is Network or Local_SqlExperss. ID is never inserted on this
                ' path.
                If ._Code_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col018"
                    ' The column name goes into _Str_Field directly, so the helper gets the
                    ' parameter name in both of its first two arguments and returns only the value
                    ' expression, in _Insert_Value mode.
                    _Str_Value &= _GetString_EncryptByPassPhrase("Code_TbTempTakafol", "Code_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                If ._OccupationState_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col022"
                    _Str_Value &= _GetString_EncryptByPassPhrase("OccupationState_TbTempTakafol", "OccupationState_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col023"
                    _Str_Value &= _GetString_EncryptByPassPhrase("Status_Taahol_TbTempTakafol", "Status_Taahol_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col019"
                    _Str_Value &= _GetString_EncryptByPassPhrase("DtBorn_TbTempTakafol", "DtBorn_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col016"
                    _Str_Value &= _GetString_EncryptByPassPhrase("Family_TbTempTakafol", "Family_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                ' Jensiat comes before Name in this order, so an insert with only those two filled
                ' produces the column list "Col021,Col030".
                If ._Jensiat_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col021"
                    _Str_Value &= _GetString_EncryptByPassPhrase("Jensiat_TbTempTakafol", "Jensiat_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col030"
                    _Str_Value &= _GetString_EncryptByPassPhrase("Name_TbTempTakafol", "Name_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col020"
                    _Str_Value &= _GetString_EncryptByPassPhrase("Nesbat_TbTempTakafol", "Nesbat_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If
                If ._NFather_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col017"
                    _Str_Value &= _GetString_EncryptByPassPhrase("NFather_TbTempTakafol", "NFather_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If

                ' CodePrs is inserted only when non-zero. There is no _Update flag check in
                ' _Insert, so 0 is never written explicitly.
                If ._CodePrs_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col024"
                    _Str_Value &= _GetString_EncryptByPassPhrase("CodePrs_TbTempTakafol", "CodePrs_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If

                ' Unlike search and update, DeadAlive is inserted only when non-zero, with no
                ' _Update flag check. A record meant to hold 0 in Col500 gets no value for it from
                ' this statement.
                If ._DeadAlive_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col500"
                    _Str_Value &= _GetString_EncryptByPassPhrase("DeadAlive_TbTempTakafol", "DeadAlive_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                ' Lawful follows the same non-zero-only rule as DeadAlive when inserting.
                If ._Lawful_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col501"
                    _Str_Value &= _GetString_EncryptByPassPhrase("Lawful_TbTempTakafol", "Lawful_TbTempTakafol", _TypeItem._Insert_Value)
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If
            Else
                ' Plain path: each value is just its parameter placeholder, for example
                ' "@Code_TbTempTakafol". It is used when a target type is forced or
                ' _Current_DataBase is neither Network nor Local_SqlExperss.
                If ._Code_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col018"
                    _Str_Value &= "@Code_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                If ._OccupationState_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col022"
                    _Str_Value &= "@OccupationState_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col023"
                    _Str_Value &= "@Status_Taahol_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col019"
                    _Str_Value &= "@DtBorn_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col016"
                    _Str_Value &= "@Family_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                If ._Jensiat_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col021"
                    _Str_Value &= "@Jensiat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col030"
                    _Str_Value &= "@Name_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col020"
                    _Str_Value &= "@Nesbat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If
                If ._NFather_TbTempTakafol <> String.Empty Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col017"
                    _Str_Value &= "@NFather_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If
                ' Col024 is filled here only for a non-zero CodePrs. _Delete_Prs later removes
                ' rows by this same column.
                If ._CodePrs_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col024"
                    _Str_Value &= "@CodePrs_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If

                If ._DeadAlive_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col500"
                    _Str_Value &= "@DeadAlive_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                If ._Lawful_TbTempTakafol <> 0 Then 'Only In DataEntery And Update Mode Not In Search
                    If _IsFirstItem = True Then _Str_Field &= ","
                    If _IsFirstItem = True Then _Str_Value &= ","
                    _IsFirstItem = True
                    _Str_Field &= "Col501"
                    _Str_Value &= "@Lawful_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If
                ' Only a caller asking for _TypeDataBase.Send may also supply Col025. In every
                ' other case the ID column is left out of the statement.
                If _Var_TypeDatabase = _TypeDataBase.Send Then

                    ' A zero ID is still left out even for Send. Only a non-zero ID is written.
                    If ._ID_TbTempTakafol <> 0 Then 'Only In Import Database From Send.mdf
                        If _IsFirstItem = True Then _Str_Field &= ","
                        If _IsFirstItem = True Then _Str_Value &= ","
                        _IsFirstItem = True
                        _Str_Field &= "Col025"
                        _Str_Value &= "@ID_TbTempTakafol"
                        _clsDataBase._lstParameterName.Add("@ID_TbTempTakafol")
                        _clsDataBase._lstParameterValue.Add(._ID_TbTempTakafol)
                    End If

                End If
            End If
        End With

        ' Closes the column list and the value list. With Jensiat 2 and Name "A" filled, the plain
        ' path builds "Insert Into Tb79 ( Col021,Col030 ) Values (
        ' @Jensiat_TbTempTakafol,@Name_TbTempTakafol)".
        If _IsFirstItem = True Then
            _clsDataBase._StrSql &= _Str_Field & " ) Values ( " & _Str_Value & ")"
        End If

        ' The database passed to _InsertData depends on _Current_DataBase alone: Network or
        ' Local_SqlExperss gives None, and anything else gives FromTemp. _Var_TypeDatabase only
        ' chose which path built the text.
        Return _clsDataBase._InsertData(CType(IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp), _TypeDataBase), _StrPath)

    End Function

    ''' <summary>
    ''' Builds "Update Tb79 Set ..." for the fields to change and limits it to the row whose Col025
    ''' equals _info's ID, then runs it with _ExecuteData. A field is included when it holds a value
    ''' or when its _Update flag is _Updated._Yes, which is how a caller writes an empty string or
    ''' zero back to a column.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbTempTakafolData.InfoTable _
                            , Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None) As Boolean

        Dim _clsDataBase As New ClsDataBase
        ' Assignments are appended straight onto the SQL text, separated by commas, and the WHERE
        ' clause is added after the last one.
        _clsDataBase._StrSql = "Update Tb79 Set "
        ' True once the first assignment has been written. Each later assignment is preceded by a
        ' comma, so the text never starts with or contains an empty comma item.
        Dim _IsFirstItem As Boolean = False

        With _info

            '================
            '=====[Data Access]
            '================
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' Example: Code "" with _Update_Code_TbTempTakafol = _Updated._Yes still adds
                ' Col018 and binds "", which clears it. Code "" without the flag leaves Col018
                ' unchanged.
                If ._Code_TbTempTakafol <> String.Empty Or ._Update_Code_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    ' On this path the helper returns the whole assignment for column Col018 in
                    ' _Update_Value mode. The parameter registered next must be named "@" plus the
                    ' helper's second argument.
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col018", "Code_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                If ._OccupationState_TbTempTakafol <> 0 Or ._Update_OccupationState_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col022", "OccupationState_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Or ._Update_Status_Taahol_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col023", "Status_Taahol_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Or ._Update_DtBorn_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col019", "DtBorn_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Or ._Update_Family_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col016", "Family_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                If ._Jensiat_TbTempTakafol <> 0 Or ._Update_Jensiat_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col021", "Jensiat_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Or ._Update_Name_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col030", "Name_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                ' NFather comes before Nesbat in this method, while _Insert and the searches put
                ' Nesbat first. The parameter lists follow whichever order the SQL text uses.
                If ._NFather_TbTempTakafol <> String.Empty Or ._Update_NFather_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col017", "NFather_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Or ._Update_Nesbat_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col020", "Nesbat_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If

                ' CodePrs has no _Update flag check, so Update can change Col024 to another
                ' non-zero value but cannot set it to 0.
                If ._CodePrs_TbTempTakafol <> 0 Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col024", "CodePrs_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If

                ' DeadAlive is written when non-zero, or when its flag is _Updated._Yes. The flag
                ' is what allows a stored value to be changed back to 0.
                If ._DeadAlive_TbTempTakafol <> 0 Or ._Update_DeadAlive_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col500", "DeadAlive_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                If ._Lawful_TbTempTakafol <> 0 Or ._Update_Lawful_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= _GetString_EncryptByPassPhrase("Col501", "Lawful_TbTempTakafol", _TypeItem._Update_Value)
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If
            Else
                ' Plain path: the same fields in the same order, written as literal "ColNNN=@Name"
                ' assignments.
                If ._Code_TbTempTakafol <> String.Empty Or ._Update_Code_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    ' For example, Code "A1" gives "Update Tb79 Set Col018=@Code_TbTempTakafol"
                    ' before the WHERE is added.
                    _clsDataBase._StrSql &= "Col018=@Code_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Code_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Code_TbTempTakafol)
                End If
                If ._OccupationState_TbTempTakafol <> 0 Or ._Update_OccupationState_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col022=@OccupationState_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@OccupationState_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._OccupationState_TbTempTakafol)
                End If
                If ._Status_Taahol_TbTempTakafol <> 0 Or ._Update_Status_Taahol_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col023=@Status_Taahol_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Status_Taahol_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Status_Taahol_TbTempTakafol)
                End If
                If ._DtBorn_TbTempTakafol <> String.Empty Or ._Update_DtBorn_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col019=@DtBorn_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DtBorn_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DtBorn_TbTempTakafol)
                End If
                If ._Family_TbTempTakafol <> String.Empty Or ._Update_Family_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col016=@Family_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Family_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Family_TbTempTakafol)
                End If
                If ._Jensiat_TbTempTakafol <> 0 Or ._Update_Jensiat_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col021=@Jensiat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Jensiat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Jensiat_TbTempTakafol)
                End If
                If ._Name_TbTempTakafol <> String.Empty Or ._Update_Name_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col030=@Name_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Name_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Name_TbTempTakafol)
                End If
                If ._NFather_TbTempTakafol <> String.Empty Or ._Update_NFather_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col017=@NFather_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@NFather_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._NFather_TbTempTakafol)
                End If
                If ._Nesbat_TbTempTakafol <> 0 Or ._Update_Nesbat_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col020=@Nesbat_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Nesbat_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Nesbat_TbTempTakafol)
                End If
                ' Same non-zero-only rule for CodePrs as on the helper path.
                If ._CodePrs_TbTempTakafol <> 0 Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col024=@CodePrs_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._CodePrs_TbTempTakafol)
                End If
                If ._DeadAlive_TbTempTakafol <> 0 Or ._Update_DeadAlive_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col500=@DeadAlive_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@DeadAlive_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._DeadAlive_TbTempTakafol)
                End If
                If ._Lawful_TbTempTakafol <> 0 Or ._Update_Lawful_TbTempTakafol = _Updated._Yes Then 'Only In DataEntery Mode Not In Search
                    If _IsFirstItem = True Then _clsDataBase._StrSql &= ","
                    _IsFirstItem = True
                    _clsDataBase._StrSql &= "Col501=@Lawful_TbTempTakafol"
                    _clsDataBase._lstParameterName.Add("@Lawful_TbTempTakafol")
                    _clsDataBase._lstParameterValue.Add(._Lawful_TbTempTakafol)
                End If

            End If

            ' The statement runs only when at least one assignment was written. The ID is always
            ' matched as plain text "Col025=@ID_TbTempTakafol" and is bound last, after every SET
            ' parameter. When nothing is to be set, no SQL runs and the function ends without an
            ' explicit Return, which gives the Boolean default False.
            If _IsFirstItem = True Then
                _clsDataBase._StrSql &= " Where Col025=@ID_TbTempTakafol"
                _clsDataBase._lstParameterName.Add("@ID_TbTempTakafol")
                _clsDataBase._lstParameterValue.Add(._ID_TbTempTakafol)
                ' The result is _ExecuteData's Boolean. The database is None for Network or
                ' Local_SqlExperss and FromTemp otherwise, whatever _Var_TypeDataBase was.
                Return _clsDataBase._ExecuteData(CType(IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp), _TypeDataBase))
            End If
        End With

    End Function

    ''' <summary>
    ''' Deletes the rows whose Col025 equals _Nserial and returns _ExecuteData's Boolean result.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None) As Boolean
        Dim _clsDataBase As New ClsDataBase
        _clsDataBase._StrSql = "Delete From Tb79 Where "
        ' The ID match is written as plain text, with no helper call, matching how the other
        ' methods in this class write Col025.
        _clsDataBase._StrSql &= "Col025=@ID_TbTempTakafol"
        _clsDataBase._lstParameterName.Add("@ID_TbTempTakafol")
        _clsDataBase._lstParameterValue.Add(_Nserial)
        ' The database is chosen from _Current_DataBase alone, as in _Update: None for Network or
        ' Local_SqlExperss, FromTemp otherwise.
        Return _clsDataBase._ExecuteData(CType(IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp), _TypeDataBase))

    End Function

    ''' <summary>
    ''' Deletes every row of Tb79 whose Col024 (shown as EmpID in _SearchView) equals nserial.
    ''' Several rows can be removed at once, and the result is _ExecuteData's Boolean.
    ''' </summary>
    Public Function _Delete_Prs(ByVal nserial As Long _
                            , Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None) As Boolean

        Dim _clsDataBase As New ClsDataBase
        _clsDataBase._StrSql &= " Delete From Tb79"
        _clsDataBase._StrSql &= " Where "

        ' This is the same path choice as in the other methods. It decides only how the Col024
        ' condition is written, not which database runs it.
        If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
            ' The condition text comes from _GetString_DecryptByPassPhrase in _Select_Condition
            ' mode, the same call _Search uses for a CodePrs filter, so a value found by search is
            ' matched here in the same way.
            _clsDataBase._StrSql &= _GetString_DecryptByPassPhrase("Col024", "CodePrs_TbTempTakafol", _TypeItem._Select_Condition, False)
        Else
            ' Plain equality on Col024, used when a target type is forced or _Current_DataBase is
            ' neither Network nor Local_SqlExperss.
            _clsDataBase._StrSql &= "Col024=@CodePrs_TbTempTakafol"
        End If
        ' Added once after the branch, since both ways of writing the condition use the same
        ' parameter name @CodePrs_TbTempTakafol.
        _clsDataBase._lstParameterName.Add("@CodePrs_TbTempTakafol")
        _clsDataBase._lstParameterValue.Add(nserial)

        ' The database is None for Network or Local_SqlExperss and FromTemp otherwise.
        ' _Var_TypeDataBase affects only the condition text above.
        Return _clsDataBase._ExecuteData(CType(IIf(_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss, _TypeDataBase.None, _TypeDataBase.FromTemp), _TypeDataBase))

    End Function

End Class
