' Builds and runs delete and insert-select statements against Tb21 through ClsDataBase. Each
' method creates its own ClsDataBase, appends SQL to _StrSql, pairs parameter names and values by
' position in _lstParameterName and _lstParameterValue, and returns the Boolean from _ExecuteData.
' When no database type is passed and the current database is Network or Local_SqlExperss,
' conditions go through ClsGlobal._GetString_DecryptByPassPhrase and new Col813 values are wrapped
' in EncryptByPassPhrase with ClsDataBase._Keys; otherwise columns are compared and written as
' plain values. The insert methods copy existing Tb21 rows under a new Col813 value, and the
' delete methods remove rows by Col131, Col132, Col813 or by their absence from Tb69 or Tb22.
Partial Public Class ClsHokmAccess
    ''' <summary>
    ''' Deletes rows whose Col131 equals Nserial using a plain comparison in every mode;
    ''' _Var_TypeDataBase and _StrPath are not read, so execution always uses None and an empty
    ''' path.
    ''' </summary>
    Public Function _Delete(ByVal Nserial As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql &= " Delete From Tb21"
        _Cndb._StrSql &= " Where Col131=@Id_TbHokm"
        _Cndb._lstParameterName.Add("@Id_TbHokm")
        _Cndb._lstParameterValue.Add(Nserial)

        Return _Cndb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Removes the rows for one Col132 value that have no Col813, so rows already stamped with a
    ''' Col813 value survive; execution uses None and an empty path whatever is passed.
    ''' </summary>
    Public Function _Delete_Prs(ByVal Nserial As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql &= " Delete From Tb21"
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            _Cndb._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col132", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            ' The null test reads the raw Col813 column in both branches, not a decrypted value.
            _Cndb._StrSql &= " and Col813 IS NULL "
        Else
            _Cndb._StrSql &= " Where Col132=@Id_TbPrs"
            _Cndb._StrSql &= " and Col813 IS NULL "
        End If
        ' Both branches rely on the name @Id_TbPrs, which is also the name handed to the
        ' decrypting condition builder above.
        _Cndb._lstParameterName.Add("@Id_TbPrs")
        _Cndb._lstParameterValue.Add(Nserial)

        Return _Cndb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes rows matching both a Col813 value and a form type; Col2172 is compared against the
    ''' enum's integer code.
    ''' </summary>
    Public Function _Delete_TbH580(ByVal Nserial As String, ByVal _Var_Type_For_Form As ClsGlobal._Type_For_Form, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql &= " Delete From Tb21"
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            _Cndb._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col813", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            _Cndb._StrSql &= " and " & ClsGlobal._GetString_DecryptByPassPhrase("Col2172", "Type_For_Form_Hokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        Else
            _Cndb._StrSql &= " Where Col813=@ID_TbH580"
            _Cndb._StrSql &= " and Col2172=@Type_For_Form_Hokm"
        End If
        ' Names and values are added in the same order, because the two lists are matched by
        ' index.
        _Cndb._lstParameterName.Add("@ID_TbH580")
        _Cndb._lstParameterName.Add("@Type_For_Form_Hokm")
        _Cndb._lstParameterValue.Add(Nserial)
        _Cndb._lstParameterValue.Add(CInt(_Var_Type_For_Form))


        Return _Cndb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes rows whose Col813 is set but not found in Tb69.Col744; unlike the other deletes,
    ''' this one passes the caller's type and path to _ExecuteData. For example, a Col813 of 7
    ''' against Tb69 values 5 and 9 is deleted, while a null Col813 is kept.
    ''' </summary>
    Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql &= " Delete From Tb21"
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' In this branch Col813 is decrypted to nvarchar before NOT IN, so Col744 is compared
            ' with the decrypted text.
            _Cndb._StrSql &= " Where  (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)) not in "
            _Cndb._StrSql &= "( Select Col744 From Tb69 ) "
            _Cndb._StrSql &= " And convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)) Is NOT NULL)"

        Else

            _Cndb._StrSql &= " Where (Col813"
            _Cndb._StrSql &= " Not in(Select Col744 From Tb69"
            _Cndb._StrSql &= " ) And Col813  Is  NOT NULL)"
        End If
        Return _Cndb._ExecuteData(_Var_TypeDataBase, _StrPath, False)
    End Function


    ''' <summary>
    ''' Deletes every row for the Col132 value _Nserial except those whose Col131 is listed in _lst.
    ''' For _lst {4, 9}, the clause " and Col131 not in (4,9 ) " is appended; an empty list adds no
    ''' clause, so all rows for that Col132 go. There is no Col813 filter here.
    ''' </summary>
    Public Function _Delete_List(ByVal _lst As List(Of Long), ByVal _Nserial As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql &= " Delete From Tb21"
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            _Cndb._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col132", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)

        Else
            _Cndb._StrSql &= " Where " & "Col132" & "=@" & "Id_TbPrs"
        End If

        _Cndb._lstParameterName.Add("@Id_TbPrs")
        _Cndb._lstParameterValue.Add(_Nserial)

        If _lst.Count <> 0 Then
            _Cndb._StrSql &= " and Col131 not in ("
            _Cndb._StrSql &= _lst(0)
        End If
        ' The loop starts at index 1 because item 0 was written without a leading comma; for a
        ' single item the loop body never runs.
        For j As Integer = 1 To _lst.Count - 1
            _Cndb._StrSql &= "," & _lst(j)
        Next
        If _lst.Count <> 0 Then _Cndb._StrSql &= " ) "

        Return _Cndb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Always targets the Transfer database at _strPath, ignoring _Var_TypeDataBase, and drops rows
    ''' whose Col132 is not in Tb22.Col170.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None) As Boolean
        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql &= " Delete From Tb21"
        ' Col132 is compared as stored, since _Insert with a named target writes plain values.
        _Cndb._StrSql &= " Where Col132"
        _Cndb._StrSql &= " not in ( Select Col170 From "
        _Cndb._StrSql &= "Tb22)"

        Return _Cndb._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function

    ''' <summary>
    ''' Copies Tb21 rows into new rows whose Col813 is _Nserial_Insert. The column list comes from
    ''' _Insert_Header with ",Col813" removed and Col813 appended last, so the literal new value at
    ''' the end of the select lines up with it; the same list serves as the select expressions. A
    ''' _Nserial_Select of -1 drops the Col813 filter and copies every row of the given form type.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580, Optional ByVal _For_insert_From_Moafiat_To_Form580 As Boolean = False) As Boolean

        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql = "Insert Into Tb21" & " ( "
        _Cndb._StrSql &= ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col813", "").ToLower & ",Col813 )"
        _Cndb._StrSql &= " Select " & ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col813", "").ToLower & ","
        ' This branch depends only on the current database, not on _Var_TypeDataBase.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' When the flag is set, a constant 1 (encrypted here, plain in the else branch) goes
            ' just ahead of the new Col813 value in the select list.
            If _For_insert_From_Moafiat_To_Form580 = True Then
                _Cndb._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & 1 & ")) ,"
            End If
            _Cndb._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _Cndb._StrSql &= "Tb21"
            If _Nserial_Select <> -1 Then
                _Cndb._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col813", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Cndb._lstParameterName.Add("@ID_TbH580")
                _Cndb._lstParameterValue.Add(_Nserial_Select)

            End If
            ' With _Nserial_Select = -1 the form condition opens the clause, giving "From Tb21
            ' where" followed by the Col2172 test. The enum is added as-is here, without CInt.
            _Cndb._StrSql &= If(_Nserial_Select <> -1, " and ", " where ") & ClsGlobal._GetString_DecryptByPassPhrase("Col2172", "Type_For_Form_Hokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            _Cndb._lstParameterName.Add("@Type_For_Form_Hokm")
            _Cndb._lstParameterValue.Add(_var_Type_For_Form)

        Else
            If _For_insert_From_Moafiat_To_Form580 = True Then
                _Cndb._StrSql &= 1 & ","
            End If
            _Cndb._StrSql &= _Nserial_Insert & " From "
            _Cndb._StrSql &= "Tb21"
            If _Nserial_Select <> -1 Then
                _Cndb._StrSql &= " where Col813=@ID_TbH580"
                _Cndb._lstParameterName.Add("@ID_TbH580")
                _Cndb._lstParameterValue.Add(_Nserial_Select)

            End If
            _Cndb._StrSql &= If(_Nserial_Select <> -1, " and ", " where ") & "Col2172=@Type_For_Form_Hokm"
            _Cndb._lstParameterName.Add("@Type_For_Form_Hokm")
            _Cndb._lstParameterValue.Add(_var_Type_For_Form)

        End If

        Return _Cndb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function


    ''' <summary>
    ''' Copies the rows of one Col132 value that have no Col813 into new rows stamped with
    ''' _Nserial_Insert, which is the same unstamped set that _Delete_Prs removes. The select list
    ''' comes from _insert_Value rather than the header and is not lowercased.
    ''' </summary>
    Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean

        Dim _Cndb As New ClsDataBase
        _Cndb._StrSql = "Insert Into Tb21" & " ( "
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            _Cndb._StrSql &= ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col813", "") & ",Col813 )"
            _Cndb._StrSql &= " Select " & ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._insert_Value).Replace(",Col813", "") & ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _Cndb._StrSql &= "Tb21"
            ' With -1, no where clause is added, so every Tb21 row, including already stamped
            ' ones, is copied.
            If _Nserial_Select <> -1 Then
                _Cndb._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col132", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _Cndb._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col813)) is NULL "
                _Cndb._lstParameterName.Add("@Id_TbPrs")
                _Cndb._lstParameterValue.Add(_Nserial_Select)

            End If
        Else
            _Cndb._StrSql &= ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col813", "") & ",Col813 )"
            _Cndb._StrSql &= " Select " & ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._insert_Value).Replace(",Col813", "") & "," & _Nserial_Insert & " From "
            _Cndb._StrSql &= "Tb21"
            If _Nserial_Select <> -1 Then
                _Cndb._StrSql &= " where Col132=@Id_TbPrs"
                _Cndb._StrSql &= " and Col813 is NULL "
                _Cndb._lstParameterName.Add("@Id_TbPrs")
                _Cndb._lstParameterValue.Add(_Nserial_Select)

            End If
        End If


        ' Runs with None and an empty path, whatever type and path were passed in.
        Return _Cndb._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
End Class
