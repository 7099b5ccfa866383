' Builds and runs parameterized UPDATE and DELETE statements against table Tb32. Each method
' creates its own ClsDataBase, fills its _StrSql text and its parallel _lstParameterName and
' _lstParameterValue lists, then hands it to _ExecuteData with a database type and path. _Update
' builds a SET list only from the infoTable fields that carry a value or are flagged for update,
' and finds the row by Col304. It takes its SET fragments either from
' ClsGlobal._GetString_EncryptByPassPhrase or as plain ColN=@Name text, chosen by the requested
' and current database type. The delete methods remove rows by Col304, by Col305, or, in a
' transfer database, every row whose Col305 has no match in Tb22.Col170. No state is shared
' between calls, since each call works on a fresh ClsDataBase.
Partial Public Class ClsTbHBedehiKosorAccess
    Public Function _Update(ByVal _info As ClsTbHBedehiKosorData.infoTable _
                            , Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None _
                            , Optional ByVal _StrPath As String = "") As Boolean

        Dim _ObjClsDataBase As New ClsDataBase
        ' The SET list is appended directly after this prefix, so a fragment gets a leading comma
        ' only when another column came before it.
        _ObjClsDataBase._StrSql = "Update Tb32 Set "
        ' Despite its name, this flag turns True once any column has been added; it decides
        ' whether a comma is needed and, at the end, whether any statement is run at all.
        Dim _firstUpdate As Boolean = False
        With _info
            ' The helper-built fragments are used only when the caller passes no database type and
            ' the program's current database is Network or Local_SqlExperss. An explicit type such
            ' as Transfer, or any other current database, falls to the plain Col=@Param branch.
            ' VB's And and Or here evaluate both sides.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' Each block follows the same steps: add a comma if a column is already written,
                ' mark a column written, append the SET fragment, then add the parameter name and
                ' value at the same index in the two lists.
                If ._ID_TbHokms <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    ' The fragment comes from ClsGlobal._GetString_EncryptByPassPhrase, given the
                    ' column Col309, the parameter name without its @ and the _Update_Value kind;
                    ' the parameter added next uses that same name with the @ prefix.
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col309", "ID_TbHokms", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@ID_TbHokms")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TbHokms)
                End If
                If ._ID_TbHBedehiKosor_Transfer <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col855", "ID_TbHBedehiKosor_Transfer", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor_Transfer")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor_Transfer)
                End If
                If ._ID_TBPrs <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col305", "ID_TBPrs", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@ID_TBPrs")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TBPrs)
                End If
                ' From here on, a column is also written when its _Update_ flag is anything other
                ' than _No, so a zero Mabna is stored only when that flag is set.
                If ._Mabna <> 0 Or ._Update_Mabna <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col310", "Mabna", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@Mabna")
                    _ObjClsDataBase._lstParameterValue.Add(._Mabna)
                End If
                If ._mah <> 0 Or ._Update_mah <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col314", "mah", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@mah")
                    _ObjClsDataBase._lstParameterValue.Add(._mah)
                End If
                If ._roz <> 0 Or ._Update_roz <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col315", "roz", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@roz")
                    _ObjClsDataBase._lstParameterValue.Add(._roz)
                End If
                If ._sal <> 0 Or ._Update_sal <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col313", "sal", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@sal")
                    _ObjClsDataBase._lstParameterValue.Add(._sal)
                End If
                ' The log id and the share value below follow the same flag rule, so they can be
                ' set back to 0 by passing the matching _Update_ flag.
                If ._ID_Log_TbHBedehiKosor <> 0 Or ._Update_ID_Log_TbHBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col311", "ID_Log_TbHBedehiKosor", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If
                If ._Sahm_Mostakhdem <> 0 Or ._Update_Sahm_Mostakhdem <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col312", "Sahm_Mostakhdem", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@Sahm_Mostakhdem")
                    _ObjClsDataBase._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If
                ' Type_Bedhi is compared with the enum's None member rather than zero, and the
                ' enum value itself is added as the parameter.
                If ._Type_Bedhi <> ClsGlobal._TypeBedehiKosor.None Or ._Update_Type_Bedhi <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col316", "Type_Bedhi", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@Type_Bedhi")
                    _ObjClsDataBase._lstParameterValue.Add(._Type_Bedhi)
                End If
                ' This id has no _Update_ flag, so, like the three ids at the top, it is skipped
                ' when 0 and cannot be reset to 0 here.
                If ._ID_Mantaghe_TbHBedhiKosor <> 0L Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col2287", "ID_Mantaghe_TbHBedhiKosor", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHBedhiKosor)
                End If
                ' TedadGhest and FiGhest follow the same flag rule; FiGhest is compared with a
                ' Long zero.
                If ._TedadGhest <> 0 Or ._Update_TedadGhest <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col610", "TedadGhest", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@TedadGhest")
                    _ObjClsDataBase._lstParameterValue.Add(._TedadGhest)
                End If
                If ._FiGhest <> 0L Or ._Update_FiGhest <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col611", "FiGhest", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@FiGhest")
                    _ObjClsDataBase._lstParameterValue.Add(._FiGhest)
                End If
                ' In VB a Nothing string compares equal to String.Empty, so a null Sn_HBedehiKosor
                ' is treated like an empty one and skipped unless its flag is set.
                If ._Sn_HBedehiKosor <> String.Empty Or ._Update_Sn_HBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col306", "Sn_HBedehiKosor", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@Sn_HBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If
                If ._Dt_HBedehiKosor <> String.Empty Or ._Update_Dt_HBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col307", "Dt_HBedehiKosor", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@Dt_HBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If
                If ._DtSodor_HBedehiKosor <> String.Empty Or ._Update_DtSodor_HBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col308", "DtSodor_HBedehiKosor", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If
                ' Unlike the three strings above, DtEjra_TbHBedehiKosor has no _Update_ flag, so
                ' an empty value always leaves the stored one unchanged.
                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col941", "DtEjra_TbHBedehiKosor", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If
                ' Status is tested against _StateHokm._None, and the same flag rule as the other
                ' optional columns applies.
                If ._Status <> ClsGlobal._StateHokm._None Or ._Update_Status <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col612", "Status", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@Status")
                    _ObjClsDataBase._lstParameterValue.Add(._Status)
                End If
                ' Serial and _ID_TBUser, like the ids at the top, are written only when non-zero.
                If ._Serial <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col829", "Serial", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@Serial")
                    _ObjClsDataBase._lstParameterValue.Add(._Serial)
                End If
                If ._ID_TBUser <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += ClsGlobal._GetString_EncryptByPassPhrase("Col842", "ID_TbUser", ClsGlobal._TypeItem._Update_Value)
                    _ObjClsDataBase._lstParameterName.Add("@ID_TbUser")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TBUser)
                End If
            Else
                ' This branch mirrors the conditions and order of the branch above, writing
                ' literal ColN=@Name text. A column added to one branch must be added to the other
                ' with the same condition, or the two database kinds will update different column
                ' sets.
                If ._ID_TbHokms <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col309=@ID_TbHokms"
                    _ObjClsDataBase._lstParameterName.Add("@ID_TbHokms")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TbHokms)
                End If
                If ._ID_TbHBedehiKosor_Transfer <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col855=@ID_TbHBedehiKosor_Transfer"
                    _ObjClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor_Transfer")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor_Transfer)
                End If
                If ._ID_TBPrs <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col305=@ID_TBPrs"
                    _ObjClsDataBase._lstParameterName.Add("@ID_TBPrs")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TBPrs)
                End If
                If ._Mabna <> 0 Or ._Update_Mabna <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col310=@Mabna"
                    _ObjClsDataBase._lstParameterName.Add("@Mabna")
                    _ObjClsDataBase._lstParameterValue.Add(._Mabna)
                End If
                If ._mah <> 0 Or ._Update_mah <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col314=@mah"
                    _ObjClsDataBase._lstParameterName.Add("@mah")
                    _ObjClsDataBase._lstParameterValue.Add(._mah)
                End If
                If ._roz <> 0 Or ._Update_roz <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col315=@roz"
                    _ObjClsDataBase._lstParameterName.Add("@roz")
                    _ObjClsDataBase._lstParameterValue.Add(._roz)
                End If
                If ._sal <> 0 Or ._Update_sal <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col313=@sal"
                    _ObjClsDataBase._lstParameterName.Add("@sal")
                    _ObjClsDataBase._lstParameterValue.Add(._sal)
                End If
                If ._ID_Log_TbHBedehiKosor <> 0 Or ._Update_ID_Log_TbHBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col311=@ID_Log_TbHBedehiKosor"
                    _ObjClsDataBase._lstParameterName.Add("@ID_Log_TbHBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_Log_TbHBedehiKosor)
                End If
                If ._Sahm_Mostakhdem <> 0 Or ._Update_Sahm_Mostakhdem <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col312=@Sahm_Mostakhdem"
                    _ObjClsDataBase._lstParameterName.Add("@Sahm_Mostakhdem")
                    _ObjClsDataBase._lstParameterValue.Add(._Sahm_Mostakhdem)
                End If
                If ._Type_Bedhi <> ClsGlobal._TypeBedehiKosor.None Or ._Update_Type_Bedhi <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col316=@Type_Bedhi"
                    _ObjClsDataBase._lstParameterName.Add("@Type_Bedhi")
                    _ObjClsDataBase._lstParameterValue.Add(._Type_Bedhi)
                End If
                If ._ID_Mantaghe_TbHBedhiKosor <> 0L Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col2287=@ID_Mantaghe_TbHBedhiKosor"
                    _ObjClsDataBase._lstParameterName.Add("@ID_Mantaghe_TbHBedhiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_Mantaghe_TbHBedhiKosor)
                End If
                If ._TedadGhest <> 0 Or ._Update_TedadGhest <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col610=@TedadGhest"
                    _ObjClsDataBase._lstParameterName.Add("@TedadGhest")
                    _ObjClsDataBase._lstParameterValue.Add(._TedadGhest)
                End If
                If ._FiGhest <> 0L Or ._Update_FiGhest <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col611=@FiGhest"
                    _ObjClsDataBase._lstParameterName.Add("@FiGhest")
                    _ObjClsDataBase._lstParameterValue.Add(._FiGhest)
                End If
                If ._Sn_HBedehiKosor <> String.Empty Or ._Update_Sn_HBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col306=@Sn_HBedehiKosor"
                    _ObjClsDataBase._lstParameterName.Add("@Sn_HBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._Sn_HBedehiKosor)
                End If
                If ._Dt_HBedehiKosor <> String.Empty Or ._Update_Dt_HBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col307=@Dt_HBedehiKosor"
                    _ObjClsDataBase._lstParameterName.Add("@Dt_HBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._Dt_HBedehiKosor)
                End If
                If ._DtSodor_HBedehiKosor <> String.Empty Or ._Update_DtSodor_HBedehiKosor <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col308=@DtSodor_HBedehiKosor"
                    _ObjClsDataBase._lstParameterName.Add("@DtSodor_HBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._DtSodor_HBedehiKosor)
                End If
                If ._DtEjra_TbHBedehiKosor <> String.Empty Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col941=@DtEjra_TbHBedehiKosor"
                    _ObjClsDataBase._lstParameterName.Add("@DtEjra_TbHBedehiKosor")
                    _ObjClsDataBase._lstParameterValue.Add(._DtEjra_TbHBedehiKosor)
                End If
                If ._Status <> ClsGlobal._StateHokm._None Or ._Update_Status <> ClsGlobal._Updated._No Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col612=@Status"
                    _ObjClsDataBase._lstParameterName.Add("@Status")
                    _ObjClsDataBase._lstParameterValue.Add(._Status)
                End If
                If ._Serial <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col829=@Serial"
                    _ObjClsDataBase._lstParameterName.Add("@Serial")
                    _ObjClsDataBase._lstParameterValue.Add(._Serial)
                End If
                If ._ID_TBUser <> 0 Then
                    If _firstUpdate Then _ObjClsDataBase._StrSql += ","
                    _firstUpdate = True
                    _ObjClsDataBase._StrSql += "Col842=@ID_TbUser"
                    _ObjClsDataBase._lstParameterName.Add("@ID_TbUser")
                    _ObjClsDataBase._lstParameterValue.Add(._ID_TBUser)
                End If
            End If
            ' The WHERE clause and key parameter are added only when the SET list is non-empty,
            ' since an UPDATE with an empty SET list is not valid SQL.
            If _firstUpdate Then
                ' The row is found by Col304 using _ID_TbHBedehiKosor. That field is never written
                ' to the SET list, so the key cannot be changed through this method. A zero key is
                ' still sent and matches whatever rows hold that value.
                _ObjClsDataBase._StrSql += " Where Col304=@ID_TbHBedehiKosor"
                _ObjClsDataBase._lstParameterName.Add("@ID_TbHBedehiKosor")
                _ObjClsDataBase._lstParameterValue.Add(._ID_TbHBedehiKosor)
                ' The caller's _Var_TypeDataBase and _StrPath are passed to _ExecuteData
                ' unchanged.
                Return _ObjClsDataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
            End If
        End With
        ' Reached only when no column qualified. Nothing converted to the Boolean return type is
        ' False, and no statement is sent to the database.
        Return Nothing
    End Function

    ''' <summary>
    ''' Removes, from the Transfer database at _strPath, every Tb32 row whose Col305 has no matching
    ''' Col170 in Tb22, leaving only rows linked to an existing Tb22 row. No parameters are used, so
    ''' both lists stay empty.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim _ObjClsDataBase As New ClsDataBase
        With _ObjClsDataBase
            ._StrSql += " Delete From Tb32"
            ._StrSql += " Where Col305"
            ' Under standard SQL, NOT IN against a subquery that returns any NULL is never true,
            ' so a NULL in Tb22.Col170 makes this delete no rows. An empty Tb22 makes it delete
            ' every row.
            ._StrSql += " not in ( Select Col170 From "
            ._StrSql += "Tb22)"
        End With
        ' The database type is fixed to Transfer here rather than taken from the caller.
        Return _ObjClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function

    ''' <summary>
    ''' Deletes every Tb32 row whose Col305 equals nserial, which can be many rows, unlike _Delete,
    ''' which targets a Col304 key. _VarDataBase chooses how the WHERE condition is written.
    ''' </summary>
    Public Function _Delete_Prs(ByVal _VarDataBase As ClsGlobal._TypeDataBase, ByVal nserial As Long) As Boolean
        Dim _ObjClsDataBase As New ClsDataBase
        With _ObjClsDataBase
            ._StrSql += " Delete From Tb32"
            ' Network and Local_SqlExperss get a condition built by
            ' ClsGlobal._GetString_DecryptByPassPhrase with the _Select_Condition kind. This
            ' matches the way _Update uses helper fragments for those two types.
            If _VarDataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Or
                    _VarDataBase = ClsGlobal._TypeDataBase.Network Then
                ._StrSql += " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col305", "ID_TBPrs",
                                               ClsGlobal._TypeItem._Select_Condition, False, "", False)
            Else
                ._StrSql += " Where Col305=@ID_TBPrs"
            End If
            ' Both branches refer to the same @ID_TBPrs parameter, so it is added once after the
            ' If.
            ._lstParameterName.Add("@ID_TBPrs")
            ._lstParameterValue.Add(nserial)
        End With
        ' The statement runs with the None type and an empty path regardless of _VarDataBase,
        ' which affects only the SQL text above.
        Return _ObjClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes the rows whose Col304 equals nserial; the WHERE text is the plain parameterized form
    ''' for every database type.
    ''' </summary>
    Public Function _Delete(ByVal _VarDataBase As ClsGlobal._TypeDataBase, ByVal nserial As Long) As Boolean
        Dim _ObjClsDataBase As New ClsDataBase
        With _ObjClsDataBase
            ._StrSql += " Delete From Tb32"
            ._StrSql += " Where Col304=@ID_TbHBedehiKosor"
            ._lstParameterName.Add("@ID_TbHBedehiKosor")
            ._lstParameterValue.Add(nserial)
        End With
        ' Runs with the None type and an empty path, as _Delete_Prs does; a key that matches no
        ' row still goes through _ExecuteData.
        Return _ObjClsDataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function

End Class
