' Runs a filtered search over payment-code rows, returning, for each person, the rows of that
' person's highest serial among rows with a non-zero Fi. The single function builds one SQL text
' in three stages, with a parameter list filled alongside it. First it builds two lookup derived
' tables: the payment codes whose processing type is calculated, and the options read from Tb20.
' Then it builds the main FROM chain of Tb77_Max, filtered Tb77 and Tb37. Finally it appends the
' lookup left joins. Encrypted or plain column SQL is chosen by the target database.
Partial Public Class ClsTbInputDetailAllHokmAccess
    Public Function _SearchView_PadashPaianKhedmat(ByVal _info As ClsTbInputDetailAllHokm_PadashPaianKhedmatView.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbInputDetailAllHokm_PadashPaianKhedmatView
        Dim _ClsDataBase As New ClsDataBase
        Dim _StrWhere As String = String.Empty
        Dim _StrSelect_Ghanon = String.Empty
        ' Seeds the lookup with a code 0 row that has an empty name and Col_Ghanon 'True'. The
        ' union is therefore never empty, and the later Remove always finds a trailing " union ".
        _StrSelect_Ghanon &= "Select 0 as Id_Domain" & _
                                        ",N'" & "" & "' as Name_Domain" & _
                                    ", 'True' as Col_Ghanon"
        _StrSelect_Ghanon &= " union "
        ' Each CodePardakht domain row is classified, and only rows whose type is _Calced become
        ' literal Select rows. The result is a static list of codes known at query-build time.
        For Each _RowDomain As DataRow In (New ClsDomain(ClsGlobal._Enum.CodePardakht, False)).Rows
            ' A DBNull Id_Domain is passed on as 0. Because IIf evaluates both branches, the row
            ' value is read even when it is null.
            Dim _Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(_RowDomain("Id_Domain")), 0, _RowDomain("Id_Domain")), False)
            If _Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                _StrSelect_Ghanon += "Select " & _RowDomain("Id_Domain").ToString() & " as " + "Id_Domain"
                ' Single quotes in the name are doubled, so a name such as O'Neil becomes
                ' N'O''Neil' and stays a valid literal inside the concatenated SQL.
                _StrSelect_Ghanon += ",N'" + _RowDomain("Name_Domain").ToString().Replace("'", "''") + "' as " + "Name_Domain"
                _StrSelect_Ghanon &= ", 'True' as Col_Ghanon"
                _StrSelect_Ghanon &= " union "
            End If
        Next
        ' The text always ends with " union " (7 characters). Remove(Length - 7, 6) drops " union"
        ' and leaves one trailing space. For a text of length 100, characters 93 to 98 are
        ' removed.
        _StrSelect_Ghanon = _StrSelect_Ghanon.Remove(_StrSelect_Ghanon.Length - "union ".Length - 1, "union ".Length)

        ' The option join text is built in _StrSql first, then moved aside at the end. _StrSql is
        ' reused for the main query afterwards.
        _ClsDataBase._StrSql = " left outer join "
        ' Tb20 is read through DecryptByPassPhrase only when the caller passed None and the
        ' current database is Network or Local_SqlExperss. Every other case reads plain columns
        ' from the source given by _Var_TypeDataBase and _StrPath.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' In this branch Tb20 is embedded as a live subquery, so the options are evaluated by
            ' the server together with the main query.
            _ClsDataBase._StrSql &= "( Select " + ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) + ", 'True' as  Col_Options From Tb20"
            _ClsDataBase._StrSql &= " where "
            ' The key is concatenated into the SQL text, while the comparison value 211 is
            ' compared against the decrypted Col106 as text converted from nvarchar.
            _ClsDataBase._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col106))=" & 211
        Else
            ' In this branch the Tb20 rows are read up front through a separate ClsDataBase. They
            ' are then re-emitted as literal union rows, because the main query will run against a
            ' different source.
            Dim _ClsDataBase_Source As New ClsDataBase
            _ClsDataBase_Source._StrSql &= " Select " + ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) + ", 'True' as  Col_Options From Tb20"
            _ClsDataBase_Source._StrSql &= " where "
            _ClsDataBase_Source._StrSql &= "Col106=" & 211
            Dim _ClsParameter_Source As New ClsParameter
            _ClsDataBase_Source._ReadData(_ClsParameter_Source, _Var_TypeDataBase, _StrPath, False)
            ' A leading 0 / 'False' row comes before the read values. The derived table therefore
            ' has at least one row, and each union that follows can start with " union ".
            _ClsDataBase._StrSql &= "( Select 0 as Value_TbPara"
            _ClsDataBase._StrSql &= " , 'False' as Col_Options"
            For Each _Item In _ClsParameter_Source.Rows
                ' A DBNull Value_TbPara becomes 0, which produces a second row keyed on 0, this
                ' time with Col_Options 'True'.
                _ClsDataBase._StrSql += " union Select " & IIf(IsDBNull(_Item("Value_TbPara")), 0, _Item("Value_TbPara")) & " as " + "Value_TbPara"
                _ClsDataBase._StrSql &= " , 'True' as Col_Options"
            Next
        End If
        ' Both option variants expose Value_TbPara and Col_Options. This join works the same
        ' either way, matching on the CodePardakht that the later Tb77 alias exposes.
        _ClsDataBase._StrSql &= " ) as Tb_Options " & _
                                " on " & "Tb77.CodePardakht" & "=Tb_Options.Value_TbPara"
        _ClsDataBase._StrSql &= " left outer join "
        ' Codes outside the calculated list, apart from 0, find no Tb_Ghanon row, so their
        ' Tb_Ghanon columns come back null through the left join.
        _ClsDataBase._StrSql &= " ( " & _StrSelect_Ghanon & ") as Tb_Ghanon on " & "Tb77.CodePardakht" & "=Tb_Ghanon.Id_Domain"
        ' The join tail is parked in _StrSelect_Ghanon because it references Tb77 and must follow
        ' the FROM chain built below. It is appended back at the end.
        _StrSelect_Ghanon = _ClsDataBase._StrSql
        _ClsDataBase._StrSql = String.Empty
        ' The column list comes from the view class and must name columns provided by the
        ' Tb77_Max, Tb77, Tb37, Tb_Options and Tb_Ghanon aliases.
        _ClsDataBase._StrSql &= " Select " & ClsTbInputDetailAllHokm_PadashPaianKhedmatView._GetSqlCommand() & " From "

        Dim _InfoTable = _info
        ' This uses the same branch test as the options section, so the encrypted columns here
        ' pair with the encrypted Tb20 subquery above.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' Tb77_Max holds one row per ID_TbPrs with the largest Serial among rows whose Fi is
            ' non-zero. If a person has serials 1, 2 and 3 but Fi is 0 on serial 3, serial 2 is
            ' chosen.
            _ClsDataBase._StrSql &= "( Select ID_TbPrs"
            _ClsDataBase._StrSql &= ",max(Serial) as Serial"
            _ClsDataBase._StrSql &= " From "
            _ClsDataBase._StrSql &= "( Select " + ClsGlobal._GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _ClsDataBase._StrSql &= "," + ClsGlobal._GetString_DecryptByPassPhrase("Col1061", "Serial", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _ClsDataBase._StrSql &= "," + ClsGlobal._GetString_DecryptByPassPhrase("Col379", "Fi", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _ClsDataBase._StrSql &= " From Tb77"
            ' A missing Fi counts as '0' through coalesce, so rows with a null Fi are excluded
            ' from the maximum.
            _StrWhere &= "coalesce(convert(nvarchar(max),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Col379)),'0')<>'0'"
            ' @ID_TbPrs is added to the parameter list only here. The later ID_TbPrs conditions on
            ' Tb77 and Tb37 reuse the same named parameter without adding it again.
            If _InfoTable._ID_TbPrs <> 0 Then
                _StrWhere &= " and " & ClsGlobal._GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._ID_TbPrs)
            End If

            _ClsDataBase._StrSql &= " Where " & _StrWhere
            _ClsDataBase._StrSql &= ") as Tb77"
            _ClsDataBase._StrSql &= " Group by ID_TbPrs"
            _ClsDataBase._StrSql &= ") as Tb77_Max"
            _ClsDataBase._StrSql &= " inner join "
            ' _StrWhere is cleared between derived tables, so each subquery gets only its own
            ' conditions.
            _StrWhere = String.Empty
            _ClsDataBase._StrSql &= "( Select " + ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) + " From Tb77"
            ' Each filter applies only when its info value is non-zero. A zero value means no
            ' filter, and with every value zero the subquery has no Where.
            If _InfoTable._CodePardakht <> 0 Then
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col377", "CodePardakht", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@CodePardakht")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._CodePardakht)
            End If

            ' Fi is filtered when it is non-zero or when _Update_Score is _Yes. The second case
            ' lets the search match rows whose Fi equals 0 explicitly.
            If _InfoTable._Fi <> 0 Or _InfoTable._Update_Score = ClsGlobal._Updated._Yes Then
                ' An " and " is prefixed only when a condition already exists, so the first
                ' condition added never starts with a connector.
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col379", "Fi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@Fi")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Fi)
            End If
            If _InfoTable._Serial <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1061", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@Serial")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Serial)
            End If
            If _InfoTable._Sal_TbInputDetailAllHokm <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1193", "Sal_TbInputDetailAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Sal_TbInputDetailAllHokm)

            End If
            If _InfoTable._Type_TbInputDetailAllHokm <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col2129", "Type_TbInputDetailAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Type_TbInputDetailAllHokm)
            End If
            If _InfoTable._ID_TbInputDetailAllHokm <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1060", "ID_TbInputDetailAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@ID_TbInputDetailAllHokm")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._ID_TbInputDetailAllHokm)
            End If
            If _InfoTable._ID_TbPrs <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            End If
            ' Score follows the same rule as Fi, so _Update_Score set to _Yes matches a zero
            ' score.
            If _InfoTable._Score <> 0 Or _InfoTable._Update_Score = ClsGlobal._Updated._Yes Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                ' The parameter is converted before comparison, with '/' turned into '.' and the
                ' result cast to numeric(18,11). A value written as 12/5 compares as 12.5.
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col380", " convert(numeric(18,11),REPLACE(@Score,'/','.'))", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@Score")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Score)
            End If
            If _InfoTable._Code <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col383", "Code", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _ClsDataBase._lstParameterName.Add("@Code")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Code)
            End If
            ' Where is emitted only when some filter was added.
            _ClsDataBase._StrSql &= IIf(_StrWhere <> String.Empty, " Where ", "") & _StrWhere
            _ClsDataBase._StrSql &= ") as Tb77"
            _StrWhere = String.Empty
            ' The inner join keeps only the Tb77 rows at each person's maximum serial. Several
            ' rows with that serial all survive, one per matching payment code.
            _ClsDataBase._StrSql &= " on Tb77.ID_TbPrs" & "=Tb77_Max.ID_TbPrs"
            _ClsDataBase._StrSql &= " and Tb77.Serial" & "=Tb77_Max.Serial"
            _ClsDataBase._StrSql &= " inner join "
            ' Tb37 is filtered by person only. Its rows are then matched on both ID_TbPrs and
            ' Serial, so a person lacking a Tb37 row for the maximum serial drops out entirely.
            _ClsDataBase._StrSql &= "( Select " + ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) + " From Tb37"
            If _InfoTable._ID_TbPrs <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            End If
            _ClsDataBase._StrSql &= IIf(_StrWhere <> String.Empty, " Where ", "") & _StrWhere
            _ClsDataBase._StrSql &= ") as Tb37"
            _StrWhere = String.Empty
            _ClsDataBase._StrSql &= " on Tb37.ID_TbPrs" & "=Tb77_Max.ID_TbPrs"
            _ClsDataBase._StrSql &= " and Tb37.Serial" & "=Tb77_Max.Serial"

        Else
            ' This is the plain-column counterpart of the branch above: the same aliases, joins
            ' and parameter names, with direct column comparisons instead of decrypted ones.
            _ClsDataBase._StrSql &= "( Select ID_TbPrs"
            _ClsDataBase._StrSql &= ",max(Serial) as Serial"
            _ClsDataBase._StrSql &= " From "
            _ClsDataBase._StrSql &= "( Select Col1059 as ID_TbPrs"
            _ClsDataBase._StrSql &= ",Col1061 as Serial"
            _ClsDataBase._StrSql &= ",Col379 as Fi"
            _ClsDataBase._StrSql &= " From Tb77"
            ' A null Col379 counts as 0 here as well, so null-Fi rows never contribute to the
            ' maximum serial.
            _StrWhere &= "coalesce(Col379,0)<>0"
            If _InfoTable._ID_TbPrs <> 0 Then
                _StrWhere &= " and Col1059=@ID_TbPrs"
                _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._ID_TbPrs)
            End If
            _ClsDataBase._StrSql &= " Where " & _StrWhere
            _ClsDataBase._StrSql &= ") as Tb77"
            _ClsDataBase._StrSql &= " Group by ID_TbPrs"
            _ClsDataBase._StrSql &= ") as Tb77_Max"
            _ClsDataBase._StrSql &= " inner join "
            _StrWhere = String.Empty
            ' The column list comes from the caption-based source variant, matching the plain
            ' columns used in this branch's conditions.
            _ClsDataBase._StrSql &= "( Select " + ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) + " From Tb77"
            If _InfoTable._CodePardakht <> 0 Then
                _StrWhere &= "Col377=@CodePardakht"
                _ClsDataBase._lstParameterName.Add("@CodePardakht")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._CodePardakht)
            End If

            If _InfoTable._Fi <> 0 Or _InfoTable._Update_Score = ClsGlobal._Updated._Yes Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= "Col379=@Fi"
                _ClsDataBase._lstParameterName.Add("@Fi")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Fi)
            End If
            If _InfoTable._Serial <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= "Col1061=@Serial"
                _ClsDataBase._lstParameterName.Add("@Serial")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Serial)
            End If

            If _InfoTable._Sal_TbInputDetailAllHokm <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= "Col1193=@Sal_TbInputDetailAllHokm"
                _ClsDataBase._lstParameterName.Add("@Sal_TbInputDetailAllHokm")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Sal_TbInputDetailAllHokm)
            End If
            If _InfoTable._Type_TbInputDetailAllHokm <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= "Col2129=@Type_TbInputDetailAllHokm"
                _ClsDataBase._lstParameterName.Add("@Type_TbInputDetailAllHokm")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Type_TbInputDetailAllHokm)
            End If

            ' This reuses the @ID_TbPrs already added when Tb77_Max was built; a second Add here
            ' would duplicate the name.
            If _InfoTable._ID_TbPrs <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= "Col1059=@ID_TbPrs"
            End If
            If _InfoTable._Score <> 0 Or _InfoTable._Update_Score = ClsGlobal._Updated._Yes Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                ' As in the encrypted branch, the score text has '/' replaced by '.' before it is
                ' converted to numeric(18,11).
                _StrWhere &= "Col380=CONVERT(numeric(18,11),REPLACE(@Score,'/','.'))"
                _ClsDataBase._lstParameterName.Add("@Score")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Score)
            End If
            If _InfoTable._Code <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= "Col383=@Code"
                _ClsDataBase._lstParameterName.Add("@Code")
                _ClsDataBase._lstParameterValue.Add(_InfoTable._Code)
            End If
            ' A lowercase where here is equivalent in SQL to the Where used elsewhere.
            _ClsDataBase._StrSql &= IIf(_StrWhere <> String.Empty, " where ", "") & _StrWhere
            _ClsDataBase._StrSql &= ") as Tb77"
            _StrWhere = String.Empty
            _ClsDataBase._StrSql &= " on Tb77.ID_TbPrs" & "=Tb77_Max.ID_TbPrs"
            _ClsDataBase._StrSql &= " and Tb77.Serial" & "=Tb77_Max.Serial"
            _ClsDataBase._StrSql &= " inner join "
            ' Tb37 is joined on both ID_TbPrs and Serial in this branch too, so results require a
            ' Tb37 row for the same maximum serial.
            _ClsDataBase._StrSql &= "( Select " + ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) + " From Tb37"
            If _InfoTable._ID_TbPrs <> 0 Then
                _StrWhere += IIf(_StrWhere = String.Empty, "", " and ")
                _StrWhere &= "Col381=@ID_TbPrs"
            End If
            _ClsDataBase._StrSql &= IIf(_StrWhere <> String.Empty, " Where ", "") & _StrWhere
            _ClsDataBase._StrSql &= ") as Tb37"
            _StrWhere = String.Empty
            _ClsDataBase._StrSql &= " on Tb37.ID_TbPrs" & "=Tb77_Max.ID_TbPrs"
            _ClsDataBase._StrSql &= " and Tb37.Serial" & "=Tb77_Max.Serial"
        End If

        ' Appending the parked join tail completes the query as Select, then the FROM chain, then
        ' the Tb_Options and Tb_Ghanon left joins.
        _ClsDataBase._StrSql &= _StrSelect_Ghanon
        ' The read target resolves as follows. The caller's type is used when it is not None.
        ' Otherwise the result is None on Network or Local_SqlExperss and FromTemp on any other
        ' current database, which pairs the plain-column SQL with the temporary source.
        Return _ClsDataBase._ReadData(New ClsTbInputDetailAllHokm_PadashPaianKhedmatView, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath, False)
    End Function

End Class
