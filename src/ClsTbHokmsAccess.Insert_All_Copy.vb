' Duplicates rows of table Tb34 with INSERT ... SELECT statements that read from and write to the
' same table. _Insert_All copies every row, or only those whose Col845 matches a serial, and
' writes a new serial into Col845 of each copy. _Copy copies the rows whose Col364 matches an id
' and sets Col843, Col845 and Col851 from any non-zero values supplied. On Network or
' Local_SqlExperss databases these values go through EncryptByPassPhrase, and elsewhere they are
' plain numbers, so each method builds its SQL and parameters in one of two shapes before
' ClsDataBase runs them.
Partial Public Class ClsTbHokmsAccess

    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long

        Dim _ObclsDataBase As New ClsDataBase()
        _ObclsDataBase._StrSql = "Insert Into Tb34 ( "
        ' Col845 is cut from the shared header list and put back last, so the new serial can be
        ' the final select value; a header "Col1,Col845,Col2" becomes "col1,col2,Col845 )".
        _ObclsDataBase._StrSql += ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col845", "").ToLower() + ",Col845 )"
        ' The same trimmed list, in the same order, ends with a comma, so every other column is
        ' copied unchanged and the next appended expression lands in Col845.
        _ObclsDataBase._StrSql += " Select " + ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col845", "").ToLower() + ","


        ' These editions store Col845 encrypted, so the new serial is encrypted with the key and
        ' the filter compares against the decrypted Col845.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _ObclsDataBase._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _ObclsDataBase._StrSql += "Tb34"
            ' -1 means no filter, so every existing row of Tb34 is duplicated.
            If _Nserial_Select <> -1 Then
                _ObclsDataBase._StrSql += " where " + ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ObclsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                _ObclsDataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            ' Here Col845 is kept in clear and the serial is written as a literal; 42 gives ",42
            ' From Tb34".
            _ObclsDataBase._StrSql += _Nserial_Insert & " From "
            _ObclsDataBase._StrSql += "Tb34"
            If _Nserial_Select <> -1 Then
                _ObclsDataBase._StrSql += " where Col845=@ID_TbHBedehiKosor"
                _ObclsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                _ObclsDataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        ' The statement runs with the default database type and path, and its returned Long
        ' becomes the method's result.
        Return _ObclsDataBase._InsertData_Escaler(ClsGlobal._TypeDataBase.None, "", False)


    End Function
    Public Function _Copy(ByVal _info As ClsTbHokms.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _ObclsDataBase As New ClsDataBase()
        ' _Col1 holds the insert columns and _Col2 holds the select values; both start from the
        ' same copy list, and each extra column is appended to both so positions stay aligned.
        Dim _Col1 As String = ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _Col2 As String = ClsTbHokms._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)

        With _info
            ' The encrypted form is used only when no database type is passed and the current
            ' database is Network or Local_SqlExperss; any other case uses plain literals.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' A zero field is left out of both lists, and a comma is added only after existing
                ' content.
                If ._Id_TbUser <> 0 Then
                    If _Col1 <> String.Empty Then
                        _Col1 += ","
                        _Col2 += ","
                    End If
                    _Col1 += "Col843"
                    ' With _Id_TbUser 5 and a copy list "A,B", _Col1 becomes "A,B,Col843", _Col2
                    ' gets an encryption expression, and @ID_TbUser carries 5.
                    _Col2 += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                    _ObclsDataBase._lstParameterName.Add("@ID_TbUser")
                    _ObclsDataBase._lstParameterValue.Add(._Id_TbUser)
                End If
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Col1 <> String.Empty Then
                        _Col1 += ","
                        _Col2 += ","
                    End If
                    _Col1 += "Col845"
                    _Col2 += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHBedehiKosor", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Insert_Value)
                    _ObclsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                    _ObclsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If ._Id_TbHokms_Transfer <> 0 Then
                    If _Col1 <> String.Empty Then
                        _Col1 += ","
                        _Col2 += ","
                    End If
                    _Col1 += "Col851"
                    _Col2 += ClsGlobal._GetString_EncryptByPassPhrase("Id_TbHokms_Transfer", "Id_TbHokms_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _ObclsDataBase._lstParameterName.Add("@Id_TbHokms_Transfer")
                    _ObclsDataBase._lstParameterValue.Add(._Id_TbHokms_Transfer)
                End If
            Else
                If ._Id_TbUser <> 0 Then
                    If _Col1 <> String.Empty Then
                        _Col1 += ","
                        _Col2 += ","
                    End If
                    _Col1 += "Col843"
                    ' The number itself is concatenated, so 5 makes _Col2 "A,B,5".
                    _Col2 &= ._Id_TbUser
                End If
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _Col1 <> String.Empty Then
                        _Col1 += ","
                        _Col2 += ","
                    End If
                    _Col1 += "Col845"
                    _Col2 &= ._ID_TbHBedehiKosor
                End If
                If ._Id_TbHokms_Transfer <> 0 Then
                    If _Col1 <> String.Empty Then
                        _Col1 += ","
                        _Col2 += ","
                    End If
                    _Col1 += "Col851"
                    _Col2 &= ._Id_TbHokms_Transfer
                End If
            End If
        End With


        _ObclsDataBase._StrSql = "Insert Into Tb34 ( " + _Col1 + ")"

        _ObclsDataBase._StrSql += "Select " + _Col2 + " From Tb34"
        ' Both branches pick the source rows by Col364, so @Id_TbHokms is always bound.
        _ObclsDataBase._StrSql += " where Col364=@Id_TbHokms"
        _ObclsDataBase._lstParameterName.Add("@Id_TbHokms")
        _ObclsDataBase._lstParameterValue.Add(_info._Id_TbHokms)
        ' This method passes the caller's database type and path through to _InsertData.
        Return _ObclsDataBase._InsertData(_Var_TypeDataBase, _StrPath, False)
    End Function
End Class
