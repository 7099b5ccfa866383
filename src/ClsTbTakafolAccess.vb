''' <summary>
''' Reads, inserts, updates and deletes rows of table Tb02. Each call builds SQL text and parameter
''' lists in a new ClsDataBase, then hands it to _ReadData, _InsertData or _ExecuteData. Most
''' methods pick one of two SQL forms from the shared ClsGlobal._Current_DataBase. On Network or
''' Local_SqlExperss, columns pass through the DecryptByPassPhrase/EncryptByPassPhrase helpers and
''' ClsDataBase._Keys; otherwise plain columns and parameters are used. Rows are addressed by Col025
''' and tied to Tb22 persons through Col024 and Col170, and fields left empty or zero are mostly
''' left out of the SQL.
''' </summary>
Public Class ClsTbTakafolAccess

#Region "Select"
   
    ''' <summary>
    ''' Returns Tb02 rows that match every non-default field of _info, combined with AND; an empty
    ''' string or a zero number means that field is not filtered on. The test below picks the
    ''' encrypted or plain form of every condition once. Both forms check the same fields in the
    ''' same order, so the parameter lists come out in the same order either way. _Print only
    ''' affects the select list, through _GetSqlCommand.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbTakafolData.InfoTable _
                            , Optional ByVal _Print As Boolean = False _
                            , Optional ByVal _lst As List(Of Long) = Nothing _
                            , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As ClsTbTakafolData

        ' Data carries the SQL text in _StrSql plus two parallel lists; every condition below adds
        ' one name and then its value, so index i of _lstParameterName belongs to index i of
        ' _lstParameterValue.
        Dim Data As New ClsDataBase
        Dim _Str As String
        ' m is false until the first condition is written; it decides both whether the next
        ' condition needs an " and " in front and whether " Where " is added at the end.
        Dim m As Boolean
        _Str = String.Empty
        m = False

        Dim _infoo As ClsTbTakafolData.InfoTable = _info
        ' The encrypted form is used only when the caller names no target database and the current
        ' one is Network or Local_SqlExperss. An explicit _Var_TypeDataBase, for example Transfer
        ' or Send, falls to the plain form below even on those setups, because the test requires
        ' None. The parentheses make the Or bind before the And.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The select list comes from ClsTbTakafolData._GetSqlCommand in its decrypting form;
            ' the text ends at " From Tb02" so a WHERE can be appended once all conditions are
            ' collected.
            Data._StrSql = " Select " & ClsTbTakafolData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _Print) & " From Tb02"

            ' Each field block has the same shape: skip when unset, prefix " and " if a condition
            ' already exists, set m, append the condition, then add the matching parameter. For
            ' example, with only Code and Name set the text becomes "<Col018 test> and <Col030
            ' test>", with @Code_TbTakafol at index 0 and @Name_TbTakafol at index 1.
            If _infoo._Code_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                ' The helper receives the column and the parameter name without "@"; the same name
                ' with "@" is added to the list just after, mirroring the plain branch's
                ' "Col018=@Code_TbTakafol". Keep the two names identical when editing, or the
                ' condition and the supplied parameter no longer line up.
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col018", "Code_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@Code_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Code_TbTakafol)
            End If

            ' Numeric fields use 0 as "not set", so this method cannot filter for a stored value
            ' of 0 in Col022; the same holds for each numeric field below.
            If _infoo._OccupationState_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col022", "OccupationState_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@OccupationState_TbTakafol")
                Data._lstParameterValue.Add(_infoo._OccupationState_TbTakafol)
            End If

            If _infoo._Status_Taahol_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                ' Col023 pairs with Status_Taahol_TbTakafol; like Col022 it is only tested when
                ' the value is non-zero.
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col023", "Status_Taahol_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@Status_Taahol_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Status_Taahol_TbTakafol)
            End If

            ' Birth date is matched as text for exact equality; there is no range search here, so
            ' the value must be given in the same text form as the stored one.
            If _infoo._DtBorn_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col019", "DtBorn_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@DtBorn_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DtBorn_TbTakafol)
            End If

            If _infoo._Family_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col016", "Family_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@Family_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Family_TbTakafol)
            End If

            If _infoo._Jensiat_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col021", "Jensiat_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@Jensiat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Jensiat_TbTakafol)
            End If

            If _infoo._Name_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col030", "Name_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@Name_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Name_TbTakafol)
            End If

            If _infoo._Nesbat_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                ' Col020 pairs with Nesbat_TbTakafol and follows the same zero-means-unset rule.
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col020", "Nesbat_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@Nesbat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Nesbat_TbTakafol)
            End If

            If _infoo._NFather_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col017", "NFather_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@NFather_TbTakafol")
                Data._lstParameterValue.Add(_infoo._NFather_TbTakafol)
            End If

            ' ID_TbPrs maps to Col024, the column that ties a row here to a person;
            ' _Search_PrsTakafolView joins on it and _Delete_Prs deletes by it.
            If _infoo._Id_TbPrs <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col024", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@ID_TbPrs")
                Data._lstParameterValue.Add(_infoo._Id_TbPrs)
            End If

            If _infoo._ID_TbTakafol_Transfer <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col028", "ID_TbTakafol_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@ID_TbTakafol_Transfer")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol_Transfer)
            End If

            If _infoo._ID_TbUser <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col027", "ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@ID_TbUser")
                Data._lstParameterValue.Add(_infoo._ID_TbUser)
            End If

            ' Unlike the other fields, the key Col025 is compared directly even in this encrypted
            ' branch, the same way _Update and _Delete address a row, so a lookup by ID_TbTakafol
            ' does not go through the decrypt helper.
            If _infoo._ID_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col025=@ID_TbTakafol"
                Data._lstParameterName.Add("@ID_TbTakafol")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol)
            End If

            ' A non-zero ID_Log_TbTakafol matches Col026 exactly; the _selection test below can
            ' add a second condition on the same column, and both are then ANDed.
            If _infoo._ID_Log_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col026", "ID_Log_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@ID_Log_TbTakafol")
                Data._lstParameterValue.Add(_infoo._ID_Log_TbTakafol)
            End If

            ' The modification date is matched as exact text, like the birth date.
            If _infoo._DateModified_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & ClsGlobal._GetString_DecryptByPassPhrase("Col029", "DateModified_TbTakafol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Data._lstParameterName.Add("@DateModified_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DateModified_TbTakafol)
            End If

            ' _selection adds a presence test on Col026. _Logged keeps rows whose decrypted value
            ' is not NULL, _No_Logged keeps rows where it is NULL, and any other value adds
            ' nothing. The passphrase is read from ClsDataBase._Keys and written into the SQL
            ' text.
            If _infoo._selection = ClsGlobal._Selection_Log._Logged Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True

                ' DecryptByPassPhrase gives NULL both for a NULL column and for data it cannot
                ' decrypt with the given passphrase, so in the _No_Logged case such rows count as
                ' not logged.
                _Str = _Str & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col026)) is not null"

            ElseIf _infoo._selection = ClsGlobal._Selection_Log._No_Logged Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col026)) is  null"
            End If

        Else
            ' Plain form: the select list is built with _Select_Source_By_Caption and each
            ' condition is written directly as column=@parameter. This branch also serves any
            ' explicit target database passed by the caller.
            Data._StrSql = " Select " & ClsTbTakafolData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, _Print) & " From Tb02"
            ' Fields are checked in the same order and map to the same columns as in the encrypted
            ' branch, so both forms bind the same parameters in the same sequence; change both
            ' branches together.
            If _infoo._Code_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col018=@Code_TbTakafol"
                Data._lstParameterName.Add("@Code_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Code_TbTakafol)
            End If

            If _infoo._OccupationState_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col022=@OccupationState_TbTakafol"
                Data._lstParameterName.Add("@OccupationState_TbTakafol")
                Data._lstParameterValue.Add(_infoo._OccupationState_TbTakafol)
            End If

            If _infoo._Status_Taahol_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col023=@Status_Taahol_TbTakafol"
                Data._lstParameterName.Add("@Status_Taahol_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Status_Taahol_TbTakafol)
            End If

            If _infoo._DtBorn_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col019=@DtBorn_TbTakafol"
                Data._lstParameterName.Add("@DtBorn_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DtBorn_TbTakafol)
            End If

            If _infoo._Family_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col016=@Family_TbTakafol"
                Data._lstParameterName.Add("@Family_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Family_TbTakafol)
            End If

            If _infoo._Jensiat_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col021=@Jensiat_TbTakafol"
                Data._lstParameterName.Add("@Jensiat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Jensiat_TbTakafol)
            End If

            If _infoo._Name_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col030=@Name_TbTakafol"
                Data._lstParameterName.Add("@Name_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Name_TbTakafol)
            End If

            If _infoo._Nesbat_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col020=@Nesbat_TbTakafol"
                Data._lstParameterName.Add("@Nesbat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Nesbat_TbTakafol)
            End If

            If _infoo._NFather_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col017=@NFather_TbTakafol"
                Data._lstParameterName.Add("@NFather_TbTakafol")
                Data._lstParameterValue.Add(_infoo._NFather_TbTakafol)
            End If


            ' Person id compared against Col024 as stored.
            If _infoo._Id_TbPrs <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col024=@ID_TbPrs"
                Data._lstParameterName.Add("@ID_TbPrs")
                Data._lstParameterValue.Add(_infoo._Id_TbPrs)
            End If

            If _infoo._ID_TbTakafol_Transfer <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col028=@ID_TbTakafol_Transfer"
                Data._lstParameterName.Add("@ID_TbTakafol_Transfer")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol_Transfer)
            End If

            If _infoo._ID_TbUser <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col027=@ID_TbUser"
                Data._lstParameterName.Add("@ID_TbUser")
                Data._lstParameterValue.Add(_infoo._ID_TbUser)
            End If

            If _infoo._ID_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col025=@ID_TbTakafol"
                Data._lstParameterName.Add("@ID_TbTakafol")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol)
            End If

            If _infoo._ID_Log_TbTakafol <> 0 Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col026=@ID_Log_TbTakafol"
                Data._lstParameterName.Add("@ID_Log_TbTakafol")
                Data._lstParameterValue.Add(_infoo._ID_Log_TbTakafol)
            End If

            If _infoo._DateModified_TbTakafol <> String.Empty Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col029=@DateModified_TbTakafol"
                Data._lstParameterName.Add("@DateModified_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DateModified_TbTakafol)

            End If

            ' Plain presence test: _Logged keeps rows with a Col026 value, _No_Logged those
            ' without; other _selection values leave the row set untouched.
            If _infoo._selection = ClsGlobal._Selection_Log._Logged Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col026 is not null"

            ElseIf _infoo._selection = ClsGlobal._Selection_Log._No_Logged Then
                If m = True Then
                    _Str = _Str & " and "
                End If
                m = True
                _Str = _Str & "Col026 is  null"

            End If

        End If

        ' With no field set and a _selection that adds nothing, m stays false, no WHERE is added
        ' and every Tb02 row is read.
        If m = True Then
            Data._StrSql = Data._StrSql & " Where " & _Str

        End If

        ' _Var_TypeDataBase and _StrPath are forwarded, so a search aimed at a named database runs
        ' there with the plain SQL chosen above; the result is the ClsTbTakafolData that _ReadData
        ' fills.
        Return Data._ReadData(New ClsTbTakafolData, _Var_TypeDataBase, _StrPath, False)

    End Function

    ''' <summary>
    ''' Reads persons and their dependents in one of three shapes, picked by _Type_Selected and
    ''' _Exist_Prs_In_Takafol. The shapes are: Tb22 rows left-joined to matching Tb02 rows; Tb22
    ''' rows that have a Tb02 row or pass the Col144/Col888 test; and, for _For_View_in_Form580,
    ''' Tb02 rows with Col891 of their person. _Id_TbPrs, _Start/_End, _Lst and _Selection narrow
    ''' the rows. Their values are written into the SQL text, and this method adds no parameters.
    ''' </summary>
    Public Function _Search_PrsTakafolView(ByVal _info As ClsTbPrsTakafolView.InfoTable _
                        , Optional ByVal _Exist_Prs_In_Takafol As Boolean = False _
                        , Optional ByVal _Lst As List(Of Long) = Nothing _
                        , Optional ByVal _Type_Selected As ClsPrintAllFormView._Selected = ClsPrintAllFormView._Selected._None) As DataTable

        ' Every path inside the Try returns; an exception anywhere, including from _ReadData, is
        ' reported with a critical message box and the method then returns a new
        ' ClsTbPrsTakafolView.
        Try
            Dim _infoo As ClsTbPrsTakafolView.InfoTable = _info
            Dim Data As New ClsDataBase
            ' n collects the WHERE text of the subquery being built; it is reset after use so the
            ' next subquery starts with no conditions.
            Dim n As String
            n = String.Empty

            ' Only the current database decides the form here; there is no target parameter, and
            ' every _ReadData call below uses _TypeDataBase.None.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                   ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' The Form580 view goes to the Else below, which ignores _Exist_Prs_In_Takafol,
                ' _Lst, the date range and _Selection.
                If _Type_Selected <> ClsPrintAllFormView._Selected._For_View_in_Form580 Then
                    ' Without the existence flag, persons drive the query and dependents are
                    ' joined to them.
                    If _Exist_Prs_In_Takafol = False Then
                        ' The outer select reads from two derived tables aliased Tb22 and Tb02.
                        ' The inner selects decrypt the columns, so the outer list and the join
                        ' can use the names those inner select lists produce, such as ID_TbPrs.
                        Data._StrSql = " Select " & ClsTbPrsTakafolView._GetSqlCommand(True) & " From ("


                        ' Person subquery over Tb22, decrypted by ClsPrs._GetSqlCommand with _Test
                        ' and _None as its last two arguments.
                        Data._StrSql = Data._StrSql & "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) _
                                & " from Tb22"

                        If _infoo._Id_TbPrs <> 0 Then
                            ' Unlike _Search, the helper is given the value itself with the "long"
                            ' type and True flags, so the id goes straight into the SQL text and
                            ' no parameter is added for it.
                            n = n & ClsGlobal._GetString_DecryptByPassPhrase("Col170", _infoo._Id_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True)
                        End If

                        ' Date range: _Dt_Ejra tests Col892 and _Dt_Sodor tests Col456; any other
                        ' _Type_Selected applies no date filter even when _Start or _End is set.
                        If _Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                            ' A _Start of 0 means no lower bound and an _End of 0 no upper bound;
                            ' each bound is checked on its own.
                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If


                                ' The date text is cut at characters 1-4, 6-7 and 9-10 and folded
                                ' into one yyyymmdd number, whatever sits at positions 5 and 8.
                                ' For "2020/05/12" that is 2020*10000 + 5*100 + 12 = 20200512,
                                ' which is then compared with _Start. _Start and _End must be in
                                ' the same eight-digit form.
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),9,2) <=" & _info._End
                            End If

                        ElseIf _Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then

                            ' Same yyyymmdd folding as the _Dt_Ejra case, applied to Col456.
                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),9,2) <=" & _info._End
                            End If

                        End If

                        ' A non-null _Lst becomes an IN list written into the text; for {12, 40,
                        ' 7} the piece is "Col170 in ( 12,40,7 ) ". _Lst(0) is read before the
                        ' loop, so an empty non-null list throws and ends in the Catch.
                        If Not IsNothing(_Lst) Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If

                            n = n & "Col170 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If

                        ' WHERE is attached only if some condition was built; n is then cleared
                        ' for the dependents subquery.
                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & " where " & n
                            n = String.Empty
                        End If


                        ' The alias Tb22 names the derived table for the outer select and the join
                        ' condition.
                        Data._StrSql = Data._StrSql & " ) as Tb22"

                        ' The left outer join keeps every selected person even when no dependent
                        ' row matches; the dependent columns are then NULL in the result.
                        Data._StrSql = Data._StrSql & " left outer join "

                        ' The dependents subquery decrypts the Tb02 columns; its filters below
                        ' narrow only the joined side, not the person list.
                        Data._StrSql = Data._StrSql & " ( select " & ClsTbTakafolData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) _
                                                                & " from Tb02"

                        ' Same person id, now tested on Col024, so only that person's dependents
                        ' are joined.
                        If _infoo._Id_TbPrs <> 0 Then
                            n = n & ClsGlobal._GetString_DecryptByPassPhrase("Col024", _infoo._Id_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True)
                        End If

                        ' The logged state filters only the dependents. Because of the left join,
                        ' a person whose dependents are all filtered out still appears once, with
                        ' NULL dependent columns.
                        If _infoo._Selection = ClsGlobal._Selection_Log._Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            n = n & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col026)) is not null"
                        ElseIf _infoo._Selection = ClsGlobal._Selection_Log._No_Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            n = n & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col026)) is  null"
                        End If

                        If Not IsNothing(_Lst) Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If

                            ' Here the list is matched against the decrypted Col024, so the
                            ' dependents are limited to the same ids as the person side.
                            n = n & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col024)) in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If

                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & " where " & n
                        End If

                        ' The join uses the ID_TbPrs names exposed by both derived tables.
                        Data._StrSql = Data._StrSql & " ) as Tb02 on "
                        Data._StrSql = Data._StrSql & "Tb22.ID_TbPrs="
                        Data._StrSql = Data._StrSql & "Tb02.ID_TbPrs"

                        ' The result is read into a new ClsTbPrsTakafolView from the current
                        ' database.
                        Return Data._ReadData(New ClsTbPrsTakafolView, ClsGlobal._TypeDataBase.None, "", False)


                    Else


                        ' Existence shape: persons are read straight from Tb22 without an outer
                        ' wrapper, and the result type is ClsPrs rather than the view.
                        Data._StrSql = "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) _
                                                        & " from Tb22"

                        ' " where " is written before any filter is known. This works because the
                        ' membership group added later is always present; any filters in n are
                        ' joined to that group with a trailing " and ".
                        Data._StrSql = Data._StrSql & " where "
                        '------------------Prs In Takafol-----------------------------------------------------
                        If Not IsNothing(_Lst) Then
                            n = n & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col024)) in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If


                        ' The same date range rules as the join shape apply to the persons here.
                        If _Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col892)),9,2) <=" & _info._End
                            End If

                        ElseIf _Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then

                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),1,4)*10000+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),6,2)*100+"
                                n = n & "Substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col456)),9,2) <=" & _info._End
                            End If
                        End If

                        ' Filters, if any, come first and end with " and " so they attach to the
                        ' group that follows; n is cleared for the Tb02 subquery.
                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & n & " and "
                            n = String.Empty
                        End If

                        ' A person passes when Col170 is among the Col024 values of the filtered
                        ' Tb02 rows, or when the Col144/Col888 test below holds. The parenthesis
                        ' opened here is closed by the second ")" written at the end.
                        Data._StrSql = Data._StrSql & "(Col170 in "
                        ' The subquery yields the decrypted Col024 text, so IN compares Col170
                        ' with those values.
                        Data._StrSql = Data._StrSql & " ( select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col024)) from Tb02"

                        If _infoo._Id_TbPrs <> 0 Then
                            n = n & ClsGlobal._GetString_DecryptByPassPhrase("Col024", _infoo._Id_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True)
                        End If

                        ' The logged state here limits which dependents count as existing, unlike
                        ' the join shape, where it only limits the joined rows.
                        If _infoo._Selection = ClsGlobal._Selection_Log._Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            n = n & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col026)) is not null"
                        ElseIf _infoo._Selection = ClsGlobal._Selection_Log._No_Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            n = n & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col026)) is  null"
                        End If

                        If Not IsNothing(_Lst) Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If

                            n = n & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col024)) in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If

                        ' Subquery filters are optional; with none, any Tb02 row makes its person
                        ' qualify.
                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & " where " & n
                        End If

                        Data._StrSql = Data._StrSql & " )"

                        ' Second alternative of the OR, in its own parentheses so the AND inside
                        ' it binds first.
                        Data._StrSql = Data._StrSql & " or ( "

                        ' Persons whose decrypted Col144 equals 2 and whose decrypted Col888 is
                        ' not 2 are returned even without any Tb02 row, still subject to the
                        ' filters placed before the group.
                        Data._StrSql = Data._StrSql & ClsGlobal._GetString_DecryptByPassPhrase("Col144", 2, ClsGlobal._TypeItem._Select_Condition, True, "long", True)
                        Data._StrSql = Data._StrSql & " and "
                        Data._StrSql = Data._StrSql & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col888))<> " & 2

                        ' The first ")" closes the OR alternative, the second closes the group
                        ' opened before "Col170 in".
                        Data._StrSql = Data._StrSql & " )) "
                        ' The result is read into a new ClsPrs.
                        Return Data._ReadData(New ClsPrs, ClsGlobal._TypeDataBase.None, "", False)

                    End If
                Else
                    ' Form580 shape: dependents drive the query and keep all their columns, and
                    ' one person column, Col891, is added as StatusWife_TbPrs through the header
                    ' form of the decrypt helper.
                    Data._StrSql = " select Tb02.*"
                    Data._StrSql = Data._StrSql & "," & ClsGlobal._GetString_DecryptByPassPhrase("Col891", "StatusWife_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " from ( "
                    Data._StrSql = Data._StrSql & " select " & ClsTbTakafolData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) _
                                                            & " from Tb02"

                    ' Only the person id narrows this shape; with _Id_TbPrs 0 every dependent row
                    ' is listed.
                    If _infoo._Id_TbPrs <> 0 Then
                        Data._StrSql = Data._StrSql & " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col024", _infoo._Id_TbPrs, ClsGlobal._TypeItem._Select_Condition, True, "long", True)
                    End If

                    Data._StrSql = Data._StrSql & " ) as Tb02"

                    ' Tb22 is joined as the raw table here, not a derived one, so its stored
                    ' Col170 is matched against the decrypted ID_TbPrs of the dependents; the left
                    ' join keeps dependents with no matching person.
                    Data._StrSql = Data._StrSql & " Left outer join Tb22 on "

                    Data._StrSql = Data._StrSql & "Tb02.ID_TbPrs"
                    Data._StrSql = Data._StrSql & " = Tb22.Col170"

                    ' Read into a new ClsTbPrsTakafolView, as in the join shape.
                    Return Data._ReadData(New ClsTbPrsTakafolView, ClsGlobal._TypeDataBase.None, "", False)

                End If
            Else
                ' The plain branch repeats the three shapes with direct column names and
                ' caption-based select lists.
                If _Type_Selected <> ClsPrintAllFormView._Selected._For_View_in_Form580 Then
                    If _Exist_Prs_In_Takafol = False Then
                        Data._StrSql = " Select " & ClsTbPrsTakafolView._GetSqlCommand(True) & " From ("


                        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                  ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                            Data._StrSql = Data._StrSql & "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) _
                                    & " from Tb22"
                        Else
                            Data._StrSql = Data._StrSql & "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None) _
                                    & " from Tb22"
                        End If

                        If _infoo._Id_TbPrs <> 0 Then
                            ' The plain form writes the id inline, e.g. "Col170=15" for _Id_TbPrs
                            ' 15.
                            n = n & "Col170=" & _infoo._Id_TbPrs
                        End If

                        If _Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                ' Same yyyymmdd folding as above, applied to the stored Col892
                                ' text.
                                n = n & "Substring(Col892,1,4)*10000+"
                                n = n & "Substring(Col892,6,2)*100+"
                                n = n & "Substring(Col892,9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(Col892,1,4)*10000+"
                                n = n & "Substring(Col892,6,2)*100+"
                                n = n & "Substring(Col892,9,2) <=" & _info._End
                            End If

                        ElseIf _Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then

                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                ' Col456 variant for _Dt_Sodor, same arithmetic.
                                n = n & "Substring(Col456,1,4)*10000+"
                                n = n & "Substring(Col456,6,2)*100+"
                                n = n & "Substring(Col456,9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(Col456,1,4)*10000+"
                                n = n & "Substring(Col456,6,2)*100+"
                                n = n & "Substring(Col456,9,2) <=" & _info._End
                            End If

                        End If

                        If Not IsNothing(_Lst) Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If

                            ' Plain IN list over Col170; the empty-list rule above applies here
                            ' too.
                            n = n & "Col170 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If

                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & " where " & n
                            n = String.Empty
                        End If


                        Data._StrSql = Data._StrSql & " ) as Tb22"

                        Data._StrSql = Data._StrSql & " left outer join "

                        ' Caption form of the Tb02 select list for the joined dependents.
                        Data._StrSql = Data._StrSql & " ( select " & ClsTbTakafolData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) _
                                                                & " from Tb02"

                        If _infoo._Id_TbPrs <> 0 Then
                            ' Dependents are narrowed to the same person through the stored
                            ' Col024.
                            n = n & "Col024=" & _infoo._Id_TbPrs
                        End If

                        If _infoo._Selection = ClsGlobal._Selection_Log._Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            ' Plain presence test on Col026 for the joined dependents.
                            n = n & "Col026 is not null"
                        ElseIf _infoo._Selection = ClsGlobal._Selection_Log._No_Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            n = n & "Col026 is  null"
                        End If

                        If Not IsNothing(_Lst) Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If

                            ' The list is matched against plain Col024 on the dependents side.
                            n = n & "Col024 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If

                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & " where " & n
                        End If

                        ' Same ID_TbPrs join as the encrypted shape.
                        Data._StrSql = Data._StrSql & " ) as Tb02 on "
                        Data._StrSql = Data._StrSql & "Tb22.ID_TbPrs="
                        Data._StrSql = Data._StrSql & "Tb02.ID_TbPrs"

                        Return Data._ReadData(New ClsTbPrsTakafolView, ClsGlobal._TypeDataBase.None, "", False)

                    Else


                        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                 ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                            Data._StrSql = "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None)
                        Else
                            Data._StrSql = "  select " & ClsPrs._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, ClsGlobal._AllTypeHokm._Test, ClsGlobal._StateHokm._None)
                        End If

                        ' The table name is added after the select list so that both forms above
                        ' share it.
                        Data._StrSql = Data._StrSql & " from Tb22"

                        ' Same unconditional " where " as in the encrypted existence shape; the
                        ' group that follows keeps the SQL complete.
                        Data._StrSql = Data._StrSql & " where "
                        '------------------Prs In Takafol-----------------------------------------------------
                        If Not IsNothing(_Lst) Then
                            n = n & "Col024 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If


                        If _Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(Col892,1,4)*10000+"
                                n = n & "Substring(Col892,6,2)*100+"
                                n = n & "Substring(Col892,9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(Col892,1,4)*10000+"
                                n = n & "Substring(Col892,6,2)*100+"
                                n = n & "Substring(Col892,9,2) <=" & _info._End
                            End If

                        ElseIf _Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then

                            If _info._Start <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(Col456,1,4)*10000+"
                                n = n & "Substring(Col456,6,2)*100+"
                                n = n & "Substring(Col456,9,2) >=" & _info._Start
                            End If
                            If _info._End <> 0 Then
                                If n <> String.Empty Then
                                    n = n & " and "
                                End If

                                n = n & "Substring(Col456,1,4)*10000+"
                                n = n & "Substring(Col456,6,2)*100+"
                                n = n & "Substring(Col456,9,2) <=" & _info._End
                            End If

                        End If


                        ' Filters end with " and " so they attach to the membership group.
                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & n & " and "
                            n = String.Empty
                        End If

                        ' A person passes when Col170 is among the plain Col024 values of the
                        ' filtered Tb02 rows, or when the Col144/Col888 test holds.
                        Data._StrSql = Data._StrSql & "  ( Col170 in "
                        Data._StrSql = Data._StrSql & " ( select Col024 from Tb02"

                        If _infoo._Id_TbPrs <> 0 Then
                            n = n & "Col024=" & _infoo._Id_TbPrs
                        End If

                        If _infoo._Selection = ClsGlobal._Selection_Log._Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            n = n & "Col026 is not null"
                        ElseIf _infoo._Selection = ClsGlobal._Selection_Log._No_Logged Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If
                            n = n & "Col026 is  null"
                        End If

                        If Not IsNothing(_Lst) Then
                            If n <> String.Empty Then
                                n = n & " and "
                            End If

                            n = n & "Col024 in ( " & _Lst(0)
                            For i As Integer = 1 To _Lst.Count - 1
                                n = n & "," & _Lst(i)
                            Next
                            n = n & " ) "
                        End If

                        If n <> String.Empty Then
                            Data._StrSql = Data._StrSql & " where " & n
                        End If
                        Data._StrSql = Data._StrSql & " )"

                        Data._StrSql = Data._StrSql & " or ( "

                        ' The numbers are concatenated, giving "Col144 = 2" and "Col888 <> 2".
                        Data._StrSql = Data._StrSql & "Col144 = " & 2
                        Data._StrSql = Data._StrSql & " and "
                        Data._StrSql = Data._StrSql & "Col888 <> " & 2

                        ' Closes the OR alternative and then the group opened before "Col170 in".
                        Data._StrSql = Data._StrSql & " )) "
                        Return Data._ReadData(New ClsPrs, ClsGlobal._TypeDataBase.None, "", False)

                    End If

                Else
                    ' Plain Form580 shape: every dependent column plus the joined person's Col891,
                    ' named StatusWife_TbPrs.
                    Data._StrSql = " select Tb02.*"

                    Data._StrSql = Data._StrSql & ",Col891 as StatusWife_TbPrs from ( "
                    Data._StrSql = Data._StrSql & " select " & ClsTbTakafolData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) _
                                                            & " from Tb02"

                    If _infoo._Id_TbPrs <> 0 Then
                        ' The person filter is written inline, e.g. " where Col024=15".
                        Data._StrSql = Data._StrSql & " where Col024=" & _infoo._Id_TbPrs
                    End If

                    Data._StrSql = Data._StrSql & " ) as Tb02"

                    Data._StrSql = Data._StrSql & " Left outer join Tb22 on "

                    ' The stored ID_TbPrs of the dependents is matched with Col170 of raw Tb22.
                    Data._StrSql = Data._StrSql & "Tb02.ID_TbPrs"
                    Data._StrSql = Data._StrSql & " = Tb22.Col170"

                    Return Data._ReadData(New ClsTbPrsTakafolView, ClsGlobal._TypeDataBase.None, "", False)

                End If
            End If
        Catch ex As Exception
            ' Any failure while building or reading ends here with a critical message box;
            ' execution then continues to the final Return.
            MsgBox("خطا در خواندن اطلاعات", MsgBoxStyle.Critical, "")

        End Try
        ' Reached only after an exception, since every branch inside the Try returns.
        Return New ClsTbPrsTakafolView
    End Function
