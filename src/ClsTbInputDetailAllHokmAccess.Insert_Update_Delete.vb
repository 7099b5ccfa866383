' Builds and runs INSERT, UPDATE and DELETE statements on table Tb77 from a
' ClsTbInputDetailAllHokmData.InfoTable record or from key values, giving each finished SQL text
' and its matching parameter name and value lists to a new ClsDataBase. Each method first picks
' one of two forms. When no explicit target is passed and the current database is Network or
' Local_SqlExperss, values are wrapped in EncryptByPassPhrase or matched through
' DecryptByPassPhrase, and the Col1192 modification stamp is computed on the server from
' getdate(); otherwise plain parameters are used and the stamp comes from the local clock or from
' the record. Insert and update write only fields that differ from Nothing, and always append the
' stamp. Rows are found by Col1060 for update and single delete, and by Col1059 and Col2129 (plus
' Col1061) for the bulk deletes.
Partial Public Class ClsTbInputDetailAllHokmAccess



    ''' <summary>
    ''' Returns whatever ClsDataBase._InsertData reports. Each field is included only when it
    ''' compares unequal to Nothing, which in Visual Basic means its type's default, so a field
    ''' holding 0 or an empty string is left out of both the column list and the value list rather
    ''' than stored.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbInputDetailAllHokmData.InfoTable _
             , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
         Optional ByVal _StrPath As String = "") As Long
        ' Each call builds its own ClsDataBase holding the SQL text and the two parameter lists.
        Dim _DataBase As New ClsDataBase
        ' The encrypted branch later prepends variable declarations in front of this text, so the
        ' insert is not necessarily the start of the batch.
        _DataBase._StrSql = "Insert Into Tb77 ( "

        ' Column names and value expressions are collected separately and joined at the end in the
        ' same order, so the nth column lines up with the nth value.
        Dim _Strfields As String = String.Empty
        Dim _StrValues As String = String.Empty

        ' _Build records whether an entry has already been written, so a comma goes only between
        ' entries and never before the first one.
        Dim _Build As Boolean = False
        With _info
            ' Encrypted form: chosen only when the caller gives no explicit target and the current
            ' database is Network or Local_SqlExperss. The same condition is evaluated again when
            ' choosing the target for _InsertData.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
    And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
    Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The first field assigns rather than appends because nothing can precede it;
                ' later fields append, with a comma first when _Build is already set.
                If ._CodePardakht <> Nothing Then
                    _Build = True
                    _Strfields = "Col377"
                    _StrValues &= _GetString_EncryptByPassPhrase("CodePardakht", "CodePardakht", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@CodePardakht")
                    _DataBase._lstParameterValue.Add(._CodePardakht)
                End If

                If ._Fi <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col379"
                    _StrValues &= _GetString_EncryptByPassPhrase("Fi", "Fi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Fi")
                    _DataBase._lstParameterValue.Add(._Fi)
                End If

                If ._ID_TbPrs <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col1059"
                    _StrValues &= _GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbPrs")
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Sal_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col1193"
                    _StrValues &= _GetString_EncryptByPassPhrase("Sal_TbInputDetailAllHokm", "Sal_TbInputDetailAllHokm", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Sal_TbInputDetailAllHokm)
                End If

                If ._Score <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col380"
                    ' Score does not go through the helper: the parameter has each '/' replaced by
                    ' '.', is converted to nvarchar(max), then encrypted inline with
                    ' ClsDataBase._Keys written into the SQL text.
                    _StrValues &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@Score,'/','.')))"
                    _DataBase._lstParameterName.Add("@Score")
                    ' A string form containing E is scientific notation. It is rewritten as a
                    ' plain decimal digit string before being sent, so the server-side REPLACE and
                    ' convert receive ordinary digits.
                    If Not CType(._Score, String).Contains("E") Then
                        _DataBase._lstParameterValue.Add(._Score)
                    Else
                        ' Sign prefix: a negative score starts the result with -0., any other with
                        ' 0.
                        Dim _Str As String = If(_info._Score.ToString.StartsWith("-"), "-0.", "0.")
                        ' Adds one zero fewer than the exponent's magnitude. For 1.5E-05 the
                        ' exponent part is -05, so the loop runs 5 - 1 = 4 times and the string
                        ' becomes 0.0000.
                        For i As Integer = 1 To _info._Score.ToString.Split("E")(1) * -1 - 1
                            _Str &= "0"
                        Next
                        ' Appends the mantissa with its point, any '/', and its sign removed. 1.5
                        ' becomes 15, so 1.5E-05 gives 0.000015, and -2.5E-03 gives -0.00 followed
                        ' by 25, that is -0.0025.
                        _Str = _Str & _info._Score.ToString.Split("E")(0).Replace(".", "").Replace("/", "").Replace("-", "").ToLower
                        _DataBase._lstParameterValue.Add(_Str.Replace("/", "."))
                    End If
                End If

                If ._Serial <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col1061"
                    _StrValues &= _GetString_EncryptByPassPhrase("Serial", "Serial", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Serial")
                    _DataBase._lstParameterValue.Add(._Serial)
                End If

                If ._Type_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col2129"
                    _StrValues &= _GetString_EncryptByPassPhrase("Type_TbInputDetailAllHokm", "Type_TbInputDetailAllHokm", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Type_TbInputDetailAllHokm)
                End If
                'StrDate
                If _Build = True Then
                    ' Col1192, the modification stamp, is appended unconditionally. This leaves
                    ' _Build True in every case, so the statement always has at least one column.
                    _Strfields &= ","
                    _StrValues &= ","
                End If
                _Build = True
                ' Each prepend lands in front of the existing text, so these four lines are
                ' written in reverse of run order: declare @date, set @date=getdate(), declare
                ' @strdate, set @strdate, then the insert. The stamp is yyyyMMddHHmmss followed by
                ' four millisecond digits (hour 14, minute 7, second 9, millisecond 123 end it in
                ' ...1407090123). Hour is cast to bigint because hour 22 or later times 100000000
                ' exceeds the int range.
                _DataBase._StrSql = " set @strdate=year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+DATEPART(HOUR,@date)*CAST(100000000 AS bigint)+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)" & _DataBase._StrSql
                _DataBase._StrSql = " declare @strdate  nvarchar(max);" & _DataBase._StrSql
                _DataBase._StrSql = " set @date=getdate()" & _DataBase._StrSql
                _DataBase._StrSql = " declare @date  datetime;" & _DataBase._StrSql
                _Strfields &= "Col1192"
                ' The helper is given the name StrDate, the variable declared above, and no
                ' parameter is added for it because the server computes the value.
                _StrValues &= _GetString_EncryptByPassPhrase("Col1192", "StrDate", ClsGlobal._TypeItem._Insert_Value)
            Else

                ' Plain form: each present field is sent as its own parameter, with no server-side
                ' encryption.
                If ._CodePardakht <> Nothing Then
                    _Build = True
                    _Strfields = "Col377"
                    _StrValues = "@CodePardakht"
                    _DataBase._lstParameterName.Add("@CodePardakht")
                    _DataBase._lstParameterValue.Add(._CodePardakht)
                End If

                If ._Fi <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col379"
                    _StrValues &= "@Fi"
                    _DataBase._lstParameterName.Add("@Fi")
                    _DataBase._lstParameterValue.Add(._Fi)
                End If

                If ._ID_TbPrs <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col1059"
                    _StrValues &= "@ID_TbPrs"
                    _DataBase._lstParameterName.Add("@ID_TbPrs")
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Sal_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col1193"
                    _StrValues &= "@Sal_TbInputDetailAllHokm"
                    _DataBase._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Sal_TbInputDetailAllHokm)
                End If

                If ._Score <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col380"
                    ' Here Score is stored as numeric(18,11) after the same '/' to '.'
                    ' replacement, so the text sent has to convert to a number. The E-notation
                    ' rewrite below supplies plain digits for that.
                    _StrValues &= " convert(numeric(18,11),REPLACE(@Score,'/','.'))"
                    _DataBase._lstParameterName.Add("@Score")
                    If Not CType(._Score, String).Contains("E") Then
                        _DataBase._lstParameterValue.Add(._Score)
                    Else
                        Dim _Str As String = If(_info._Score.ToString.StartsWith("-"), "-0.", "0.")
                        For i As Integer = 1 To _info._Score.ToString.Split("E")(1) * -1 - 1
                            _Str &= "0"
                        Next
                        _Str = _Str & _info._Score.ToString.Split("E")(0).Replace(".", "").Replace("/", "").Replace("-", "").ToLower
                        _DataBase._lstParameterValue.Add(_Str.Replace("/", "."))
                    End If
                End If

                If ._Serial <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col1061"
                    _StrValues &= "@Serial"
                    _DataBase._lstParameterName.Add("@Serial")
                    _DataBase._lstParameterValue.Add(._Serial)
                End If

                If ._Type_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _Strfields &= ","
                        _StrValues &= ","
                    End If
                    _Build = True
                    _Strfields &= "Col2129"
                    _StrValues &= "@Type_TbInputDetailAllHokm"
                    _DataBase._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Type_TbInputDetailAllHokm)
                End If



                ' Same unconditional stamp column as in the encrypted branch.
                If _Build = True Then
                    _Strfields &= ","
                    _StrValues &= ","
                End If
                _Build = True
                _Strfields &= "Col1192"
                _StrValues &= "@DtTimeModified"
                _DataBase._lstParameterName.Add("@DtTimeModified")
                ' Here the stamp is built on the client from Now, using the same digit layout as
                ' the server formula.
                Dim _DtNow As DateTime = Now
                ' The year, month and day multipliers are Long literals and the hour multiplier is
                ' written 100000000L, so no term overflows Integer. Minute, second and millisecond
                ' terms stay within the Integer range.
                _DataBase._lstParameterValue.Add(_DtNow.Year * 100000000000000 + _DtNow.Month * 1000000000000 + _DtNow.Day * 10000000000 + _DtNow.Hour * 100000000L + _DtNow.Minute * 1000000 + _DtNow.Second * 10000 + _DtNow.Millisecond)

            End If
        End With
        ' Closes the column list and adds the Values list. Given the unconditional stamp column,
        ' this always runs.
        If _Build = True Then
            _DataBase._StrSql &= _Strfields & " ) Values ( " & _StrValues & ")"
        End If
        ' When the encrypted condition holds, the target is None, which then equals the caller's
        ' value. So the caller's _Var_TypeDataBase is what reaches _InsertData in every case.
        Return _DataBase._InsertData(IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
                    And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                    Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss), ClsGlobal._TypeDataBase.None, _Var_TypeDataBase), _StrPath, False)
    End Function

    ''' <summary>
    ''' Builds a SET list of the present fields plus the stamp, and updates the row whose Col1060
    ''' equals the record's _ID_TbInputDetailAllHokm. Returns the _ExecuteData result, or Nothing
    ''' (False) when no SET entry was built.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbInputDetailAllHokmData.InfoTable _
  , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase =
        ClsGlobal._TypeDataBase.None,
        Optional ByVal _StrPath As String = "") As Boolean
        Dim _DataBase As New ClsDataBase
        ' Unlike insert, each field is written directly into the SQL as an assignment, so commas
        ' go into _StrSql itself.
        _DataBase._StrSql = "Update Tb77 Set "

        Dim _Build As Boolean = False
        With _info
            ' Same encrypted-form test as in _Insert. Here the helper is called with
            ' _Update_Value, so it produces a column assignment rather than a bare value.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
    And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
    Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._CodePardakht <> Nothing Then
                    _Build = True
                    _DataBase._StrSql &= _GetString_EncryptByPassPhrase("Col377", "CodePardakht", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@CodePardakht")
                    _DataBase._lstParameterValue.Add(._CodePardakht)
                End If

                If ._Fi <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= _GetString_EncryptByPassPhrase("Col379", "Fi", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Fi")
                    _DataBase._lstParameterValue.Add(._Fi)
                End If

                If ._ID_TbPrs <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= _GetString_EncryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@ID_TbPrs")
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Sal_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= _GetString_EncryptByPassPhrase("Col1193", "Sal_TbInputDetailAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Sal_TbInputDetailAllHokm)
                End If

                If ._Score <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    ' As in _Insert, Score is encrypted inline after '/' is turned into '.',
                    ' rather than through the helper.
                    _DataBase._StrSql &= "Col380=EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@Score,'/','.')))"
                    _DataBase._lstParameterName.Add("@Score")
                    If Not CType(._Score, String).Contains("E") Then
                        _DataBase._lstParameterValue.Add(._Score)
                    Else
                        Dim _Str As String = If(_info._Score.ToString.StartsWith("-"), "-0.", "0.")
                        For i As Integer = 1 To _info._Score.ToString.Split("E")(1) * -1 - 1
                            _Str &= "0"
                        Next
                        _Str = _Str & _info._Score.ToString.Split("E")(0).Replace(".", "").Replace("/", "").Replace("-", "").ToLower
                        _DataBase._lstParameterValue.Add(_Str.Replace("/", "."))
                    End If
                End If

                If ._Serial <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= _GetString_EncryptByPassPhrase("Col1061", "Serial", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Serial")
                    _DataBase._lstParameterValue.Add(._Serial)
                End If

                If ._Type_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= _GetString_EncryptByPassPhrase("Col2129", "Type_TbInputDetailAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _DataBase._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Type_TbInputDetailAllHokm)
                End If
                ' The comma goes before the stamp assignment, which is always the last SET entry.
                If _Build = True Then
                    _DataBase._StrSql &= ","
                End If
                _Build = True
                ' The declarations are prepended after the SET list is built. The batch therefore
                ' runs declare @date, set @date, declare @strdate, set @strdate, and only then
                ' Update Tb77 Set.
                _DataBase._StrSql = " set @strdate=year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+DATEPART(HOUR,@date)*CAST(100000000 AS bigint)+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)" & _DataBase._StrSql
                _DataBase._StrSql = " declare @strdate  nvarchar(max);" & _DataBase._StrSql
                _DataBase._StrSql = " set @date=getdate()" & _DataBase._StrSql
                _DataBase._StrSql = " declare @date  datetime;" & _DataBase._StrSql
                ' Col1192 is assigned from the server-computed @strdate, so its time comes from
                ' the database clock rather than the client's.
                _DataBase._StrSql &= _GetString_EncryptByPassPhrase("Col1192", "StrDate", ClsGlobal._TypeItem._Update_Value)

            Else

                ' Plain form: column=@parameter pairs, with values passed unencrypted.
                If ._CodePardakht <> Nothing Then
                    _Build = True
                    _DataBase._StrSql &= "Col377=@CodePardakht"
                    _DataBase._lstParameterName.Add("@CodePardakht")
                    _DataBase._lstParameterValue.Add(._CodePardakht)
                End If

                If ._Fi <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= "Col379=@Fi"
                    _DataBase._lstParameterName.Add("@Fi")
                    _DataBase._lstParameterValue.Add(._Fi)
                End If

                If ._ID_TbPrs <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= "Col1059=@ID_TbPrs"
                    _DataBase._lstParameterName.Add("@ID_TbPrs")
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Sal_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= "Col1193=@Sal_TbInputDetailAllHokm"
                    _DataBase._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Sal_TbInputDetailAllHokm)
                End If

                If ._Score <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    ' Score is converted to numeric(18,11) after the '/' to '.' swap. The
                    ' E-notation branch below produces the plain digit string this conversion
                    ' needs.
                    _DataBase._StrSql &= "Col380=CONVERT(numeric(18,11),REPLACE(@Score,'/','.'))"
                    _DataBase._lstParameterName.Add("@Score")
                    If Not CType(._Score, String).Contains("E") Then
                        _DataBase._lstParameterValue.Add(._Score)
                    Else
                        Dim _Str As String = If(_info._Score.ToString.StartsWith("-"), "-0.", "0.")
                        For i As Integer = 1 To _info._Score.ToString.Split("E")(1) * -1 - 1
                            _Str &= "0"
                        Next
                        _Str = _Str & _info._Score.ToString.Split("E")(0).Replace(".", "").Replace("/", "").Replace("-", "").ToLower
                        _DataBase._lstParameterValue.Add(_Str.Replace("/", "."))
                    End If
                End If

                If ._Serial <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= "Col1061=@Serial"
                    _DataBase._lstParameterName.Add("@Serial")
                    _DataBase._lstParameterValue.Add(._Serial)
                End If

                If ._Type_TbInputDetailAllHokm <> Nothing Then
                    If _Build = True Then
                        _DataBase._StrSql &= ","
                    End If
                    _Build = True
                    _DataBase._StrSql &= "Col2129=@Type_TbInputDetailAllHokm"
                    _DataBase._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                    _DataBase._lstParameterValue.Add(._Type_TbInputDetailAllHokm)
                End If

                If _Build = True Then
                    _DataBase._StrSql &= ","
                End If
                _Build = True
                ' For a Local database or a Send target, the row is stamped from the client clock,
                ' using the same yyyyMMddHHmmss plus four-digit millisecond layout as the server
                ' formula.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local _
                                    Or _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    _DataBase._StrSql &= "Col1192=@DtTimeModified"
                    _DataBase._lstParameterName.Add("@DtTimeModified")
                    Dim _DtNow As DateTime = Now
                    _DataBase._lstParameterValue.Add(_DtNow.Year * 100000000000000 + _DtNow.Month * 1000000000000 + _DtNow.Day * 10000000000 + _DtNow.Hour * 100000000L + _DtNow.Minute * 1000000 + _DtNow.Second * 10000 + _DtNow.Millisecond)
                ElseIf _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
                                   And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                   Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                    _DataBase._StrSql = " set @date=getdate()" & _DataBase._StrSql
                    _DataBase._StrSql = " declare @date  datetime;" & _DataBase._StrSql
                    _DataBase._StrSql &= "Col1192= year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+DATEPART(HOUR,@date)*CAST(100000000 AS bigint)+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)"
                Else
                    ' Any other target keeps the stamp carried on the record: Col1192 is set to
                    ' _DtTimeModified_TbInputDetailAllHokm instead of the current time.
                    _DataBase._StrSql &= "Col1192=@DtTimeModified"
                    _DataBase._lstParameterName.Add("@DtTimeModified")
                    _DataBase._lstParameterValue.Add(._DtTimeModified_TbInputDetailAllHokm)
                End If

            End If
        End With
        If _Build = True Then
            ' The key column is compared as plain Col1060 in both forms, without the decrypt
            ' helper. Its parameter is added after every SET parameter, so names and values stay
            ' in matching order.
            _DataBase._StrSql &= " Where Col1060=@ID_TbInputDetailAllHokm"
            _DataBase._lstParameterName.Add("@ID_TbInputDetailAllHokm")
            _DataBase._lstParameterValue.Add(_info._ID_TbInputDetailAllHokm)

            ' For Network or Local_SqlExperss the caller's _Var_TypeDataBase is the execution
            ' target (None by default); otherwise the target is FromTemp.
            Return _DataBase._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                               Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                              _Var_TypeDataBase,
                                              ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Deletes the single row whose Col1060 equals nserial. The target depends only on the current
    ''' database: None on Network or Local_SqlExperss, FromTemp otherwise, whatever
    ''' _Var_TypeDataBase holds.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long _
    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase =
            ClsGlobal._TypeDataBase.None, _
         Optional ByVal _StrPath As String = "") As Boolean
        Dim _DataBase As New ClsDataBase

        With _DataBase
            ._StrSql &= " Delete From Tb77"
            ._StrSql &= " Where Col1060=@ID_TbInputDetailAllHokm"
            ' One name and one value, added in the same order so they pair by position.
            ._lstParameterName.Add("@ID_TbInputDetailAllHokm")
            ._lstParameterValue.Add(nserial)
            Return ._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                               ClsGlobal._TypeDataBase.None,
                                               ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
        End With
    End Function

    ''' <summary>
    ''' Deletes every Tb77 row matching one ID_TbPrs and one input type, which can be several rows,
    ''' unlike _Delete.
    ''' </summary>
    Public Function _Delete_By_ID_TbPrs(ByVal nserial As Long _
, ByVal _Type As ClsGlobal._type_InputHokm _
    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase =
                     ClsGlobal._TypeDataBase.None, _
         Optional ByVal _StrPath As String = "") As Boolean
        Dim _DataBase As New ClsDataBase

        With _DataBase
            ._StrSql &= " Delete From Tb77"
            ' In the encrypted form, _Insert writes Col1059 and Col2129 through
            ' EncryptByPassPhrase. So these conditions are built by the decrypt helper instead of
            ' comparing the columns directly.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
          And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
          Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ._StrSql &= " and " & _GetString_DecryptByPassPhrase("Col2129", "Type_TbInputDetailAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                ' Plain form compares the stored columns directly with the parameters.
                ._StrSql &= " Where Col1059=@ID_TbPrs"
                ._StrSql &= " and Col2129=@Type_TbInputDetailAllHokm"
            End If
            ' Names and values are appended in the same order, so position i in one list matches
            ' position i in the other. The same two parameters serve both forms of WHERE clause,
            ' and _Type is passed as its enum value.
            ._lstParameterName.Add("@ID_TbPrs")
            ._lstParameterName.Add("@Type_TbInputDetailAllHokm")
            ._lstParameterValue.Add(nserial)
            ._lstParameterValue.Add(_Type)
            ' Unlike _Delete, the caller's target is passed on Network or Local_SqlExperss;
            ' otherwise FromTemp is used.
            Return ._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                               _Var_TypeDataBase,
                                               ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
        End With
    End Function

    ''' <summary>
    ''' Narrows _Delete_By_ID_TbPrs with Col1061, so only rows with the given serial as well as the
    ''' given ID_TbPrs and type are removed. It uses the same choice between encrypted and plain
    ''' form.
    ''' </summary>
    Public Function _Delete_By_ID_TbPrs_Serial(ByVal nserial_ID_TbPrs As Long _
, ByVal _serial As Long _
, ByVal _Type As ClsGlobal._type_InputHokm _
    , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase =
                     ClsGlobal._TypeDataBase.None, _
         Optional ByVal _StrPath As String = "") As Boolean
        Dim _DataBase As New ClsDataBase

        With _DataBase
            ._StrSql &= " Delete From Tb77"
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None _
          And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
          Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' Three decrypt-helper conditions joined by and, one for each parameter added
                ' below.
                ._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ._StrSql &= " and " & _GetString_DecryptByPassPhrase("Col1061", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ._StrSql &= " and " & _GetString_DecryptByPassPhrase("Col2129", "Type_TbInputDetailAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                ._StrSql &= " Where Col1059=@ID_TbPrs"
                ._StrSql &= " and Col1061=@Serial"
                ._StrSql &= " and Col2129=@Type_TbInputDetailAllHokm"
            End If

            ' Three names, then three values in the same order, keeping the two lists aligned by
            ' position.
            ._lstParameterName.Add("@ID_TbPrs")
            ._lstParameterName.Add("@Serial")
            ._lstParameterName.Add("@Type_TbInputDetailAllHokm")
            ._lstParameterValue.Add(nserial_ID_TbPrs)
            ._lstParameterValue.Add(_serial)
            ._lstParameterValue.Add(_Type)
            ' Target choice is the same as in _Delete_By_ID_TbPrs.
            Return ._ExecuteData(IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network _
                                Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss,
                                               _Var_TypeDataBase,
                                               ClsGlobal._TypeDataBase.FromTemp), _StrPath, False)
        End With
    End Function

End Class
