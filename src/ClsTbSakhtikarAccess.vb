''' <summary>
''' Builds parameterized SQL statements for table Tb00 and passes them to a fresh ClsDataBase for
''' reading, inserting, updating and deleting rows. Each method adds a clause only for the InfoTable
''' fields that hold a non-default value, where zero or an empty string means "not given" unless a
''' matching _Update_ flag forces the column in. Every placeholder name goes into _lstParameterName
''' at the same position as its value in _lstParameterValue, so the two lists stay paired. The class
''' holds no fields, so no state carries over between calls.
''' </summary>
Public Class ClsTbSakhtikarAccess

    Public Function _Search(ByVal _info As ClsTbSakhtikarData.InfoTable _
                            , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                            , Optional ByVal _Var_Path As String = "") As ClsTbSakhtikarData

        Dim mydata As New ClsDataBase
        mydata._StrSql = " Select " & ClsTbSakhtikarData._GetSqlCommand() & " From Tb00"

        Dim SqlWhere As String = String.Empty
        Dim _havePara As Boolean = False
        With _info
            If ._Id_TbMantaghe <> 0 Then
                _havePara = True
                SqlWhere &= "Col004=@Col004"
                mydata._lstParameterName.Add("@Col004")
                mydata._lstParameterValue.Add(._Id_TbMantaghe)
            End If
            If ._Post_Tb_FogholadeSakhtiKar <> String.Empty Then
                If _havePara Then SqlWhere &= " and "
                _havePara = True
                SqlWhere &= "Col003=@Col003"
                mydata._lstParameterName.Add("@Col003")
                mydata._lstParameterValue.Add(._Post_Tb_FogholadeSakhtiKar)
            End If
            If ._Id_Tb_FogholadeSakhtiKar <> 0 Then
                If _havePara Then SqlWhere &= " and "
                _havePara = True
                SqlWhere &= "Col001=@Col001"
                mydata._lstParameterName.Add("@Col001")
                mydata._lstParameterValue.Add(._Id_Tb_FogholadeSakhtiKar)
            End If
            If ._Value_Tb_FogholadeSakhtiKar <> 0 Then
                If _havePara Then SqlWhere &= " and "
                _havePara = True
                SqlWhere &= "Col002=@Col002"
                mydata._lstParameterName.Add("@Col002")
                mydata._lstParameterValue.Add(._Value_Tb_FogholadeSakhtiKar)
            End If
            ' Col005 becomes a filter only in the plain _None selection mode. When
            ' _Update_DtEjra_Tb_FogholadeSakhtiKar is _Yes, a zero date is also matched. In find
            ' mode Col005 is used for ordering instead of filtering.
            If (._DtEjra_Tb_FogholadeSakhtiKar <> 0 Or ._Update_DtEjra_Tb_FogholadeSakhtiKar = ClsGlobal._Updated._Yes) And ._selection = ClsTbSakhtikarData._selection._None Then
                If _havePara Then SqlWhere &= " and "
                _havePara = True
                SqlWhere &= "Col005=@Col005"
                mydata._lstParameterName.Add("@Col005")
                mydata._lstParameterValue.Add(._DtEjra_Tb_FogholadeSakhtiKar)
            End If
            Select Case ._selection
                Case ClsTbSakhtikarData._selection._Find_FogholadeSakhtiKar
                    ' With Top(1) and the descending order on Col005, the query returns only the
                    ' matching row with the greatest Col005.
                    mydata._StrSql = mydata._StrSql.Replace("Select ", " Select Top(1) ")
                    ' With no filters, "1=1" gives the Where keyword a condition to precede the
                    ' order by clause, so the text does not read "Where order by".
                    If Not _havePara Then SqlWhere &= "1=1"
                    _havePara = True
                    SqlWhere &= " order by Col005 Desc "
            End Select
        End With
        ' When no field is set and find mode is off, no Where is added and every row of Tb00 is
        ' selected.
        If _havePara Then
            mydata._StrSql &= " Where " & SqlWhere
        End If

        Return mydata._ReadData(New ClsTbSakhtikarData, _Var_TypeDataBase, _Var_Path, False)
    End Function
    Public Function _Insert(ByVal _info As ClsTbSakhtikarData.InfoTable _
                            , ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase _
                            , Optional ByVal _Var_Path As String = "") As Int64

        Dim mydata As New ClsDataBase
        mydata._StrSql = "Insert Into Tb00 ( "
        Dim _selestr As String = String.Empty
        Dim _valuestr As String = String.Empty
        Dim _havePara As Boolean = False
        With _info
            If ._Id_TbMantaghe <> 0 Then
                _havePara = True
                _selestr = "Col004"
                _valuestr = "@Col004"
                mydata._lstParameterName.Add("@Col004")
                mydata._lstParameterValue.Add(._Id_TbMantaghe)
            End If
            If ._Post_Tb_FogholadeSakhtiKar <> String.Empty Then
                If _havePara Then
                    _selestr &= ","
                    _valuestr &= ","
                End If
                _havePara = True
                _selestr &= "Col003"
                _valuestr &= "@Col003"
                mydata._lstParameterName.Add("@Col003")
                mydata._lstParameterValue.Add(._Post_Tb_FogholadeSakhtiKar)
            End If
            If ._Value_Tb_FogholadeSakhtiKar <> 0 Then
                If _havePara Then
                    _selestr &= ","
                    _valuestr &= ","
                End If
                _havePara = True
                _selestr &= "Col002"
                _valuestr &= "@Col002"
                mydata._lstParameterName.Add("@Col002")
                mydata._lstParameterValue.Add(._Value_Tb_FogholadeSakhtiKar)
            End If
            ' The date column is written when it is non-zero or when its _Update_ flag is anything
            ' other than _No, so a zero date can still be stored on purpose.
            If ._DtEjra_Tb_FogholadeSakhtiKar <> 0 Or ._Update_DtEjra_Tb_FogholadeSakhtiKar <> ClsGlobal._Updated._No Then
                If _havePara Then
                    _selestr &= ","
                    _valuestr &= ","
                End If
                _havePara = True
                _selestr &= "Col005"
                _valuestr &= "@Col005"
                mydata._lstParameterName.Add("@Col005")
                mydata._lstParameterValue.Add(._DtEjra_Tb_FogholadeSakhtiKar)
            End If
        End With
        If _havePara Then
            mydata._StrSql &= _selestr & " ) Values ( " & _valuestr & ")"
        End If
        Return mydata._InsertData(_Var_TypeDataBase, _Var_Path, False)
    End Function
    ''' <summary>
    ''' Writes each filled field into the Set list and identifies the row by Col001 from
    ''' _Id_Tb_FogholadeSakhtiKar. Only Col002 and Col005 have _Update_ flags that let a zero be
    ''' written. Col004 and Col003 are written only when they are non-zero or non-empty.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbSakhtikarData.InfoTable _
                            , ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase _
                            , Optional ByVal _Var_Path As String = "") As Boolean
        Dim mydata As New ClsDataBase
        mydata._StrSql = "Update Tb00 Set "
        Dim _havePara As Boolean = False
        With _info
            If ._Id_TbMantaghe <> 0 Then
                _havePara = True
                mydata._StrSql &= "Col004=@Col004"
                mydata._lstParameterName.Add("@Col004")
                mydata._lstParameterValue.Add(._Id_TbMantaghe)
            End If
            If ._Post_Tb_FogholadeSakhtiKar <> String.Empty Then
                If _havePara Then mydata._StrSql &= ","
                _havePara = True
                mydata._StrSql &= "Col003=@Col003"
                mydata._lstParameterName.Add("@Col003")
                mydata._lstParameterValue.Add(._Post_Tb_FogholadeSakhtiKar)
            End If
            If ._Value_Tb_FogholadeSakhtiKar <> 0 Or ._Update_Value_Tb_FogholadeSakhtiKar <> ClsGlobal._Updated._No Then
                If _havePara Then mydata._StrSql &= ","
                _havePara = True
                mydata._StrSql &= "Col002=@Col002"
                mydata._lstParameterName.Add("@Col002")
                mydata._lstParameterValue.Add(._Value_Tb_FogholadeSakhtiKar)
            End If
            If ._DtEjra_Tb_FogholadeSakhtiKar <> 0 Or ._Update_DtEjra_Tb_FogholadeSakhtiKar <> ClsGlobal._Updated._No Then
                If _havePara Then mydata._StrSql &= ","
                _havePara = True
                mydata._StrSql &= "Col005=@Col005"
                mydata._lstParameterName.Add("@Col005")
                mydata._lstParameterValue.Add(._DtEjra_Tb_FogholadeSakhtiKar)
            End If
            ' Col001 is bound after the Set parameters, so its name and value are the last entries
            ' in the paired lists. If no Set column was added, no statement runs and the function
            ' ends without a Return, which yields the Boolean default False.
            If _havePara Then
                mydata._StrSql &= " Where Col001=@Col001"
                mydata._lstParameterName.Add("@Col001")
                mydata._lstParameterValue.Add(._Id_Tb_FogholadeSakhtiKar)
                Return mydata._ExecuteData(_Var_TypeDataBase, _Var_Path, False)
            End If
        End With
    End Function

    ''' <summary>
    ''' Removes the rows whose Col001 equals _Nserial, and returns whatever _ExecuteData reports.
    ''' </summary>
    Public Function _Delete(ByVal _Nserial As Int64 _
                            , ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase _
                            , Optional ByVal _Var_Path As String = "") As Boolean
        Dim mydata As New ClsDataBase
        mydata._StrSql = "Delete From Tb00"
        mydata._StrSql &= " Where Col001=@Col001"
        mydata._lstParameterName.Add("@Col001")
        mydata._lstParameterValue.Add(_Nserial)
        Return mydata._ExecuteData(_Var_TypeDataBase, _Var_Path, False)
    End Function
End Class
