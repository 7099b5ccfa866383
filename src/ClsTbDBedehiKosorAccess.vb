' Builds and runs a filtered SELECT over table Tb31 from the fields of a
' ClsTbDBedehiKosorData.infoTable, where each non-zero number or non-empty string becomes one
' condition joined with and. Two branches build the same set of filters in two SQL forms: one
' wraps columns in DecryptByPassPhrase, through _GetString_DecryptByPassPhrase or inline text
' using ClsDataBase._Keys, and the other compares raw columns. Conditions collect in the local
' _where string while _whereFlag tracks whether a separator is needed, and each parameter name is
' added to ClsDB together with its value so the two lists stay aligned. The finished statement,
' with a WHERE part only if some condition was added and then its ORDER BY, is passed to
' ClsDB._ReadData.
Imports System.Data.SqlClient
Partial Public Class ClsTbDBedehiKosorAccess
    ''' <summary>
    ''' A zero numeric field or an empty string field means no filter for that column, so a search
    ''' for the value zero itself cannot be expressed. An infoTable with every field unset and no
    ''' list returns the whole table ordered by DtStart. _Var_TypeDataBase both chooses the SQL form
    ''' and is passed on to _ReadData, while _StrPath is only passed on.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbDBedehiKosorData.infoTable, Optional ByVal _lst As List(Of Long) = Nothing, _
        Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = _TypeDataBase.None, _
        Optional ByVal _StrPath As String = "") As ClsTbDBedehiKosorData
        ' Holds the SQL text and the two parallel parameter lists, _lstParameterName and
        ' _lstParameterValue, that _ReadData receives at the end; every name is added right next
        ' to its value, which keeps their positions matched.
        Dim ClsDB As New ClsDataBase
        ' Built without the Where keyword, which is put in front only at the end when _whereFlag
        ' is set.
        Dim _where As String = String.Empty
        ' Set by the first condition written; each later condition checks it to decide whether to
        ' prefix " and ".
        Dim _whereFlag As Boolean = False
        ' Default ordering; only Selection.Sorted replaces it.
        Dim _orderBy As String = " order by DtStart"
        With _info
            ' The decrypting form is used only when no database type is passed in and the current
            ' database is Network or Local_SqlExperss; a passed type other than None, or any other
            ' current database, selects the plain column form in the Else branch.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' The select list comes from _GetSqlCommand with the
                ' _Select_Source_By_DecryptByPassPhrase variant to match the decrypting conditions
                ' below; the Else branch uses the _Select_Source_By_Caption variant instead.
                ClsDB._StrSql = " Select " & ClsTbDBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb31"

                ' DtEnd is tested first, so it needs no separator check. VB string comparison
                ' treats Nothing as equal to String.Empty, so a Nothing string is skipped as well.
                If ._DtEnd <> String.Empty Then
                    _whereFlag = True
                    ' The value is not placed in the text; it travels as the @DtEnd parameter
                    ' added just after.
                    _where &= _GetString_DecryptByPassPhrase("Col297", "DtEnd", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@DtEnd")
                    ClsDB._lstParameterValue.Add(._DtEnd)
                End If

                If ._DtStart <> String.Empty Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col296", "DtStart", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@DtStart")
                    ClsDB._lstParameterValue.Add(._DtStart)
                End If


                ' This branch tests the transfer ID before ID_TbHBedehiKosor, while the plain
                ' branch tests it after ID_TbHokms. The order changes only the WHERE text and the
                ' parameter list order, not which rows match, because every condition is joined
                ' with and.
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col852", "ID_TbDBedehiKosor_Transfer", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@ID_TbDBedehiKosor_Transfer")
                    ClsDB._lstParameterValue.Add(._ID_TbDBedehiKosor_Transfer)
                End If

                If ._ID_TbHBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col295", "ID_TbHBedehiKosor", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@ID_TbHBedehiKosor")
                    ClsDB._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                If ._ID_TbHokms <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col2289", "ID_TbHokms", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@ID_TbHokms")
                    ClsDB._lstParameterValue.Add(._ID_TbHokms)
                End If
                If ._mah_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col300", "mah_TbDBedehiKosor", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@mah_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._mah_TbDBedehiKosor)
                End If
                If ._roz_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col301", "roz_TbDBedehiKosor", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@roz_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._roz_TbDBedehiKosor)
                End If
                If ._For_TypeBedehi_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col2287", "For_TypeBedehi_TbDBedehiKosor", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
                End If
                If ._sal_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col299", "sal_TbDBedehiKosor", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@sal_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._sal_TbDBedehiKosor)
                End If
                If ._Sharhe <> String.Empty Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col298", "Sharhe", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@Sharhe")
                    ClsDB._lstParameterValue.Add(._Sharhe)
                End If
                If ._Type <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col302", "Type", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@Type")
                    ClsDB._lstParameterValue.Add(._Type)
                End If
                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col303", "ID_Log_TbDBedehiKosor", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
                End If
                If ._ID_TbUser <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= _GetString_DecryptByPassPhrase("Col840", "ID_TbUser", _TypeItem._Select_Condition)
                    ClsDB._lstParameterName.Add("@ID_TbUser")
                    ClsDB._lstParameterValue.Add(._ID_TbUser)
                End If
                ' The print selection adds at most one group of conditions on the decrypted Col302
                ' value; any other selection value adds nothing here.
                If ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    ' The decrypted value is converted to nvarchar(max) and compared with integer
                    ' literals written into the text, so SQL Server converts the text to int for
                    ' each comparison. The five tests are joined with and, so a row passes only if
                    ' its Col302 equals none of 14, 13, 19, 3 or 2.
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<> " & 14 & " and "
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<> " & 13 & " and "
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<> " & 19 & " and "
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<> " & 3 & " and "
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<> " & 2
                ElseIf ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat Or ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    ' IIf picks _TypeGovahiBedehiKosor._Nehzat when the selection is
                    ' _BedehiKosor_GhirRasmi_Nehzat and _Nezam otherwise, which here can only be
                    ' _BedehiKosor_GhirRasmi_Nezam. VB evaluates both IIf arguments before
                    ' choosing, and the chosen value is concatenated into the SQL text.
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))= " & IIf(._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat, _TypeGovahiBedehiKosor._Nehzat, _TypeGovahiBedehiKosor._Nezam)
                ' Jebhe_27 keeps only Col302 = 13 and Estesnaii keeps only Col302 = 14, two of the
                ' values the GhirRasmi group excludes.
                ElseIf ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_Jebhe_27 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))= " & 13
                ElseIf ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_Estesnaii Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))= " & 14
                End If
                ' A Nothing or empty list adds no condition, so an empty list selects the same
                ' rows as no list. For example, _lst = {5, 9, 12} appends the decrypted
                ' Tb31.Col295 followed by "in ( 5,9,12)".
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    If _whereFlag Then
                        _where &= " And "
                    End If
                    _whereFlag = True
                    _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295 )) in ( " & _lst(0)
                    ' The loop starts at 1 because the first element was written without a leading
                    ' comma; with one element the body never runs and the text ends "in ( 5)". The
                    ' values go into the text as numbers, not as parameters.
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst(i)
                    Next
                    _where &= ")"
                End If
                ' Logged and NotLogged filter on whether Col303 is null, Sorted changes only
                ' _orderBy, and any other selection value leaves both unchanged.
                Select Case ._selection
                    Case ClsTbDBedehiKosorData.Selection.Logged
                        If _whereFlag Then
                            _where &= " and "
                        End If
                        _whereFlag = True
                        _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col303)) Is Not NULL"
                    Case ClsTbDBedehiKosorData.Selection.NotLogged
                        If _whereFlag Then
                            _where &= " and "
                        End If
                        _whereFlag = True
                        _where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col303)) Is  NULL"

                    ' Sorted sets the ordering used after all conditions and adds no condition
                    ' to _where.
                    Case ClsTbDBedehiKosorData.Selection.Sorted
                        ' Highest Col294 comes first, and DtStart orders rows that share a Col294
                        ' value.
                        _orderBy = " order by Col294 Desc, DtStart"
                End Select
            Else
                ' Plain branch: the same filters compare raw columns directly with parameters,
                ' such as Col297=@DtEnd.
                ClsDB._StrSql = " Select " & ClsTbDBedehiKosorData._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " From Tb31"

                If ._DtEnd <> String.Empty Then
                    _whereFlag = True
                    _where &= "Col297=@DtEnd"
                    ClsDB._lstParameterName.Add("@DtEnd")
                    ClsDB._lstParameterValue.Add(._DtEnd)
                End If

                ' DtStart and DtEnd are each an exact equality test on their own column, not a
                ' range between them.
                If ._DtStart <> String.Empty Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col296=@DtStart"
                    ClsDB._lstParameterName.Add("@DtStart")
                    ClsDB._lstParameterValue.Add(._DtStart)
                End If

                ' Same pattern as the decrypting branch: a zero field is skipped, otherwise
                ' "ColN=@Name" is appended and the parameter name and value are added together.
                If ._ID_TbHBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col295=@ID_TbHBedehiKosor"
                    ClsDB._lstParameterName.Add("@ID_TbHBedehiKosor")
                    ClsDB._lstParameterValue.Add(._ID_TbHBedehiKosor)
                End If
                ' Example: with _ID_TbHokms = 7, _mah_TbDBedehiKosor = 3 and every other field
                ' unset, the statement ends " Where Col2289=@ID_TbHokms and
                ' Col300=@mah_TbDBedehiKosor order by DtStart", with parameters @ID_TbHokms = 7
                ' and @mah_TbDBedehiKosor = 3.
                If ._ID_TbHokms <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col2289=@ID_TbHokms"
                    ClsDB._lstParameterName.Add("@ID_TbHokms")
                    ClsDB._lstParameterValue.Add(._ID_TbHokms)
                End If
                If ._ID_TbDBedehiKosor_Transfer <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col852=@ID_TbDBedehiKosor_Transfer"
                    ClsDB._lstParameterName.Add("@ID_TbDBedehiKosor_Transfer")
                    ClsDB._lstParameterValue.Add(._ID_TbDBedehiKosor_Transfer)
                End If
                If ._mah_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col300=@mah_TbDBedehiKosor"
                    ClsDB._lstParameterName.Add("@mah_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._mah_TbDBedehiKosor)
                End If
                If ._roz_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col301=@roz_TbDBedehiKosor"
                    ClsDB._lstParameterName.Add("@roz_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._roz_TbDBedehiKosor)
                End If
                If ._For_TypeBedehi_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col2287=@For_TypeBedehi_TbDBedehiKosor"
                    ClsDB._lstParameterName.Add("@For_TypeBedehi_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._For_TypeBedehi_TbDBedehiKosor)
                End If
                If ._sal_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col299=@sal_TbDBedehiKosor"
                    ClsDB._lstParameterName.Add("@sal_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._sal_TbDBedehiKosor)
                End If
                If ._Sharhe <> String.Empty Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    ' Compared with = rather than LIKE, so only a whole-text match on Col298
                    ' passes. An empty Sharhe adds no condition.
                    _where &= "Col298=@Sharhe"
                    ClsDB._lstParameterName.Add("@Sharhe")
                    ClsDB._lstParameterValue.Add(._Sharhe)
                End If
                If ._Type <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col302=@Type"
                    ClsDB._lstParameterName.Add("@Type")
                    ClsDB._lstParameterValue.Add(._Type)
                End If
                If ._ID_Log_TbDBedehiKosor <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col303=@ID_Log_TbDBedehiKosor"
                    ClsDB._lstParameterName.Add("@ID_Log_TbDBedehiKosor")
                    ClsDB._lstParameterValue.Add(._ID_Log_TbDBedehiKosor)
                End If
                If ._ID_TbUser <> 0 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col840=@ID_TbUser"
                    ClsDB._lstParameterName.Add("@ID_TbUser")
                    ClsDB._lstParameterValue.Add(._ID_TbUser)
                End If

                ' Col302 is also the column the _Type filter compares, so both apply together. For
                ' example, _Type = 13 with _BedehiKosor_GhirRasmi gives Col302=@Type and
                ' Col302<>13, which no row can satisfy.
                If ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col302<>" & 14 & " and "
                    _where &= "Col302<>" & 13 & " and "
                    _where &= "Col302<>" & 19 & " and "
                    _where &= "Col302<>" & 3 & " and "
                    _where &= "Col302<>" & 2
                ElseIf ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat Or ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col302= " & IIf(._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat, _TypeGovahiBedehiKosor._Nehzat, _TypeGovahiBedehiKosor._Nezam)
                ElseIf ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_Jebhe_27 Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col302= " & 13
                ElseIf ._Selected_BedehiKosor_For_Print = _Selected_BedehiKosor_For_Print._BedehiKosor_Estesnaii Then
                    If _whereFlag Then
                        _where &= " and "
                    End If
                    _whereFlag = True
                    _where &= "Col302= " & 14
                End If
                ' Same list rule as the decrypting branch, applied to the raw Tb31.Col295 value.
                If Not IsNothing(_lst) AndAlso _lst.Count <> 0 Then
                    If _whereFlag Then
                        _where &= " And "
                    End If
                    _whereFlag = True
                    _where &= "Tb31.Col295 in ( " & _lst(0)
                    For i As Integer = 1 To _lst.Count - 1
                        _where &= "," & _lst(i)
                    Next
                    _where &= ")"
                End If
                Select Case ._selection
                    Case ClsTbDBedehiKosorData.Selection.Logged
                        If _whereFlag Then
                            _where &= " and "
                        End If
                        _whereFlag = True
                        ' Tests the raw column for NULL, while the decrypting branch tests the
                        ' decrypted value.
                        _where &= "Col303 Is Not NULL"
                    Case ClsTbDBedehiKosorData.Selection.NotLogged
                        If _whereFlag Then
                            _where &= " and "
                        End If
                        _whereFlag = True
                        _where &= "Col303 Is  NULL"

                    Case ClsTbDBedehiKosorData.Selection.Sorted
                        _orderBy = " order by Col294 Desc, DtStart"
                End Select
            End If
            ' Runs after either branch, so in both forms the record ID is written as
            ' Col294=@ID_TbDBedehiKosor and becomes the last condition in the WHERE text.
            If ._ID_TbDBedehiKosor <> 0 Then
                If _whereFlag Then
                    _where &= " and "
                End If
                _whereFlag = True
                _where &= "Col294=@ID_TbDBedehiKosor"
                ClsDB._lstParameterName.Add("@ID_TbDBedehiKosor")
                ClsDB._lstParameterValue.Add(._ID_TbDBedehiKosor)
            End If

        End With
        ' With no condition the statement has no WHERE and reads every row of Tb31.
        If _whereFlag Then
            ClsDB._StrSql &= " Where " & _where
        End If
        ' The result is ordered by DtStart (after Col294 descending for Sorted), and this clause
        ' is appended after all conditions.
        ClsDB._StrSql &= _orderBy
        ' The SQL text and the aligned parameter lists in ClsDB go to _ReadData together with a
        ' new ClsTbDBedehiKosorData and the same database type and path; this function returns
        ' whatever _ReadData returns.
        Return ClsDB._ReadData(New ClsTbDBedehiKosorData, _Var_TypeDataBase, _StrPath)

    End Function

End Class
