''' <summary>
''' Reads and writes rows of the Tb_Eblagh table by building parameterized SQL from the values set
''' on an InfoTable record. Each method starts a fresh ClsDataBase, appends one clause and one named
''' parameter for each field that is not empty or zero, then hands the finished text to a
''' ClsDataBase read, insert or execute call. Empty strings, Nothing strings and zero IDs therefore
''' all mean "not given": they can never be searched for, inserted or written. The two search
''' methods return a filled result object, _Insert returns the Int64 from _InsertData or 0, and
''' _Update returns the Boolean from _ExecuteData. Parameter names and values are always added in
''' pairs, so the two lists stay in the same order.
''' </summary>
Public Class ClsEblaghAccess
    ''' <summary>
    ''' Builds a query that ANDs together an equality test for each set field of _info and returns
    ''' the matching Tb_Eblagh rows as a ClsEblaghData; with no field set there is no Where clause
    ''' and every row is returned.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsEblaghData.InfoTable) As ClsEblaghData
        Dim db As New ClsDataBase
        ' The column list comes from ClsEblaghData._GetSqlCommand, so the selected columns are the
        ' ones the result object expects.
        db._StrSql = " Select " & ClsEblaghData._GetSqlCommand() & " From Tb_Eblagh"
        Dim _strWhere As String = String.Empty
        ' Records whether any condition has been written yet, so " and " goes only between
        ' conditions and never before the first one.
        Dim _wh As Boolean = False
        With _info
            ' In Visual Basic a Nothing string compares equal to String.Empty, so a field left as
            ' Nothing is skipped just like an empty one.
            If ._Code <> String.Empty Then
                _wh = True
                _strWhere += "Code=@Code"
                db._lstParameterName.Add("@Code")
                db._lstParameterValue.Add(_info._Code)
            End If
            If ._DtSodor <> String.Empty Then
                ' For example, with only _Code = "A" and _DtStart = "B" set, the text becomes
                ' "Code=@Code and DtStart=@DtStart" and the parameter lists hold @Code, @DtStart
                ' with values "A", "B".
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "DtSodor=@DtSodor"
                db._lstParameterName.Add("@DtSodor")
                db._lstParameterValue.Add(_info._DtSodor)
            End If
            If ._DtStart <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "DtStart=@DtStart"
                db._lstParameterName.Add("@DtStart")
                db._lstParameterValue.Add(_info._DtStart)
            End If
            ' Zero stands for "no filter", so no search can match a row whose ID_TbEblagh is 0.
            If ._ID_TbEblagh <> 0 Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "ID_TbEblagh=@ID_TbEblagh"
                db._lstParameterName.Add("@ID_TbEblagh")
                ' Numeric filters are converted with CStr and passed as text, the same as the
                ' string fields.
                db._lstParameterValue.Add(CStr(_info._ID_TbEblagh))
            End If
            If ._ID_TbPrs <> 0 Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "ID_TbPrs=@ID_TbPrs"
                db._lstParameterName.Add("@ID_TbPrs")
                db._lstParameterValue.Add(CStr(_info._ID_TbPrs))
            End If
            If ._Maghta <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Maghta=@Maghta"
                db._lstParameterName.Add("@Maghta")
                db._lstParameterValue.Add(_info._Maghta)
            End If
            If ._PostGhabl <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "PostGhabl=@PostGhabl"
                db._lstParameterName.Add("@PostGhabl")
                db._lstParameterValue.Add(_info._PostGhabl)
            End If
            If ._PostJadid <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "PostJadid=@PostJadid"
                db._lstParameterName.Add("@PostJadid")
                db._lstParameterValue.Add(_info._PostJadid)
            End If
            If ._StatusGhabl <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "StatusGhabl=@StatusGhabl"
                db._lstParameterName.Add("@StatusGhabl")
                db._lstParameterValue.Add(_info._StatusGhabl)
            End If
            If ._StatusJadid <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "StatusJadid=@StatusJadid"
                db._lstParameterName.Add("@StatusJadid")
                db._lstParameterValue.Add(_info._StatusJadid)
            End If
            ' The Where keyword is added only when at least one condition was built, so an empty
            ' _info gives a plain select of the whole table.
            If _wh Then db._StrSql += " Where " & _strWhere
            ' Return sits inside the With block, so the method leaves as soon as the read
            ' finishes.
            Return db._ReadData(New ClsEblaghData, ClsGlobal._TypeDataBase.None, "", False)
        End With
    End Function
    ''' <summary>
    ''' Works like _Search, but also joins Tb22 on ID_TbPrs and can filter on Tb22 columns,
    ''' returning a ClsEblaghView.
    ''' </summary>
    Public Function _SearchView(ByVal _info As ClsEblaghView.InfoTable) As ClsEblaghView
        Dim db As New ClsDataBase
        db._StrSql = " Select " & ClsEblaghView._GetSqlCommand() & " From Tb_Eblagh"
        ' An inner join keeps only Tb_Eblagh rows whose ID_TbPrs matches a Tb22 row; rows with no
        ' match never appear, even when no filter is set.
        db._StrSql &= " inner join Tb22 on "
        db._StrSql &= "Tb22.ID_TbPrs="
        db._StrSql &= "Tb_Eblagh.ID_TbPrs"
        Dim _strWhere As String = String.Empty
        Dim _wh As Boolean = False
        With _info
            If ._Code <> String.Empty Then
                _wh = True
                ' Columns are prefixed with their table because ID_TbPrs exists in both joined
                ' tables, as the join shows; a bare name could be ambiguous.
                _strWhere += "Tb_Eblagh.Code=@Code"
                db._lstParameterName.Add("@Code")
                db._lstParameterValue.Add(_info._Code)
            End If
            If ._DtMadrak <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                ' The parameter is named after the Tb22 column it is compared with, not after the
                ' InfoTable field that supplies its value.
                _strWhere += "Tb22.Col145=@Col145"
                db._lstParameterName.Add("@Col145")
                db._lstParameterValue.Add(_info._DtMadrak)
            End If
            If ._DtSodor <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.DtSodor=@DtSodor"
                db._lstParameterName.Add("@DtSodor")
                db._lstParameterValue.Add(_info._DtSodor)
            End If
            If ._DtStart <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.DtStart=@DtStart"
                db._lstParameterName.Add("@DtStart")
                db._lstParameterValue.Add(_info._DtStart)
            End If
            If ._Estekhdam <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb22.Col148=@Col148"
                db._lstParameterName.Add("@Col148")
                db._lstParameterValue.Add(_info._Estekhdam)
            End If
            If ._Family <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb22.Col137=@Col137"
                db._lstParameterName.Add("@Col137")
                db._lstParameterValue.Add(_info._Family)
            End If
            If ._ID_TbEblagh <> 0 Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.ID_TbEblagh=@ID_TbEblagh"
                db._lstParameterName.Add("@ID_TbEblagh")
                db._lstParameterValue.Add(CStr(_info._ID_TbEblagh))
            End If
            ' The filter uses Tb_Eblagh.ID_TbPrs; because of the join this gives the same rows as
            ' filtering on Tb22.ID_TbPrs.
            If ._ID_TbPrs <> 0 Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.ID_TbPrs=@ID_TbPrs"
                db._lstParameterName.Add("@ID_TbPrs")
                db._lstParameterValue.Add(CStr(_info._ID_TbPrs))
            End If
            If ._Jensiat <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb22.Col144=@Col144"
                db._lstParameterName.Add("@Col144")
                db._lstParameterValue.Add(_info._Jensiat)
            End If
            If ._madrak <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb22.Col210=@Col210"
                db._lstParameterName.Add("@Col210")
                db._lstParameterValue.Add(_info._madrak)
            End If
            If ._Maghta <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.Maghta=@Maghta"
                db._lstParameterName.Add("@Maghta")
                db._lstParameterValue.Add(_info._Maghta)
            End If
            If ._Name <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb22.Col136=@Col136"
                db._lstParameterName.Add("@Col136")
                db._lstParameterValue.Add(_info._Name)
            End If
            If ._Post <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb22.Col151=@Col151"
                db._lstParameterName.Add("@Col151")
                db._lstParameterValue.Add(_info._Post)
            End If
            If ._PostGhabl <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.PostGhabl=@PostGhabl"
                db._lstParameterName.Add("@PostGhabl")
                db._lstParameterValue.Add(_info._PostGhabl)
            End If
            If ._PostJadid <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.PostJadid=@PostJadid"
                db._lstParameterName.Add("@PostJadid")
                db._lstParameterValue.Add(_info._PostJadid)
            End If
            If ._ReshteMadrak <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb22.Col146=@Col146"
                db._lstParameterName.Add("@Col146")
                db._lstParameterValue.Add(_info._ReshteMadrak)
            End If
            If ._StatusGhabl <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.StatusGhabl=@StatusGhabl"
                db._lstParameterName.Add("@StatusGhabl")
                db._lstParameterValue.Add(_info._StatusGhabl)
            End If
            If ._StatusJadid <> String.Empty Then
                If _wh Then _strWhere += " and "
                _wh = True
                _strWhere += "Tb_Eblagh.StatusJadid=@StatusJadid"
                db._lstParameterName.Add("@StatusJadid")
                db._lstParameterValue.Add(_info._StatusJadid)
            End If
            ' As in _Search, the same Boolean decides whether Where is appended, so the joined
            ' query alone returns every joined row.
            If _wh Then db._StrSql += " Where " & _strWhere
            ' The view object is passed in so _ReadData can fill it; it is this object that
            ' reaches the caller.
            Return db._ReadData(New ClsEblaghView, ClsGlobal._TypeDataBase.None, "", False)
        End With
    End Function
    ''' <summary>
    ''' Inserts one Tb_Eblagh row using only the set fields; ID_TbEblagh is never among the inserted
    ''' columns, so the row never gets a value for it from this method.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsEblaghData.InfoTable) As Int64
        Dim db As New ClsDataBase
        db._StrSql = "Insert Into Tb_Eblagh ( "
        Dim _Field As String = String.Empty
        Dim _value As String = String.Empty
        ' One flag guards both the column list and the value list, so the two lists get their
        ' commas at the same points and stay aligned.
        Dim _comma As Boolean = False
        With _info
            If ._Code <> String.Empty Then
                _comma = True
                ' Assignment rather than append is fine here because this is the first field
                ' checked, so both strings are still empty.
                _Field = "Code"
                _value = "@Code"
                db._lstParameterName.Add("@Code")
                db._lstParameterValue.Add(_info._Code)
            End If
            If ._DtSodor <> String.Empty Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "DtSodor"
                _value += "@DtSodor"
                db._lstParameterName.Add("@DtSodor")
                db._lstParameterValue.Add(_info._DtSodor)
            End If
            If ._DtStart <> String.Empty Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "DtStart"
                _value += "@DtStart"
                db._lstParameterName.Add("@DtStart")
                db._lstParameterValue.Add(_info._DtStart)
            End If
            ' For example, with only _ID_TbPrs = 5 and _Maghta = "M" set, the statement becomes
            ' "Insert Into Tb_Eblagh ( ID_TbPrs,Maghta ) Values ( @ID_TbPrs,@Maghta)".
            If ._ID_TbPrs <> 0 Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "ID_TbPrs"
                _value += "@ID_TbPrs"
                db._lstParameterName.Add("@ID_TbPrs")
                db._lstParameterValue.Add(CStr(_info._ID_TbPrs))
            End If
            If ._Maghta <> String.Empty Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "Maghta"
                _value += "@Maghta"
                db._lstParameterName.Add("@Maghta")
                db._lstParameterValue.Add(_info._Maghta)
            End If
            If ._PostGhabl <> String.Empty Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "PostGhabl"
                _value += "@PostGhabl"
                db._lstParameterName.Add("@PostGhabl")
                db._lstParameterValue.Add(_info._PostGhabl)
            End If
            If ._PostJadid <> String.Empty Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "PostJadid"
                _value += "@PostJadid"
                db._lstParameterName.Add("@PostJadid")
                db._lstParameterValue.Add(_info._PostJadid)
            End If
            If ._StatusGhabl <> String.Empty Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "StatusGhabl"
                _value += "@StatusGhabl"
                db._lstParameterName.Add("@StatusGhabl")
                db._lstParameterValue.Add(_info._StatusGhabl)
            End If
            If ._StatusJadid <> String.Empty Then
                If _comma Then _Field += ","
                If _comma Then _value += ","
                _comma = True
                _Field += "StatusJadid"
                _value += "@StatusJadid"
                db._lstParameterName.Add("@StatusJadid")
                db._lstParameterValue.Add(_info._StatusJadid)
            End If
        End With
        ' The statement is completed only when at least one column was added, because "Insert Into
        ' Tb_Eblagh ( " alone is not valid SQL.
        If _comma Then db._StrSql += _Field & " ) Values ( " & _value & ")"
        ' With no field set the database is never contacted and 0 is returned, so callers can tell
        ' that nothing was inserted.
        If Not _comma Then Return 0
        Return db._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Updates the row whose ID_TbEblagh matches _info, setting only the fields that are not empty
    ''' or zero; a field cannot be cleared to an empty string or set to 0 through this method.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsEblaghData.InfoTable) As Boolean
        Dim db As New ClsDataBase
        ' Assignments are appended straight onto the statement, so each comma has to come before
        ' the next assignment, not after the last one.
        db._StrSql = "Update Tb_Eblagh Set "
        Dim _comma As Boolean = False
        With _info
            ' _ID_TbEblagh is not among the Set fields; it is used only as the row key in the
            ' Where clause added below.
            If ._Code <> String.Empty Then
                _comma = True
                db._StrSql += "Code=@Code"
                db._lstParameterName.Add("@Code")
                db._lstParameterValue.Add(_info._Code)
            End If
            If ._DtSodor <> String.Empty Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "DtSodor=@DtSodor"
                db._lstParameterName.Add("@DtSodor")
                db._lstParameterValue.Add(_info._DtSodor)
            End If
            If ._DtStart <> String.Empty Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "DtStart=@DtStart"
                db._lstParameterName.Add("@DtStart")
                db._lstParameterValue.Add(_info._DtStart)
            End If
            ' Setting _ID_TbPrs moves the record to another ID_TbPrs value; leaving it at 0 keeps
            ' the stored value.
            If ._ID_TbPrs <> 0 Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "ID_TbPrs=@ID_TbPrs"
                db._lstParameterName.Add("@ID_TbPrs")
                db._lstParameterValue.Add(CStr(_info._ID_TbPrs))
            End If
            If ._Maghta <> String.Empty Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "Maghta=@Maghta"
                db._lstParameterName.Add("@Maghta")
                db._lstParameterValue.Add(_info._Maghta)
            End If
            If ._PostGhabl <> String.Empty Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "PostGhabl=@PostGhabl"
                db._lstParameterName.Add("@PostGhabl")
                db._lstParameterValue.Add(_info._PostGhabl)
            End If
            If ._PostJadid <> String.Empty Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "PostJadid=@PostJadid"
                db._lstParameterName.Add("@PostJadid")
                db._lstParameterValue.Add(_info._PostJadid)
            End If
            If ._StatusGhabl <> String.Empty Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "StatusGhabl=@StatusGhabl"
                db._lstParameterName.Add("@StatusGhabl")
                db._lstParameterValue.Add(_info._StatusGhabl)
            End If
            If ._StatusJadid <> String.Empty Then
                If _comma Then db._StrSql += ","
                _comma = True
                db._StrSql += "StatusJadid=@StatusJadid"
                db._lstParameterName.Add("@StatusJadid")
                db._lstParameterValue.Add(_info._StatusJadid)
            End If
            ' When no field was set, no statement is built or run, and this branch is the only
            ' Return in the method.
            If _comma Then
                ' The key parameter is added after all Set parameters, so it comes last in both
                ' lists, matching its place in the statement.
                db._StrSql += " Where ID_TbEblagh=@ID_TbEblagh"
                db._lstParameterName.Add("@ID_TbEblagh")
                db._lstParameterValue.Add(CStr(_info._ID_TbEblagh))
                ' The Boolean from _ExecuteData is passed to the caller unchanged.
                Return db._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With
    End Function
End Class
