''' <summary>
''' Builds parameterized SQL against Tb43 from an InfoTable and runs it through a new ClsDataBase on
''' each call, in the same pattern as ClsTbSnDabirkhaneAccess. A _CodeTadris of 0 or an empty
''' _NameTadris counts as unset and is left out. Col411 identifies a row: _Search may filter on it,
''' _Insert never writes it, and _Update uses it only as the Where key.
''' </summary>
Public Class ClsTbTadrisAccess
    Function _Search(ByVal _info As ClsTbTadrisData.InfoTable) As ClsTbTadrisData
        Dim _Cl As New ClsDataBase
        _Cl._StrSql = " Select " & ClsTbTadrisData._GetSqlCommand & " From Tb43"
        Dim _strTmp As String = String.Empty
        ' _flag marks that a condition is already present, so the next one is joined with " and ";
        ' if no field is filled, no Where is added and all of Tb43 is read.
        Dim _flag As Boolean = False
        ' Create sql syntax for :  Col409
        With _info
            If ._CodeTadris <> 0 Then
                _flag = True
                _strTmp &= "Col409=@Col409"
                _Cl._lstParameterName.Add("@Col409")
                _Cl._lstParameterValue.Add(._CodeTadris)
            End If
        End With
        ' Create sql syntax for :  Col410
        With _info
            If Not ._NameTadris = String.Empty Then
                If _flag Then _strTmp &= " and "
                _flag = True
                _strTmp &= "Col410=@Col410"
                _Cl._lstParameterName.Add("@Col410")
                _Cl._lstParameterValue.Add(._NameTadris)
            End If
        End With
        ' Create sql syntax for :  Col411
        With _info
            If ._ID_TbTadris <> 0 Then
                If _flag Then _strTmp &= " and "
                _flag = True
                _strTmp &= "Col411=@Col411"
                _Cl._lstParameterName.Add("@Col411")
                _Cl._lstParameterValue.Add(._ID_TbTadris)
            End If
        End With
        With _Cl
            ' _CodeTadris = 3 with _ID_TbTadris = 9 gives ... From Tb43 Where Col409=@Col409 and
            ' Col411=@Col411, and the parameters are added in that same order.
            If _flag Then ._StrSql &= " Where " & _strTmp
        End With
        Return _Cl._ReadData(New ClsTbTadrisData, ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Function _Insert(ByVal _info As ClsTbTadrisData.InfoTable) As Long
        Dim _Cl As New ClsDataBase
        _Cl._StrSql = "Insert Into Tb43 ( "
        Dim _ColsName As String = String.Empty
        Dim _Params As String = String.Empty
        Dim _flag As Boolean = False
        ' Create sql syntax for :  Col409
        With _info
            ' The first column is assigned outright because both strings are still empty; a later
            ' one gets a comma prefix once _flag is set.
            If ._CodeTadris <> 0 Then
                _flag = True
                _ColsName = "Col409"
                _Params = "@Col409"
                _Cl._lstParameterName.Add("@Col409")
                _Cl._lstParameterValue.Add(._CodeTadris)
            End If
        End With
        ' Create sql syntax for :  Col410
        With _info
            If Not ._NameTadris = String.Empty Then
                If _flag Then _ColsName &= ","
                If _flag Then _Params &= ","
                _flag = True
                _ColsName &= "Col410"
                _Params &= "@Col410"
                _Cl._lstParameterName.Add("@Col410")
                _Cl._lstParameterValue.Add(._NameTadris)
            End If
        End With
        With _Cl
            If _flag Then
                ' With only _NameTadris filled this gives Insert Into Tb43 ( Col410 ) Values (
                ' @Col410).
                ._StrSql &= _ColsName & " ) " & "Values ( " & _Params & ")"

            End If
        End With
        Return _Cl._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Function _Update(ByVal _info As ClsTbTadrisData.InfoTable) As Boolean
        Dim _Cl As New ClsDataBase
        _Cl._StrSql = "Update Tb43 Set "
        Dim _flag As Boolean = False
        ' Create sql syntax for :  Col409
        With _info
            ' There is no update flag here, unlike ClsTbSnDabirkhaneAccess._Update, so this method
            ' cannot write a 0 code or an empty name; such values are left out of the Set list.
            If ._CodeTadris <> 0 Then
                _flag = True
                _Cl._StrSql &= "Col409=@Col409"
                _Cl._lstParameterName.Add("@Col409")
                _Cl._lstParameterValue.Add(._CodeTadris)
            End If
        End With
        ' Create sql syntax for :  Col410
        With _info
            If Not ._NameTadris = String.Empty Then
                If _flag Then _Cl._StrSql &= ","
                _flag = True
                _Cl._StrSql &= "Col410=@Col410"
                _Cl._lstParameterName.Add("@Col410")
                _Cl._lstParameterValue.Add(._NameTadris)
            End If
        End With

        With _Cl
            If _flag Then
                ' The key parameter is added after the Set parameters, matching its place in the
                ' SQL; when neither field is filled, no statement is run.
                ._StrSql = ._StrSql & " Where Col411=@Col411"
                _Cl._lstParameterName.Add("@Col411")
                _Cl._lstParameterValue.Add(_info._ID_TbTadris)
                Return _Cl._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With
    End Function

End Class