#End Region

#Region "Insert"
    ''' <summary>
    ''' Builds "Insert Into Tb02 ( columns ) Values ( values )" from the fields of _info that are
    ''' set and returns the Long given by _InsertData. The encrypted form is used only when no
    ''' target is named and the database is Network or Local_SqlExperss. A named target such as Send
    ''' or Transfer gets the plain form, and only Send also writes the key Col025. Neither form
    ''' writes Col026.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbTakafolData.InfoTable _
                          , Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                          , Optional ByVal _StrPath As String = "") As Long

        Dim Data As New ClsDataBase

        Data._StrSql = "Insert Into Tb02 ( "

        ' Str1 holds the column names and Str2 the value expressions; each set field appends to
        ' both and adds one parameter, so the n-th column receives the n-th value. With only Name
        ' and Id_TbPrs set in the plain form, the result is "Insert Into Tb02 ( Col030,Col024 )
        ' Values ( @Name_TbTakafol,@ID_TbPrs)".
        Dim Str1, Str2 As String
        ' m tells whether a comma is needed before the next column and value, and whether the
        ' lists are closed at the end.
        Dim m As Boolean
        Str1 = String.Empty
        Str2 = String.Empty
        m = False

        Dim _infoo As ClsTbTakafolData.InfoTable = _info
        ' Same form test as _Search: the encrypted form only with no named target on Network or
        ' Local_SqlExperss.
        If _Var_TypeDatabase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            If _infoo._Code_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col018"
                ' Insert-value form of the encrypt helper, given the parameter name twice; its
                ' expression goes into Str2 while Str1 gets the bare column.
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("Code_TbTakafol", "Code_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@Code_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Code_TbTakafol)
            End If

            ' Zero counts as unset, so this method never writes a 0 into Col022; the column is
            ' simply left out of the insert.
            If _infoo._OccupationState_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col022"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("OccupationState_TbTakafol", "OccupationState_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@OccupationState_TbTakafol")
                Data._lstParameterValue.Add(_infoo._OccupationState_TbTakafol)
            End If

            If _infoo._Status_Taahol_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col023"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("Status_Taahol_TbTakafol", "Status_Taahol_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@Status_Taahol_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Status_Taahol_TbTakafol)
            End If

            If _infoo._DtBorn_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col019"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("DtBorn_TbTakafol", "DtBorn_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@DtBorn_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DtBorn_TbTakafol)
            End If

            If _infoo._Family_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col016"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("Family_TbTakafol", "Family_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@Family_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Family_TbTakafol)
            End If

            If _infoo._Jensiat_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col021"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("Jensiat_TbTakafol", "Jensiat_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@Jensiat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Jensiat_TbTakafol)
            End If

            If _infoo._Name_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col030"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("Name_TbTakafol", "Name_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@Name_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Name_TbTakafol)
            End If

            If _infoo._Nesbat_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col020"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("Nesbat_TbTakafol", "Nesbat_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@Nesbat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Nesbat_TbTakafol)
            End If

            If _infoo._NFather_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col017"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("NFather_TbTakafol", "NFather_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@NFather_TbTakafol")
                Data._lstParameterValue.Add(_infoo._NFather_TbTakafol)
            End If

            ' Col024 receives the person id that links this row to Tb22.
            If _infoo._Id_TbPrs <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col024"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@ID_TbPrs")
                Data._lstParameterValue.Add(_infoo._Id_TbPrs)
            End If

            If _infoo._ID_TbTakafol_Transfer <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col028"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbTakafol_Transfer", "ID_TbTakafol_Transfer", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@ID_TbTakafol_Transfer")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol_Transfer)
            End If

            If _infoo._ID_TbUser <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col027"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@ID_TbUser")
                Data._lstParameterValue.Add(_infoo._ID_TbUser)
            End If

            ' Col029 is written only when a modification date is given; this method does not fill
            ' one in.
            If _infoo._DateModified_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col029"
                Str2 = Str2 & ClsGlobal._GetString_EncryptByPassPhrase("DateModified_TbTakafol", "DateModified_TbTakafol", ClsGlobal._TypeItem._Insert_Value)
                Data._lstParameterName.Add("@DateModified_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DateModified_TbTakafol)
            End If

        Else
            ' Plain form: Str2 gets the parameter name itself, in the same field order as the
            ' encrypted form.
            If _infoo._Code_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col018"
                Str2 = Str2 & "@Code_TbTakafol"
                Data._lstParameterName.Add("@Code_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Code_TbTakafol)
            End If

            If _infoo._OccupationState_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col022"
                Str2 = Str2 & "@OccupationState_TbTakafol"
                Data._lstParameterName.Add("@OccupationState_TbTakafol")
                Data._lstParameterValue.Add(_infoo._OccupationState_TbTakafol)
            End If

            If _infoo._Status_Taahol_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col023"
                Str2 = Str2 & "@Status_Taahol_TbTakafol"
                Data._lstParameterName.Add("@Status_Taahol_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Status_Taahol_TbTakafol)
            End If

            If _infoo._DtBorn_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col019"
                Str2 = Str2 & "@DtBorn_TbTakafol"
                Data._lstParameterName.Add("@DtBorn_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DtBorn_TbTakafol)
            End If

            If _infoo._Family_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col016"
                Str2 = Str2 & "@Family_TbTakafol"
                Data._lstParameterName.Add("@Family_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Family_TbTakafol)
            End If

            If _infoo._Jensiat_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col021"
                Str2 = Str2 & "@Jensiat_TbTakafol"
                Data._lstParameterName.Add("@Jensiat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Jensiat_TbTakafol)
            End If

            If _infoo._Name_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col030"
                Str2 = Str2 & "@Name_TbTakafol"
                Data._lstParameterName.Add("@Name_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Name_TbTakafol)
            End If

            If _infoo._Nesbat_TbTakafol <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col020"
                Str2 = Str2 & "@Nesbat_TbTakafol"
                Data._lstParameterName.Add("@Nesbat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Nesbat_TbTakafol)
            End If

            If _infoo._NFather_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col017"
                Str2 = Str2 & "@NFather_TbTakafol"
                Data._lstParameterName.Add("@NFather_TbTakafol")
                Data._lstParameterValue.Add(_infoo._NFather_TbTakafol)
            End If

            If _infoo._Id_TbPrs <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col024"
                Str2 = Str2 & "@ID_TbPrs"
                Data._lstParameterName.Add("@ID_TbPrs")
                Data._lstParameterValue.Add(_infoo._Id_TbPrs)
            End If

            If _infoo._ID_TbTakafol_Transfer <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col028"
                Str2 = Str2 & "@ID_TbTakafol_Transfer"
                Data._lstParameterName.Add("@ID_TbTakafol_Transfer")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol_Transfer)
            End If

            If _infoo._ID_TbUser <> 0 Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col027"
                Str2 = Str2 & "@ID_TbUser"
                Data._lstParameterName.Add("@ID_TbUser")
                Data._lstParameterValue.Add(_infoo._ID_TbUser)
            End If

            If _infoo._DateModified_TbTakafol <> String.Empty Then
                If m = True Then
                    Str1 = Str1 & ","
                    Str2 = Str2 & ","
                End If
                m = True
                Str1 = Str1 & "Col029"
                Str2 = Str2 & "@DateModified_TbTakafol"
                Data._lstParameterName.Add("@DateModified_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DateModified_TbTakafol)
            End If

            ' Only for the Send target is the caller's ID_TbTakafol written into Col025; in every
            ' other case the column list leaves Col025 out.
            If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then
                If _infoo._ID_TbTakafol <> 0 Then
                    If m = True Then
                        Str1 = Str1 & ","
                        Str2 = Str2 & ","
                    End If
                    m = True
                    Str1 = Str1 & "Col025"
                    Str2 = Str2 & "@ID_TbTakafol"
                    Data._lstParameterName.Add("@ID_TbTakafol")
                    Data._lstParameterValue.Add(_infoo._ID_TbTakafol)
                End If
            End If
        End If

        _infoo = Nothing
        ' The column and value lists are closed and attached only when at least one field was
        ' added.
        If m = True Then
            Data._StrSql = Data._StrSql & Str1 & " ) Values ( " & Str2 & ")"
        End If

        ' Target and path are passed through, so a named target receives the plain SQL built
        ' above.
        Return Data._InsertData(_Var_TypeDatabase, _StrPath, False)

    End Function
#End Region

#Region "Update"
    Public Function _Update(ByVal _info As ClsTbTakafolData.InfoTable) As Boolean

        Dim Data As New ClsDataBase
        ' m marks that at least one SET clause exists, which controls the commas and whether
        ' anything is executed.
        Dim m As Boolean
        Data._StrSql = "Update Tb02 Set "
        m = False

        Dim _infoo As ClsTbTakafolData.InfoTable = _info

        ' The form is chosen by the current database alone; there is no target parameter.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
            ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then


            ' Example: _ID_Log_TbTakafol 0 with _Update_ID_Log_TbTakafol = _Yes still writes a
            ' clause and sends 0 as the value; with the flag unset and the value 0, the column
            ' keeps its stored value.
            If _infoo._ID_Log_TbTakafol <> 0 Or _infoo._Update_ID_Log_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                ' The update-value form of the encrypt helper pairs Col026 with the
                ' ID_Log_TbTakafol parameter added next.
                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col026", "ID_Log_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@ID_Log_TbTakafol")
                Data._lstParameterValue.Add(_infoo._ID_Log_TbTakafol)
            End If

            If _infoo._Code_TbTakafol <> String.Empty Or _infoo._Update_Code_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col018", "Code_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@Code_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Code_TbTakafol)
            End If

            If _infoo._OccupationState_TbTakafol <> 0 Or _infoo._Update_OccupationState_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col022", "OccupationState_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@OccupationState_TbTakafol")
                Data._lstParameterValue.Add(_infoo._OccupationState_TbTakafol)
            End If

            If _infoo._Status_Taahol_TbTakafol <> 0 Or _infoo._Update_Status_Taahol_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col023", "Status_Taahol_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@Status_Taahol_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Status_Taahol_TbTakafol)
            End If

            If _infoo._DtBorn_TbTakafol <> String.Empty Or _infoo._Update_DtBorn_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col019", "DtBorn_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@DtBorn_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DtBorn_TbTakafol)
            End If

            If _infoo._Family_TbTakafol <> String.Empty Or _infoo._Update_Family_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col016", "Family_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@Family_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Family_TbTakafol)
            End If

            If _infoo._Jensiat_TbTakafol <> 0 Or _infoo._Update_Jensiat_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col021", "Jensiat_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@Jensiat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Jensiat_TbTakafol)
            End If

            If _infoo._Name_TbTakafol <> String.Empty Or _infoo._Update_Name_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col030", "Name_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@Name_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Name_TbTakafol)
            End If

            If _infoo._NFather_TbTakafol <> String.Empty Or _infoo._Update_NFather_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col017", "NFather_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@NFather_TbTakafol")
                Data._lstParameterValue.Add(_infoo._NFather_TbTakafol)
            End If

            If _infoo._Nesbat_TbTakafol <> 0 Or _infoo._Update_Nesbat_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col020", "Nesbat_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@Nesbat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Nesbat_TbTakafol)
            End If


            ' Fields from here on have no _Update_ flag, so an update cannot set them back to 0 or
            ' empty.
            If _infoo._ID_TbTakafol_Transfer <> 0 Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True
                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col028", "ID_TbTakafol_Transfer", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@ID_TbTakafol_Transfer")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol_Transfer)
            End If


            If _infoo._Id_TbPrs <> 0 Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col024", "ID_TbPrs", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@ID_TbPrs")
                Data._lstParameterValue.Add(_infoo._Id_TbPrs)
            End If

            If _infoo._ID_TbUser <> 0 Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col027", "ID_TbUser", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@ID_TbUser")
                Data._lstParameterValue.Add(_infoo._ID_TbUser)
            End If

            ' Col029 has no flag, so an update without a date keeps the stored one.
            If _infoo._DateModified_TbTakafol <> String.Empty Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & ClsGlobal._GetString_EncryptByPassPhrase("Col029", "DateModified_TbTakafol", ClsGlobal._TypeItem._Update_Value)
                Data._lstParameterName.Add("@DateModified_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DateModified_TbTakafol)
            End If

        Else
            ' The plain form keeps the same field order and the same flag rules as the encrypted
            ' one.
            If _infoo._ID_Log_TbTakafol <> 0 Or _infoo._Update_ID_Log_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col026=@ID_Log_TbTakafol"
                Data._lstParameterName.Add("@ID_Log_TbTakafol")
                Data._lstParameterValue.Add(_infoo._ID_Log_TbTakafol)
            End If

            If _infoo._Code_TbTakafol <> String.Empty Or _infoo._Update_Code_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col018=@Code_TbTakafol"
                Data._lstParameterName.Add("@Code_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Code_TbTakafol)
            End If

            If _infoo._OccupationState_TbTakafol <> 0 Or _infoo._Update_OccupationState_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col022=@OccupationState_TbTakafol"
                Data._lstParameterName.Add("@OccupationState_TbTakafol")
                Data._lstParameterValue.Add(_infoo._OccupationState_TbTakafol)
            End If

            If _infoo._Status_Taahol_TbTakafol <> 0 Or _infoo._Update_Status_Taahol_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col023=@Status_Taahol_TbTakafol"
                Data._lstParameterName.Add("@Status_Taahol_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Status_Taahol_TbTakafol)
            End If

            If _infoo._DtBorn_TbTakafol <> String.Empty Or _infoo._Update_DtBorn_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col019=@DtBorn_TbTakafol"
                Data._lstParameterName.Add("@DtBorn_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DtBorn_TbTakafol)
            End If

            If _infoo._Family_TbTakafol <> String.Empty Or _infoo._Update_Family_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col016=@Family_TbTakafol"
                Data._lstParameterName.Add("@Family_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Family_TbTakafol)
            End If

            If _infoo._Jensiat_TbTakafol <> 0 Or _infoo._Update_Jensiat_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col021=@Jensiat_TbTakafol"
                Data._lstParameterName.Add("@Jensiat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Jensiat_TbTakafol)
            End If

            If _infoo._Name_TbTakafol <> String.Empty Or _infoo._Update_Name_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col030=@Name_TbTakafol"
                Data._lstParameterName.Add("@Name_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Name_TbTakafol)
            End If

            If _infoo._NFather_TbTakafol <> String.Empty Or _infoo._Update_NFather_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col017=@NFather_TbTakafol"
                Data._lstParameterName.Add("@NFather_TbTakafol")
                Data._lstParameterValue.Add(_infoo._NFather_TbTakafol)
            End If

            If _infoo._Nesbat_TbTakafol <> 0 Or _infoo._Update_Nesbat_TbTakafol = ClsGlobal._Updated._Yes Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col020=@Nesbat_TbTakafol"
                Data._lstParameterName.Add("@Nesbat_TbTakafol")
                Data._lstParameterValue.Add(_infoo._Nesbat_TbTakafol)
            End If


            ' Same no-flag rule as in the encrypted branch for Col028, Col024, Col027 and Col029.
            If _infoo._ID_TbTakafol_Transfer <> 0 Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col028=@ID_TbTakafol_Transfer"
                Data._lstParameterName.Add("@ID_TbTakafol_Transfer")
                Data._lstParameterValue.Add(_infoo._ID_TbTakafol_Transfer)
            End If

            If _infoo._Id_TbPrs <> 0 Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col024=@ID_TbPrs"
                Data._lstParameterName.Add("@ID_TbPrs")
                Data._lstParameterValue.Add(_infoo._Id_TbPrs)
            End If

            If _infoo._ID_TbUser <> 0 Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col027=@ID_TbUser"
                Data._lstParameterName.Add("@ID_TbUser")
                Data._lstParameterValue.Add(_infoo._ID_TbUser)
            End If

            If _infoo._DateModified_TbTakafol <> String.Empty Then
                If m = True Then
                    Data._StrSql = Data._StrSql & ","
                End If
                m = True

                Data._StrSql = Data._StrSql & "Col029=@DateModified_TbTakafol"
                Data._lstParameterName.Add("@DateModified_TbTakafol")
                Data._lstParameterValue.Add(_infoo._DateModified_TbTakafol)
            End If


        End If

        ' The WHERE and its key parameter come after all SET clauses, so @ID_TbTakafol is last in
        ' the parameter lists. The key is compared directly on Col025 in both forms, matching
        ' _Search and _Delete.
        If m = True Then
            Data._StrSql = Data._StrSql & " Where Col025=@ID_TbTakafol"
            Data._lstParameterName.Add("@ID_TbTakafol")
            Data._lstParameterValue.Add(_infoo._ID_TbTakafol)

            ' Returns what _ExecuteData reports; when no clause was built, nothing runs and the
            ' function ends with Boolean's default, False.
            Return Data._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
        End If
        _infoo = Nothing


    End Function
#End Region

#Region "Delete"
    Public Function _Delete(ByVal _Nserial As Long) As Boolean

        Dim Data As New ClsDataBase
        Data._StrSql = "Delete From Tb02 Where "

        Data._StrSql = Data._StrSql & "Col025=@ID_TbTakafol"

        Data._lstParameterName.Add("@ID_TbTakafol")
        Data._lstParameterValue.Add(_Nserial)

        Return Data._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

    End Function

    ''' <summary>
    ''' This runs in the Transfer database at _strPath. It removes every dependent whose person id
    ''' does not appear in Tb22.Col170. Under NOT IN rules, a single NULL Col170 makes the test
    ''' unknown for every row, and then nothing is deleted. A dependent whose Col024 is NULL is
    ''' never deleted either.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim Data As New ClsDataBase
        ' Example: with Tb22.Col170 values 5 and 9, of the Tb02 rows whose Col024 is 5, 7 and 9,
        ' only the row with 7 is removed.
        Data._StrSql = Data._StrSql & " Delete From Tb02"
        ' Col024 is compared as stored with Col170 of Tb22 in the same Transfer database, since
        ' _Insert with a named target writes plain values.
        Data._StrSql = Data._StrSql & " Where Col024"
        Data._StrSql = Data._StrSql & " not in ( Select Col170 From "
        Data._StrSql = Data._StrSql & "Tb22)"

        ' Returns what _ExecuteData reports for the delete.
        Return Data._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function

    ''' <summary>
    ''' Removes every Tb02 row that belongs to the person nserial through Col024. The encrypted
    ''' comparison is used only when the current region is not _Test and the database is Network or
    ''' Local_SqlExperss. In the _Test region the plain comparison runs even on those databases.
    ''' </summary>
    Public Function _Delete_Prs(ByVal nserial As Long) As Boolean
        Dim Data As New ClsDataBase
        Data._StrSql = Data._StrSql & " Delete From Tb02"

        If ClsGlobal._CurrentMantaghe <> ClsGlobal._Manategh._Test And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' Decrypted Col024 is compared with @ID_TbPrs through the condition form of the
            ' helper, as in _Search.
            Data._StrSql = Data._StrSql & " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col024", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)

        Else
            Data._StrSql = Data._StrSql & " Where Col024=@ID_TbPrs"
        End If

        ' Both forms use the name @ID_TbPrs, so one parameter added after the branch serves
        ' either.
        Data._lstParameterName.Add("@ID_TbPrs")
        Data._lstParameterValue.Add(nserial)
        Return Data._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)

    End Function

#End Region


End Class
