' Builds and runs parameterised SQL against table Tb10 from a ClsTbRequnceFaraiandData.InfoTable,
' using a new ClsDataBase for each call. _Search, _Insert and _Update walk the fields in the same
' order. Each includes a column only when its field differs from Nothing, the type's default (0
' for a number, an empty string for _Dt). For each included column they add a placeholder to the
' SQL text and an entry to the instance's parameter-name and parameter-value lists. The two
' deletes take one Long and match it against Col48 for a single key or against Col50 for every row
' sharing that value.
Imports System.Data.SqlServerCe

Public Class ClsTbRequnceFaraiandAccess

    Public Function _Search(ByVal _info As ClsTbRequnceFaraiandData.InfoTable) As ClsTbRequnceFaraiandData

        Dim _DataBase As New ClsDataBase
        ' The column list comes from ClsTbRequnceFaraiandData._GetSqlCommand, so the select list
        ' and the object _ReadData fills are defined by the same data class.
        _DataBase._StrSql = " Select " & ClsTbRequnceFaraiandData._GetSqlCommand & " From Tb10"

        Dim _Where As String = String.Empty
        ' flag turns true once any condition has been written. Each later block checks it to
        ' decide whether " and " goes first, and at the end it decides whether a WHERE clause is
        ' attached.
        Dim flag As Boolean = False

        With _info
            If ._ID_After <> Nothing Then
                flag = True
                _Where &= "Col46=@Col46"
                ' Names and values are appended in step, so position i in one list pairs with
                ' position i in the other; any change must add or remove both together and keep
                ' the order of the placeholders in the text.
                _DataBase._lstParameterName.Add("@Col46")
                _DataBase._lstParameterValue.Add(._ID_After)
            End If

            ' _Dt is tested against String.Empty, while the other fields are tested against
            ' Nothing.
            If ._Dt <> String.Empty Then
                If flag = True Then _Where &= " and "
                flag = True
                _Where &= "Col49=@Col49"
                _DataBase._lstParameterName.Add("@Col49")
                _DataBase._lstParameterValue.Add(._Dt)
            End If

            If ._ID_Before <> Nothing Then
                If flag = True Then _Where &= " and "
                flag = True
                _Where &= "Col47=@Col47"
                _DataBase._lstParameterName.Add("@Col47")
                _DataBase._lstParameterValue.Add(._ID_Before)
            End If

            If ._ID_TbFaraiand <> Nothing Then
                If flag = True Then _Where &= " and "
                flag = True
                _Where &= "Col50=@Col50"
                _DataBase._lstParameterName.Add("@Col50")
                _DataBase._lstParameterValue.Add(._ID_TbFaraiand)
            End If

            ' Only _Search filters on Col48 through this field. _Insert never writes it, while
            ' _Update and _Delete use that column as the row key.
            If ._ID_TbRequnceFaraiand <> Nothing Then
                If flag = True Then _Where &= " and "
                flag = True
                _Where &= "Col48=@Col48"
                _DataBase._lstParameterName.Add("@Col48")
                _DataBase._lstParameterValue.Add(._ID_TbRequnceFaraiand)
            End If

            If ._Status <> Nothing Then
                If flag = True Then _Where &= " and "
                flag = True
                _Where &= "Col51=@Col51"
                _DataBase._lstParameterName.Add("@Col51")
                _DataBase._lstParameterValue.Add(._Status)
            End If

            If ._Level <> Nothing Then
                If flag = True Then _Where &= " and "
                flag = True
                _Where &= "Col52=@Col52"
                _DataBase._lstParameterName.Add("@Col52")
                _DataBase._lstParameterValue.Add(._Level)
            End If
        End With


        If flag = True Then
            _DataBase._StrSql &= " Where " & _Where
        End If

        Return _DataBase._ReadData(New ClsTbRequnceFaraiandData)
    End Function

    Public Function _Insert(ByVal _info As ClsTbRequnceFaraiandData.InfoTable) As Long
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb10 ( "

        Dim _Col As String = String.Empty
        Dim _Row As String = String.Empty
        Dim flag As Boolean = False

        With _info

            If ._ID_After <> Nothing Then
                flag = True
                ' Plain assignment works here because both lists are still empty when the first
                ' field is reached.
                _Col = "Col46"
                _Row = "@Col46"
                _DataBase._lstParameterName.Add("@Col46")
                _DataBase._lstParameterValue.Add(._ID_After)
            End If

            ' Every later block puts a comma on both _Col and _Row before its own entry, so column
            ' and placeholder positions stay aligned.
            If ._Dt <> String.Empty Then
                If flag = True Then
                    _Col &= ","
                    _Row &= ","
                End If
                flag = True
                _Col &= "Col49"
                _Row &= "@Col49"
                _DataBase._lstParameterName.Add("@Col49")
                _DataBase._lstParameterValue.Add(._Dt)
            End If

            If ._ID_Before <> Nothing Then
                If flag = True Then
                    _Col &= ","
                    _Row &= ","
                End If
                flag = True
                _Col &= "Col47"
                _Row &= "@Col47"
                _DataBase._lstParameterName.Add("@Col47")
                _DataBase._lstParameterValue.Add(._ID_Before)
            End If

            If ._ID_TbFaraiand <> Nothing Then
                If flag = True Then
                    _Col &= ","
                    _Row &= ","
                End If
                flag = True
                _Col &= "Col50"
                _Row &= "@Col50"
                _DataBase._lstParameterName.Add("@Col50")
                _DataBase._lstParameterValue.Add(._ID_TbFaraiand)
            End If

            If ._Status <> Nothing Then
                If flag = True Then
                    _Col &= ","
                    _Row &= ","
                End If
                flag = True
                _Col &= "Col51"
                _Row &= "@Col51"
                _DataBase._lstParameterName.Add("@Col51")
                _DataBase._lstParameterValue.Add(._Status)
            End If
            If ._Level <> Nothing Then
                If flag = True Then
                    _Col &= ","
                    _Row &= ","
                End If
                flag = True
                _Col &= "Col52"
                _Row &= "@Col52"
                _DataBase._lstParameterName.Add("@Col52")
                _DataBase._lstParameterValue.Add(._Level)
            End If
        End With

        If flag = True Then
            _DataBase._StrSql &= _Col & " ) Values ( " & _Row & ")"
        End If

        Return _DataBase._InsertData()

    End Function

    ''' <summary>
    ''' Sets only the fields that differ from their default, then limits the change to rows whose
    ''' Col48 equals _ID_TbRequnceFaraiand. When no field is set, no statement runs and the function
    ''' reaches End Function without a Return, so the caller receives False, the Boolean default.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbRequnceFaraiandData.InfoTable) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Update Tb10 Set "
        Dim flag As Boolean = False

        With _info

            If ._ID_After <> Nothing Then
                flag = True
                _DataBase._StrSql &= "Col46=@Col46"
                _DataBase._lstParameterName.Add("@Col46")
                _DataBase._lstParameterValue.Add(._ID_After)
            End If

            If ._Dt <> String.Empty Then
                If flag = True Then
                    _DataBase._StrSql &= ","
                End If
                flag = True
                _DataBase._StrSql &= "Col49=@Col49"
                _DataBase._lstParameterName.Add("@Col49")
                _DataBase._lstParameterValue.Add(._Dt)
            End If

            If ._ID_Before <> Nothing Then
                If flag = True Then
                    _DataBase._StrSql &= ","
                End If
                flag = True
                _DataBase._StrSql &= "Col47=@Col47"
                _DataBase._lstParameterName.Add("@Col47")
                _DataBase._lstParameterValue.Add(._ID_Before)
            End If

            If ._ID_TbFaraiand <> Nothing Then
                If flag = True Then
                    _DataBase._StrSql &= ","
                End If
                flag = True
                _DataBase._StrSql &= "Col50=@Col50"
                _DataBase._lstParameterName.Add("@Col50")
                _DataBase._lstParameterValue.Add(._ID_TbFaraiand)
            End If

            If ._Status <> Nothing Then
                If flag = True Then
                    _DataBase._StrSql &= ","
                End If
                flag = True
                _DataBase._StrSql &= "Col51=@Col51"
                _DataBase._lstParameterName.Add("@Col51")
                _DataBase._lstParameterValue.Add(._Status)
            End If
            If ._Level <> Nothing Then
                If flag = True Then
                    _DataBase._StrSql &= ","
                End If
                flag = True
                _DataBase._StrSql &= "Col52=@Col52"
                _DataBase._lstParameterName.Add("@Col52")
                _DataBase._lstParameterValue.Add(._Level)
            End If
        End With

        If flag = True Then
            ' The key parameter is added after all SET parameters, so the list order matches the
            ' placeholder order in the text.
            _DataBase._StrSql &= " Where Col48=@Col48"
            _DataBase._lstParameterName.Add("@Col48")
            _DataBase._lstParameterValue.Add(_info._ID_TbRequnceFaraiand)

            Return _DataBase._ExecuteData()
        End If

    End Function

    ''' <summary>
    ''' Removes every Tb10 row whose Col50 equals _Nserial, the column _Search filters with
    ''' _ID_TbFaraiand, and returns the result of _ExecuteData.
    ''' </summary>
    Public Function _Delete_All(ByVal _Nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Delete From Tb10"
        _DataBase._StrSql &= " Where Col50=@Col50"
        _DataBase._lstParameterName.Add("@Col50")
        _DataBase._lstParameterValue.Add(_Nserial)

        Return _DataBase._ExecuteData()

    End Function

    ''' <summary>
    ''' Removes by Col48, the same column _Update uses as its key.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Delete From Tb10"
        _DataBase._StrSql &= " Where Col48=@Col48"
        _DataBase._lstParameterName.Add("@Col48")
        _DataBase._lstParameterValue.Add(_Nserial)

        Return _DataBase._ExecuteData()
    End Function

End Class
