' Builds parameterized SQL for table Tb42 from a ClsTbDetailEblaghData.InfoTable record, to
' search, insert or update rows. Each method creates its own ClsDataBase, walks the record's
' fields in a fixed order and adds a column fragment for every field that is not zero. For each
' fragment it adds a parameter name and a value to two parallel lists. It then hands the statement
' to ClsDataBase to run. A zero field means "not given" and is left out of the statement, and no
' state is kept between calls.
#Region " Class Options "

Option Explicit On

#End Region

''' <summary>
''' Holds no fields, so each call is independent and can run on any instance.
''' </summary>
Public Class ClsTbDetailEblaghAccess

#Region " GetData Table "

    '    Class Functions
#Region " Search "
    Public Function _Search(ByVal _info As ClsTbDetailEblaghData.InfoTable) As ClsTbDetailEblaghData

        Dim _Db As New ClsDataBase()
        ' The column list comes from ClsTbDetailEblaghData._GetSqlCommand, so the selected columns
        ' match what that class expects to read back.
        _Db._StrSql = " Select " & ClsTbDetailEblaghData._GetSqlCommand() & " From Tb42"

        ' _SqlFactor gathers the conditions apart from _StrSql, so " Where " can be added in front
        ' only once it is known that a condition exists.
        Dim _SqlFactor As String = String.Empty
        ' _FoundFactor records whether a condition has already been written, so " and " goes only
        ' between conditions and never before the first one.
        Dim _FoundFactor As Boolean = False

        With _info

            If ._ID_TbKhedmat <> 0 Then
                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col408=@Col408"
                ' The name list and the value list are parallel: each name must be added together
                ' with its value, so that the entry at index i in one list matches index i in the
                ' other.
                _Db._lstParameterName.Add("@Col408")
                _Db._lstParameterValue.Add(._ID_TbKhedmat)
            End If

            If ._ID_TbMaghta <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col405=@Col405"
                _Db._lstParameterName.Add("@Col405")
                _Db._lstParameterValue.Add(._ID_TbMaghta)
            End If

            If ._ID_TbMantaghe <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col406=@Col406"
                _Db._lstParameterName.Add("@Col406")
                _Db._lstParameterValue.Add(._ID_TbMantaghe)
            End If

            If ._ID_TbPost <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col404=@Col404"
                _Db._lstParameterName.Add("@Col404")
                _Db._lstParameterValue.Add(._ID_TbPost)
            End If

            If ._ID_TbPrs <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col403=@Col403"
                _Db._lstParameterName.Add("@Col403")
                _Db._lstParameterValue.Add(._ID_TbPrs)
            End If

            If ._ID_TbTadris <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col407=@Col407"
                _Db._lstParameterName.Add("@Col407")
                _Db._lstParameterValue.Add(._ID_TbTadris)
            End If

            If ._ID_TbYears <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col412=@Col412"
                _Db._lstParameterName.Add("@Col412")
                _Db._lstParameterValue.Add(._ID_TbYears)
            End If

            If ._Type_Eblagh <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col413=@Col413"
                _Db._lstParameterName.Add("@Col413")
                _Db._lstParameterValue.Add(._Type_Eblagh)
            End If

            ' Search can filter on the row key Col402, which _Insert never writes.
            If ._ID_TbDetailEblagh <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col402=@Col402"
                _Db._lstParameterName.Add("@Col402")
                _Db._lstParameterValue.Add(._ID_TbDetailEblagh)
            End If

            If ._Status_Eblagh <> 0 Then

                If _FoundFactor Then
                    _SqlFactor = _SqlFactor & " and "
                End If

                _FoundFactor = True
                _SqlFactor = _SqlFactor & "Col457=@Col457"
                _Db._lstParameterName.Add("@Col457")
                _Db._lstParameterValue.Add(._Status_Eblagh)
            End If

            ' When no field was nonzero, the statement stays an unfiltered Select.
            If _FoundFactor Then
                _Db._StrSql = _Db._StrSql & " Where " & _SqlFactor
            End If
        End With

        Return _Db._ReadData(New ClsTbDetailEblaghData(), ClsGlobal._TypeDataBase.None, "", False)
    End Function
#End Region

#Region " Insert "
    Public Function _Insert(ByVal _info As ClsTbDetailEblaghData.InfoTable) As Long

        Dim _Db As New ClsDataBase()

        _Db._StrSql = "Insert Into Tb42 ( "
        ' _SqlFirst holds the column names and _SqlSecond the matching placeholders. Each comma is
        ' added to both strings at the same time, so the nth column always lines up with the nth
        ' placeholder.
        Dim _SqlFirst As String = String.Empty
        Dim _SqlSecond As String = String.Empty

        Dim _FoundFactor As Boolean = False

        With _info
            If ._ID_TbKhedmat <> 0 Then
                _FoundFactor = True
                ' Plain assignment instead of &= is enough here because this is the first field
                ' checked, so nothing can come before it.
                _SqlFirst = "Col408"
                _SqlSecond = "@Col408"
                _Db._lstParameterName.Add("@Col408")
                _Db._lstParameterValue.Add(._ID_TbKhedmat)
            End If


            If ._ID_TbMaghta <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col405"
                _SqlSecond &= "@Col405"
                _Db._lstParameterName.Add("@Col405")
                _Db._lstParameterValue.Add(._ID_TbMaghta)
            End If

            If ._ID_TbMantaghe <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col406"
                _SqlSecond &= "@Col406"
                _Db._lstParameterName.Add("@Col406")
                _Db._lstParameterValue.Add(._ID_TbMantaghe)
            End If

            If ._ID_TbPost <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col404"
                _SqlSecond &= "@Col404"
                _Db._lstParameterName.Add("@Col404")
                _Db._lstParameterValue.Add(._ID_TbPost)
            End If

            If ._ID_TbPrs <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col403"
                _SqlSecond &= "@Col403"
                _Db._lstParameterName.Add("@Col403")
                _Db._lstParameterValue.Add(._ID_TbPrs)
            End If

            If ._ID_TbTadris <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col407"
                _SqlSecond &= "@Col407"
                _Db._lstParameterName.Add("@Col407")
                _Db._lstParameterValue.Add(._ID_TbTadris)
            End If

            If ._ID_TbYears <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col412"
                _SqlSecond &= "@Col412"
                _Db._lstParameterName.Add("@Col412")
                _Db._lstParameterValue.Add(._ID_TbYears)
            End If


            If ._Type_Eblagh <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col413"
                _SqlSecond &= "@Col413"
                _Db._lstParameterName.Add("@Col413")
                _Db._lstParameterValue.Add(._Type_Eblagh)
            End If

            ' Unlike _Update, this writes Col457 only when _Status_Eblagh itself is nonzero.
            If ._Status_Eblagh <> 0 Then
                If _FoundFactor Then
                    _SqlFirst &= ","
                    _SqlSecond &= ","
                End If
                _FoundFactor = True
                _SqlFirst &= "Col457"
                _SqlSecond &= "@Col457"
                _Db._lstParameterName.Add("@Col457")
                _Db._lstParameterValue.Add(._Status_Eblagh)
            End If

        End With

        ' When every field is zero, nothing is appended and _StrSql stays the bare "Insert Into
        ' Tb42 ( " prefix that is passed to _InsertData.
        If _FoundFactor Then
            _Db._StrSql &= _SqlFirst & " ) Values ( " & _SqlSecond & ")"
        End If

        Return _Db._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
#End Region

#Region " Update "
    ''' <summary>
    ''' Writes each nonzero field to the row whose Col402 equals _ID_TbDetailEblagh, and returns the
    ''' result of _ExecuteData. When no field is set, the If at the end is skipped and the function
    ''' ends without a Return, so it gives back the Boolean default False without calling the
    ''' database.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbDetailEblaghData.InfoTable) As Boolean

        Dim _Db As New ClsDataBase()

        ' The Set list is built straight into _StrSql, with a comma placed before every assignment
        ' except the first.
        _Db._StrSql = "Update Tb42 Set "
        Dim _FoundFactor As Boolean = False

        With _info
            If ._ID_TbKhedmat <> 0 Then
                _FoundFactor = True
                _Db._StrSql &= "Col408=@Col408"
                _Db._lstParameterName.Add("@Col408")
                _Db._lstParameterValue.Add(._ID_TbKhedmat)
            End If

            If ._ID_TbMaghta <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col405=@Col405"
                _Db._lstParameterName.Add("@Col405")
                _Db._lstParameterValue.Add(._ID_TbMaghta)
            End If

            If ._ID_TbMantaghe <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col406=@Col406"
                _Db._lstParameterName.Add("@Col406")
                _Db._lstParameterValue.Add(._ID_TbMantaghe)
            End If

            If ._ID_TbPost <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col404=@Col404"
                _Db._lstParameterName.Add("@Col404")
                _Db._lstParameterValue.Add(._ID_TbPost)
            End If

            If ._ID_TbPrs <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col403=@Col403"
                _Db._lstParameterName.Add("@Col403")
                _Db._lstParameterValue.Add(._ID_TbPrs)
            End If

            If ._ID_TbTadris <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col407=@Col407"
                _Db._lstParameterName.Add("@Col407")
                _Db._lstParameterValue.Add(._ID_TbTadris)
            End If

            If ._ID_TbYears <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col412=@Col412"
                _Db._lstParameterName.Add("@Col412")
                _Db._lstParameterValue.Add(._ID_TbYears)
            End If

            If ._Type_Eblagh <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col413=@Col413"
                _Db._lstParameterName.Add("@Col413")
                _Db._lstParameterValue.Add(._Type_Eblagh)
            End If

            ' Col457 is written when either _Status_Eblagh or _Updated_Status_Eblagh is nonzero,
            ' but the value is always _Status_Eblagh. This lets a caller set the status to zero:
            ' with _Status_Eblagh=0 and _Updated_Status_Eblagh=1, Col457 is set to 0.
            If ._Status_Eblagh <> 0 Or ._Updated_Status_Eblagh <> 0 Then
                If _FoundFactor Then
                    _Db._StrSql &= ","
                End If
                _FoundFactor = True
                _Db._StrSql &= "Col457=@Col457"
                _Db._lstParameterName.Add("@Col457")
                _Db._lstParameterValue.Add(._Status_Eblagh)
            End If

        End With

        ' The key parameter is added after all the Set parameters, so @Col402 is the last entry in
        ' both lists. Its value is not checked for zero, so a record with key 0 targets the rows
        ' where Col402=0.
        If _FoundFactor Then
            _Db._StrSql &= " Where Col402=@Col402"
            _Db._lstParameterName.Add("@Col402")
            _Db._lstParameterValue.Add(_info._ID_TbDetailEblagh)

            Return _Db._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End If
    End Function
#End Region

#End Region
End Class
