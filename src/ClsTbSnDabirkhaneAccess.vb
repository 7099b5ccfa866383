''' <summary>
''' Builds parameterized SQL against Tb61 from an infoTable and hands it to a new ClsDataBase on
''' each call, which runs it through _ReadData, _InsertData or _ExecuteData. A numeric field of 0 or
''' a string field equal to String.Empty counts as absent, so its column is skipped and only filled
''' fields reach the SQL. Each placeholder name and its value are added to _lstParameterName and
''' _lstParameterValue in the same step, which keeps the two lists in matching order. Rows are
''' addressed by Col673: _Search can filter on it, _Insert never writes it, and _Update uses it only
''' in its Where clause.
''' </summary>
Public Class ClsTbSnDabirkhaneAccess
    Function _Search(ByVal _info As ClsTbSnDabirkhaneData.infoTable) As ClsTbSnDabirkhaneData
        Dim _Cl As New ClsDataBase
        _Cl._StrSql = " Select " & ClsTbSnDabirkhaneData._GetSqlCommand & " From Tb61"
        Dim _strTmp As String = String.Empty
        ' _flag records whether a condition has been appended yet, so a later condition gets " and
        ' " only when something comes before it, and Where is added only when there is at least
        ' one condition.
        Dim _flag As Boolean = False
        ' Create sql syntax for :  Col669
        With _info
            ' A _Sn of 0 means no filter on Col669, so rows with Col669 = 0 cannot be searched for
            ' this way.
            If Not ._Sn = 0 Then
                _flag = True
                _strTmp &= "Col669=@Col669"
                _Cl._lstParameterName.Add("@Col669")
                _Cl._lstParameterValue.Add(._Sn)
            End If
        End With
        ' Create sql syntax for :  Col670
        With _info
            If Not ._DtSodor = String.Empty Then
                If _flag Then _strTmp &= " and "
                _flag = True
                _strTmp &= "Col670=@Col670"
                _Cl._lstParameterName.Add("@Col670")
                _Cl._lstParameterValue.Add(._DtSodor)
            End If
        End With
        ' Create sql syntax for :  Col671
        With _info
            If Not ._sal = 0 Then
                If _flag Then _strTmp &= " and "
                _flag = True
                _strTmp &= "Col671=@Col671"
                _Cl._lstParameterName.Add("@Col671")
                _Cl._lstParameterValue.Add(._sal)
            End If
        End With
        ' Create sql syntax for :  Col673
        With _info
            If Not ._ID_TbSnDabirkhane = 0 Then
                If _flag Then _strTmp &= " and "
                _flag = True
                _strTmp &= "Col673=@Col673"
                _Cl._lstParameterName.Add("@Col673")
                _Cl._lstParameterValue.Add(._ID_TbSnDabirkhane)
            End If
        End With
        ' Create sql syntax for :  Col672
        With _info
            If Not ._DtRegister = String.Empty Then
                If _flag Then _strTmp &= " and "
                _flag = True
                _strTmp &= "Col672=@Col672"
                _Cl._lstParameterName.Add("@Col672")
                _Cl._lstParameterValue.Add(._DtRegister)
            End If
        End With
        With _info
            ' The LastSn selection overrides everything built above: the select list, the
            ' conditions and both parameter lists are replaced by a single Max(Col669) filtered
            ' only by Col671. The _sal value is added even when it is 0, e.g. _sal = 7 gives
            ' Select Max(Col669) as Sn From Tb61 Where Col671=@Col671 with @Col671 = 7.
            If ._Selection = ClsTbSnDabirkhaneData.Selection.LastSn Then
                _Cl._StrSql = "Select Max(Col669) as Sn From Tb61"
                _Cl._lstParameterName.Clear()
                _Cl._lstParameterValue.Clear()
                _flag = True
                _strTmp = String.Empty
                _strTmp &= "Col671=@Col671"
                _Cl._lstParameterName.Add("@Col671")
                _Cl._lstParameterValue.Add(._sal)
            End If
        End With
        With _Cl
            ' With no filled fields and no LastSn, no Where is added and every row is read; _Sn =
            ' 5 with _sal = 7 gives ... From Tb61 Where Col669=@Col669 and Col671=@Col671.
            If _flag Then ._StrSql &= " Where " & _strTmp
        End With
        Return _Cl._ReadData(New ClsTbSnDabirkhaneData, ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Function _Insert(ByVal _info As ClsTbSnDabirkhaneData.infoTable) As Long
        Dim _Cl As New ClsDataBase
        _Cl._StrSql = "Insert Into Tb61 ( "
        Dim _ColsName As String = String.Empty
        Dim _Params As String = String.Empty
        Dim _flag As Boolean = False
        ' Create sql syntax for :  Col669
        With _info
            ' The first column is assigned rather than appended because _ColsName and _Params are
            ' still empty; later columns add a comma only once _flag is set.
            If Not ._Sn = 0 Then
                _flag = True
                _ColsName = "Col669"
                _Params = "@Col669"
                _Cl._lstParameterName.Add("@Col669")
                _Cl._lstParameterValue.Add(._Sn)
            End If
        End With
        ' Create sql syntax for :  Col670
        With _info
            If Not ._DtSodor = String.Empty Then
                If _flag Then _ColsName &= ","
                If _flag Then _Params &= ","
                _flag = True
                _ColsName &= "Col670"
                _Params &= "@Col670"
                _Cl._lstParameterName.Add("@Col670")
                _Cl._lstParameterValue.Add(._DtSodor)
            End If
        End With
        ' Create sql syntax for :  Col671
        With _info
            If Not ._sal = 0 Then
                If _flag Then _ColsName &= ","
                If _flag Then _Params &= ","
                _flag = True
                _ColsName &= "Col671"
                _Params &= "@Col671"
                _Cl._lstParameterName.Add("@Col671")
                _Cl._lstParameterValue.Add(._sal)
            End If
        End With
        ' Create sql syntax for :  Col672
        With _info
            If Not ._DtRegister = String.Empty Then
                If _flag Then _ColsName &= ","
                If _flag Then _Params &= ","
                _flag = True
                _ColsName &= "Col672"
                _Params &= "@Col672"
                _Cl._lstParameterName.Add("@Col672")
                _Cl._lstParameterValue.Add(._DtRegister)
            End If
        End With
        With _Cl
            If _flag Then
                ' Names and placeholders are built in the same order, so _Sn = 5 with _DtRegister
                ' filled gives Insert Into Tb61 ( Col669,Col672 ) Values ( @Col669,@Col672).
                ._StrSql &= _ColsName & " ) " & "Values ( " & _Params & ")"

            End If
        End With
        Return _Cl._InsertData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    Function _Update(ByVal _info As ClsTbSnDabirkhaneData.infoTable) As Boolean
        Dim _Cl As New ClsDataBase
        _Cl._StrSql = "Update Tb61 Set "
        Dim _flag As Boolean = False
        ' Create sql syntax for :  Col669
        With _info
            ' A column is written when its value is non-zero or when _Update_Sn is anything other
            ' than _No; the second test is what lets a 0 be stored on purpose.
            If Not ._Sn = 0 Or Not ._Update_Sn = ClsGlobal._Updated._No Then
                _flag = True
                _Cl._StrSql &= "Col669=@Col669"
                _Cl._lstParameterName.Add("@Col669")
                _Cl._lstParameterValue.Add(._Sn)
            End If
        End With
        ' Create sql syntax for :  Col670
        With _info
            If Not ._DtSodor = String.Empty Or Not ._Update_DtSodor = ClsGlobal._Updated._No Then
                If _flag Then _Cl._StrSql &= ","
                _flag = True
                _Cl._StrSql &= "Col670=@Col670"
                _Cl._lstParameterName.Add("@Col670")
                _Cl._lstParameterValue.Add(._DtSodor)
            End If
        End With
        ' Create sql syntax for :  Col671
        With _info
            If Not ._sal = 0 Or Not ._Update_sal = ClsGlobal._Updated._No Then
                If _flag Then _Cl._StrSql &= ","
                _flag = True
                _Cl._StrSql &= "Col671=@Col671"
                _Cl._lstParameterName.Add("@Col671")
                _Cl._lstParameterValue.Add(._sal)
            End If
        End With
        ' Create sql syntax for :  Col672
        With _info
            If Not ._DtRegister = String.Empty Or Not ._Update_DtRegister = ClsGlobal._Updated._No Then
                If _flag Then _Cl._StrSql &= ","
                _flag = True
                _Cl._StrSql &= "Col672=@Col672"
                _Cl._lstParameterName.Add("@Col672")
                _Cl._lstParameterValue.Add(._DtRegister)
            End If
        End With

        With _Cl
            If _flag Then
                ' The key condition and its parameter both go last, after every Set pair, so the
                ' lists stay aligned; the statement runs only when at least one column was set.
                ._StrSql = ._StrSql & " Where Col673=@Col673"
                _Cl._lstParameterName.Add("@Col673")
                _Cl._lstParameterValue.Add(_info._ID_TbSnDabirkhane)
                Return _Cl._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
            End If
        End With
    End Function

    Function _Delete(ByVal nserial As Long) As Boolean
        Dim _Cl As New ClsDataBase
        With _Cl
            ._StrSql &= " Delete From Tb61"
            ._StrSql &= " Where Col673=@Col673"
            ._lstParameterName.Add("@Col673")
            ._lstParameterValue.Add(nserial)
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End With
    End Function

    ''' <summary>
    ''' Matches nserial against Col672 rather than Col673, so every row sharing that Col672 value is
    ''' removed.
    ''' </summary>
    Public Function _Delete_All(ByVal nserial As Long) As Boolean
        Dim _Cl As New ClsDataBase
        With _Cl
            ._StrSql &= " Delete From Tb61"
            ._StrSql &= " Where Col672=@Col672"
            ._lstParameterName.Add("@Col672")
            ._lstParameterValue.Add(nserial)
            Return ._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End With
    End Function
End Class
