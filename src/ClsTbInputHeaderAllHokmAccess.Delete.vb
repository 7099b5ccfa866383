' Deletes rows from Tb37. Each method fills a fresh ClsDataBase with SQL text and with parameter
' names and values, then returns the Boolean from its _ExecuteData. The methods differ in how rows
' are chosen: by Col382 alone, by Col381 together with Col2130, by any mix of fields set on an
' InfoTable, or, on the Transfer database, by Col381 having no match in Tb22. The methods share no
' state, but most of them read _Current_DataBase to pick the target database. When no target is
' passed and the current database is Network or Local_SqlExperss, the Col381 and Col606 conditions
' come from ClsGlobal._GetString_DecryptByPassPhrase rather than from plain equality text.
Imports Janus.Windows.GridEX
Imports misarel.Class_DD_MD_Masterfiles
Imports misarel.ClsGlobal

Partial Public Class ClsTbInputHeaderAllHokmAccess
    Public Function _Delete(ByVal nserial As Long _
                                                 , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                                 , Optional ByVal _StrPath As String = "") As Boolean
        ' A new ClsDataBase is made for each call, so the SQL text and parameter lists start empty
        ' and the &= appends build one statement.
        Dim _ClsDataBase As New ClsDataBase
        With _ClsDataBase
            ._StrSql &= " Delete From Tb37"
            ._StrSql &= " Where Col382=@Col382"
            ' Names and values are added in pairs, so each name sits at the same index as its
            ' value.
            ._lstParameterName.Add("@Col382")
            ._lstParameterValue.Add(nserial)

            ' The target depends only on _Current_DataBase: Network or Local_SqlExperss gives
            ' None, and any other value gives FromTemp.
            Return ._ExecuteData(CType(IIf(_Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                           Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                           ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), ClsGlobal._TypeDataBase), _StrPath, False)
        End With
    End Function
    Public Function _Delete_By_Prs(ByVal nserial As Long _
                                                , ByVal _Type As ClsGlobal._type_InputHokm _
                                                , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                                , Optional ByVal _StrPath As String = "") As Boolean
        Dim _ClsDataBase As New ClsDataBase
        With _ClsDataBase
            ._StrSql &= " Delete From Tb37"
            ' The helper supplies the condition text only when the caller passed no target and the
            ' current database is Network or Local_SqlExperss. For example, passing Transfer while
            ' on Network falls through to the plain "Col381=@ID_TbPrs" text.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (_Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ._StrSql &= " and " & ClsGlobal._GetString_DecryptByPassPhrase("Col2130", "Type_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                ._StrSql &= " Where Col381=@ID_TbPrs"
                ._StrSql &= " and Col2130=@Type_TbInputHeaderAllHokm"
            End If
            ' Both branches bind the same two parameter names, so the helper's text is given those
            ' names and is expected to refer to them.
            ._lstParameterName.Add("@ID_TbPrs")
            ._lstParameterName.Add("@Type_TbInputHeaderAllHokm")
            ._lstParameterValue.Add(nserial)
            ' The enum _Type is added to the value list as it stands, with no conversion in this
            ' code.
            ._lstParameterValue.Add(_Type)
            ' An explicit target always wins. With None, Network or Local_SqlExperss maps to None
            ' and anything else maps to FromTemp; for example, None while on Local gives FromTemp.
            Dim _type_ As ClsGlobal._TypeDataBase = CType(IIf(_Var_TypeDataBase <> ClsGlobal._TypeDataBase.None, _Var_TypeDataBase, IIf(_Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                          Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                          ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp)), ClsGlobal._TypeDataBase)

            Return ._ExecuteData(_type_, _StrPath, False)
        End With
    End Function
    Public Function _Delete_Item(ByVal info As ClsTbInputHeaderAllHokmData.InfoTable _
                                                 , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                                                 , Optional ByVal _StrPath As String = "") As Boolean
        Dim _ClsDataBase As New ClsDataBase
        With _ClsDataBase
            ' _fBool records whether any condition has been added yet, so later conditions know
            ' when to insert " And ".
            Dim _fBool As Boolean = False
            Dim _strCondition As String = String.Empty
            ._StrSql &= " Delete From Tb37"
            _fBool = False
            _strCondition = String.Empty
            With info
                ' Zero or an empty string means "not set", so a row cannot be matched on a code of
                ' 0 or on an empty text value.
                If ._Code <> 0 Then
                    _fBool = True
                    _strCondition &= "Col383=@Col383"
                    _ClsDataBase._lstParameterName.Add("@Col383")
                    _ClsDataBase._lstParameterValue.Add(._Code)
                End If

                If ._DtEjra <> String.Empty Then
                    ' " And " goes in only before the second and later conditions. For example,
                    ' _Code = 3 and _Post = "A" give "Col383=@Col383 And Col603=@Col603".
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    _strCondition &= "Col378=@Col378"
                    _ClsDataBase._lstParameterName.Add("@Col378")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If

                If ._ID_TbInputHeaderAllHokm <> 0 Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    _strCondition &= "Col382=@Col382"
                    _ClsDataBase._lstParameterName.Add("@Col382")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbInputHeaderAllHokm)
                End If

                If ._ID_TbPrs <> 0 Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    ' This uses the same test as _Delete_By_Prs, and @Col381 is bound in both
                    ' branches, so the helper's text must use that parameter name.
                    If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (_Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                        _strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col381", "Col381", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Else
                        _strCondition &= "Col381=@Col381"
                    End If
                    _ClsDataBase._lstParameterName.Add("@Col381")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Post <> String.Empty Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    _strCondition &= "Col603=@Col603"
                    _ClsDataBase._lstParameterName.Add("@Col603")
                    _ClsDataBase._lstParameterValue.Add(._Post)
                End If

                If ._CodePost <> 0 Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    _strCondition &= "Col1190=@Col1190"
                    _ClsDataBase._lstParameterName.Add("@Col1190")
                    _ClsDataBase._lstParameterValue.Add(._CodePost)
                End If

                If ._RotbehShoghli <> String.Empty Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    _strCondition &= "Col604=@Col604"
                    _ClsDataBase._lstParameterName.Add("@Col604")
                    _ClsDataBase._lstParameterValue.Add(._RotbehShoghli)
                End If

                If ._PerfectTalent <> String.Empty Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    _strCondition &= "Col2137=@Col2137"
                    _ClsDataBase._lstParameterName.Add("@Col2137")
                    _ClsDataBase._lstParameterValue.Add(._PerfectTalent)
                End If

                ' _Serial maps to Col606, which is also half of the joined key compared in the
                ' _NotExistCodePardakht case below.
                If ._Serial <> String.Empty Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    ' Like Col381, Col606 takes its condition text from the helper under the same
                    ' database test, with @Col606 bound either way.
                    If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (_Current_DataBase = ClsGlobal._TypeDataBase.Network Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                        _strCondition &= ClsGlobal._GetString_DecryptByPassPhrase("Col606", "Col606", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    Else
                        _strCondition &= "Col606=@Col606"
                    End If
                    _ClsDataBase._lstParameterName.Add("@Col606")
                    _ClsDataBase._lstParameterValue.Add(._Serial)
                End If

                If ._Tabaghe <> String.Empty Then
                    If _fBool = True Then _strCondition &= " And "
                    _fBool = True
                    _strCondition &= "Col605=@Col605"
                    _ClsDataBase._lstParameterName.Add("@Col605")
                    _ClsDataBase._lstParameterValue.Add(._Tabaghe)
                End If
                ' _NotExistCodePardakht keeps only rows whose Col381 and Col606, joined as text,
                ' do not appear among Tb62's joined Col674 and Col695. For example, Col381 = 12
                ' and Col606 = "5" give "12|5".
                Select Case ._selection
                    Case ClsTbInputHeaderAllHokmData.Selection._NotExistCodePardakht
                        ' The selection condition joins with " And " after any field criteria, so
                        ' it narrows the rows they already match.
                        If _fBool = True Then _strCondition &= " And "
                        _fBool = True
                        _strCondition &= " convert(nvarchar(100)," & "Tb37.Col381)+ '|' + "
                        _strCondition &= " convert(nvarchar(100)," & "Tb37.Col606) "
                        _strCondition &= " Not in ( "
                        _strCondition &= " Select "
                        _strCondition &= " convert(nvarchar(100)," & "Tb62.Col674)+ '|' + "
                        _strCondition &= " convert(nvarchar(100)," & "Tb62.Col695) From "
                        ' The subquery reads all of Tb62 with no filter, so a pair present
                        ' anywhere in Tb62 keeps its Tb37 rows.
                        _strCondition &= "Tb62)"
                End Select

                ' When no field is set and no selection applies, no Where clause is added and the
                ' statement covers every row of Tb37.
                If _fBool = True Then _ClsDataBase._StrSql &= " Where " & _strCondition
            End With
            ' The target is chosen in the same way as in _Delete_By_Prs, so the caller's explicit
            ' target and the condition-text choice above stay consistent.
            Return ._ExecuteData(CType(IIf(_Var_TypeDataBase <> ClsGlobal._TypeDataBase.None, _Var_TypeDataBase, IIf(_Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                           Or _Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                           ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp)), ClsGlobal._TypeDataBase), _StrPath, False)
        End With
    End Function

    ''' <summary>
    ''' Removes header rows whose Col381 is not found in Tb22.Col170. It always runs against the
    ''' Transfer database, and compares Col381 as stored, since _Insert with a named target
    ''' writes plain values.
    ''' </summary>
    Public Function _Delete_All_Transfer(_strPath As String, Optional _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None) As Boolean
        ' Here the Transfer target is fixed in the call to _ExecuteData, and only _strPath passes
        ' through from the caller.
        Dim _ClsDataBase As New ClsDataBase
        With _ClsDataBase
            ._StrSql &= " Delete From Tb37"
            ' Col381 is compared as plain text with no helper condition, so the values in
            ' Tb22.Col170 must be stored in the same form as Col381.
            ._StrSql &= " Where Col381"
            ' The subquery has no filter, so a header row is kept as long as any Tb22 row carries
            ' its Col381 value.
            ._StrSql &= " not in ( Select Col170 From "
            ._StrSql &= "Tb22)"
            ' The result is whatever _ExecuteData returns for this single statement.
            Return ._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
        End With
    End Function
End Class
