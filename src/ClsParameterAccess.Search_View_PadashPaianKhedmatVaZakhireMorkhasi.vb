' Builds and runs one SQL query that lists the entries of a domain table with two flag columns,
' and returns the result as a ClsTbPadashPaianKhedmatVaZakhireMorkhasiView filled by
' ClsDataBase._ReadData. The selection type decides three things: the source domain
' (_Type_Savabegh_One for _Savabegh, CodePardakht for the three code-payment types), the ClsGlobal
' check that filters or marks each entry, and the Col106 code used to pick rows from Tb20. Each
' branch writes a union of literal rows into a derived table, left joins the matching Tb20 rows to
' set Col_Options, left joins a second union of rule rows to set Col_Ghanon, and orders by
' Id_Domain. The outer If changes only how Tb20 is read. Col106 is decrypted with a pass phrase
' when no database type is passed and the current database is Network or Local_SqlExperss;
' otherwise Col106 is compared directly and caption columns are used.
Partial Public Class ClsParameterAccess

#Region "TbPadashPaianKhedmatVaZakhireMorkhasi"

    Public Function _Search_View_PadashPaianKhedmatVaZakhireMorkhasi(ByVal _info As ClsParameter.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _Var_Path As String = "", Optional ByVal _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi As ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._Savabegh) As ClsTbPadashPaianKhedmatVaZakhireMorkhasiView

        ' _objData._StrSql is the one accumulator for the whole statement. Each branch appends its
        ' parts in a fixed order: column list and "From (", literal rows, derived-table alias,
        ' Tb20 join, rule join, then Order by. The text is valid SQL only once every part has been
        ' added.
        Dim _objData As New ClsDataBase
        Dim _Str_Ghanon As String = ""
        ' _Str_Rule collects the rows of the Tb_Ghanon derived table. Every row carries 1 as
        ' Col_Ghanon, so after the left join Col_Ghanon is 1 for entries listed here and null for
        ' all others.
        Dim _Str_Rule As String = String.Empty

        With _info
            ' Both tests must hold to take the decrypting path. Passing any explicit
            ' _Var_TypeDataBase, even Network, sends the call to the Else branch, which compares
            ' Col106 directly. Both paths hand the same _Var_TypeDataBase and _Var_Path on to
            ' _ReadData.
            If (_Var_TypeDataBase = ClsGlobal._TypeDataBase.None) And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' The column list comes from the view class for the chosen selection type and
                ' reads from the joined tables built below (the Tb_Refer alias, Tb20 and
                ' Tb_Ghanon). The parenthesis opened here is closed when the alias is appended
                ' after the loop.
                _objData._StrSql = "Select " & ClsTbPadashPaianKhedmatVaZakhireMorkhasiView._GetSqlCommand(_var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi) & " From ("

                ' Only the four selection types tested here supply the derived table that the
                ' header opened. Each one ends by appending its two joins before the shared Order
                ' by.
                If _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._Savabegh Then

                    'Start Initialize Refer Savabegh
                    _Str_Rule &= "Select 0 as Id_Domain"
                    ' Together with the line above, this seeds the rule list with a row for
                    ' Id_Domain 0 and an empty name. The list is therefore never empty, and the
                    ' trailing " union " trim below always has something to strip.
                    _Str_Rule &= ",N'' as Name_Domain"
                    _Str_Rule &= ", 1 as Col_Ghanon"
                    _Str_Rule &= " union "
                    ' Every row of the _Type_Savabegh_One domain goes into the main list, so this
                    ' type lists all entries. The validity check only decides which of them also
                    ' get Col_Ghanon 1.
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum._Type_Savabegh_One, False).Rows
                        ' The same row is added to both chains, but only _objData._StrSql decides
                        ' which rows appear. _Str_Rule only marks them through the later join.
                        _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                        ' Doubling single quotes keeps a name containing an apostrophe inside the
                        ' N'...' Unicode literal. For example, A'B becomes N'A''B'. Without this,
                        ' the literal would end early and the statement would not parse.
                        _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                        _objData._StrSql &= " union "
                        ' An entry counts as valid when
                        ' _Set_Savabegh_ValidForPadashPaianKhedmatVaZakhireMorkhasi returns its
                        ' own Id_Domain; for example, Id 12 is valid if the call returns 12. A
                        ' null Id_Domain passes 0 to the call and is compared with -1, so it is
                        ' accepted only if the call returns -1 for 0.
                        If ClsGlobal._Set_Savabegh_ValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain"))) = IIf(IsDBNull(_RH("Id_Domain")) = True, -1, _RH("Id_Domain")) Then
                            _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _Str_Rule &= ", 1 as Col_Ghanon"
                            _Str_Rule &= " union "
                        End If
                    Next
                    ' Each loop pass leaves a trailing " union " of seven characters, and
                    ' Remove(Length - 7, 7) strips it. For example, a text of length 60 ending in
                    ' "as Name_Domain union " keeps its first 53 characters. This expects at least
                    ' one domain row; with none, the seven characters removed are " From (" from
                    ' the header.
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    ' Because of the seed row, _Str_Rule always ends in " union " here, so no
                    ' empty check is needed. The CodePardakht branches below do need one.
                    _Str_Rule = _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length)

                    ' Closes the parenthesis opened after "From" and names the literal rows
                    ' Tb_Refer_Savabegh, the alias that both joins below refer to.
                    _objData._StrSql &= ") as Tb_Refer_Savabegh "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    ' Tb20 rows are read through the decrypting column list from
                    ' ClsParameter._GetSqlCommand and tagged with 1 as Col_Options. After the left
                    ' join, Col_Options is 1 for domain entries that have a matching Tb20 row and
                    ' null for the rest.
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' Col106 is decrypted with the pass phrase in ClsDataBase._Keys, converted to
                    ' nvarchar and compared with the fixed code for this selection type. The Else
                    ' branch compares the same code with Col106 directly.
                    _objData._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 210
                    _objData._StrSql &= ") as Tb20 on "
                    ' The join refers to Tb20.Value_TbPara, so the column list above has to
                    ' produce that column. A domain entry that matches several Tb20 rows appears
                    ' once per match.
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_Savabegh.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    ' Tb_Ghanon is joined on Id_Domain only, so Name_Domain in the rule rows plays
                    ' no part in matching. Any entry whose Id_Domain is in the rule list gets
                    ' Col_Ghanon 1.
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_Savabegh.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                ElseIf _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtPadashPaianKhedmat Then

                    'Start Initialize Refer CodePardakht
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
                        ' The CodePardakht domain is classified by
                        ' _Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi, which
                        ' returns a _Type_Proccess_CodePardakht. A null Id_Domain is passed as 0,
                        ' and the second argument is False at every call in this method.
                        Dim _Var_Type_Proccess_CodePardakht As ClsGlobal._Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain")), False)
                        ' Entries classed _None are left out of the result altogether. This
                        ' differs from the _Savabegh branch, which lists every domain entry.
                        If _Var_Type_Proccess_CodePardakht <> ClsGlobal._Type_Proccess_CodePardakht._None Then
                            _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _objData._StrSql &= " union "
                            ' Only entries classed _Calced also go into the rule list. For
                            ' example, if code 3 is _Calced and code 4 has another non-_None
                            ' class, both appear, with Col_Ghanon 1 and null respectively.
                            If _Var_Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                                _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                                _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                                _Str_Rule &= ", 1 as Col_Ghanon"
                                _Str_Rule &= " union "
                            End If
                        End If
                    Next
                    ' Same seven-character trim as in the _Savabegh branch. If no code passes the
                    ' check, nothing was appended, and the trim removes " From (" from the header
                    ' instead.
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    ' There is no seed row here, so when no code is _Calced the rule list becomes
                    ' a single row with a null Id_Domain. The derived table stays valid SQL, and
                    ' because null never equals an Id_Domain in the join, every row gets a null
                    ' Col_Ghanon.
                    _Str_Rule = If(_Str_Rule.Length = 0, "Select null as Id_Domain,N'' as Name_Domain, null as Col_Ghanon", _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length))

                    ' All three CodePardakht branches use the alias Tb_Refer_CodePardakht. They
                    ' differ only in the ClsGlobal check and the Col106 code.
                    _objData._StrSql &= ") as Tb_Refer_CodePardakht "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' Same decrypted comparison as in the _Savabegh branch, but with this
                    ' selection type's own code.
                    _objData._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 211
                    _objData._StrSql &= ") as Tb20 on "
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_CodePardakht.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_CodePardakht.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                ElseIf _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtHazineSafar Then

                    'Start Initialize Refer CodePardakht
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
                        ' Same build as the branch above, except that entries are classified by
                        ' _Set_CodePardakhtValidForHazineSafar.
                        Dim _Var_Type_Proccess_CodePardakht As ClsGlobal._Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForHazineSafar(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain")), False)
                        If _Var_Type_Proccess_CodePardakht <> ClsGlobal._Type_Proccess_CodePardakht._None Then
                            _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _objData._StrSql &= " union "
                            If _Var_Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                                _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                                _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                                _Str_Rule &= ", 1 as Col_Ghanon"
                                _Str_Rule &= " union "
                            End If
                        End If
                    Next
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    ' As above, an empty rule list is replaced by the null placeholder row, so the
                    ' Tb_Ghanon join still parses and leaves Col_Ghanon null.
                    _Str_Rule = If(_Str_Rule.Length = 0, "Select null as Id_Domain,N'' as Name_Domain, null as Col_Ghanon", _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length))

                    _objData._StrSql &= ") as Tb_Refer_CodePardakht "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' Tb20 rows for this type are picked by their own Col106 code, so Col_Options
                    ' here reflects only the Tb20 rows stored under that code.
                    _objData._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 217
                    _objData._StrSql &= ") as Tb20 on "
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_CodePardakht.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_CodePardakht.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                ElseIf _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtBedehiKosor Then

                    'Start Initialize Refer CodePardakht
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
                        ' Classification here uses _Set_CodePardakhtValidForBedehiKosor. The
                        ' handling of _None, other non-_None classes and _Calced is the same as in
                        ' the two branches above.
                        Dim _Var_Type_Proccess_CodePardakht As ClsGlobal._Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForBedehiKosor(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain")), False)
                        If _Var_Type_Proccess_CodePardakht <> ClsGlobal._Type_Proccess_CodePardakht._None Then
                            _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _objData._StrSql &= " union "
                            If _Var_Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                                _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                                _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                                _Str_Rule &= ", 1 as Col_Ghanon"
                                _Str_Rule &= " union "
                            End If
                        End If
                    Next
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    _Str_Rule = If(_Str_Rule.Length = 0, "Select null as Id_Domain,N'' as Name_Domain, null as Col_Ghanon", _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length))

                    _objData._StrSql &= ") as Tb_Refer_CodePardakht "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' Each CodePardakht type reads its own Tb20 rows through its own Col106 code,
                    ' even though all three share the same domain.
                    _objData._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & 218
                    _objData._StrSql &= ") as Tb20 on "
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_CodePardakht.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_CodePardakht.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                End If

                ' Appended after whichever branch ran, so rows come back sorted by Id_Domain
                ' rather than in the order the domain rows were read.
                _objData._StrSql &= " Order by Id_Domain"

                ' _ReadData runs the finished statement and fills a new view instance. It receives
                ' _Var_TypeDataBase, which is None on this path, and _Var_Path unchanged; the last
                ' argument is False in both paths.
                Return _objData._ReadData(New ClsTbPadashPaianKhedmatVaZakhireMorkhasiView, _Var_TypeDataBase, _Var_Path, False)
            Else
                ' This path builds the same statement shape; only the Tb20 column list and the
                ' Col106 filter differ. Any change to the literal rows or the rule logic has to be
                ' made in both copies.
                _objData._StrSql = "Select " & ClsTbPadashPaianKhedmatVaZakhireMorkhasiView._GetSqlCommand(_var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi) & " From ("

                If _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._Savabegh Then

                    'Start Initialize Refer Savabegh
                    _Str_Rule &= "Select 0 as Id_Domain"
                    _Str_Rule &= ",N'' as Name_Domain"
                    _Str_Rule &= ", 1 as Col_Ghanon"
                    _Str_Rule &= " union "
                    ' Same loop as in the decrypting path: every entry is listed, and only those
                    ' validated by ClsGlobal get a rule row.
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum._Type_Savabegh_One, False).Rows
                        _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                        _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                        _objData._StrSql &= " union "
                        If ClsGlobal._Set_Savabegh_ValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain"))) = IIf(IsDBNull(_RH("Id_Domain")) = True, -1, _RH("Id_Domain")) Then
                            _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _Str_Rule &= ", 1 as Col_Ghanon"
                            _Str_Rule &= " union "
                        End If
                    Next
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    ' As in the decrypting path, the seed row guarantees a trailing " union " to
                    ' remove.
                    _Str_Rule = _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length)

                    _objData._StrSql &= ") as Tb_Refer_Savabegh "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    ' This path reads Tb20 through the _Select_Source_By_Caption column list,
                    ' which also has to produce Value_TbPara for the join below.
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' Col106 is compared with the number as plain SQL, giving for example
                    ' "Col106=210". No pass phrase is involved on this path.
                    _objData._StrSql &= "Col106=" & 210
                    _objData._StrSql &= ") as Tb20 on "
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_Savabegh.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    ' Same rule join as the decrypting path, so Col_Ghanon means the same
                    ' whichever database path runs.
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_Savabegh.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                ElseIf _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtPadashPaianKhedmat Then

                    'Start Initialize Refer CodePardakht
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
                        ' Same classification as the decrypting path's
                        ' _CodePardakhtPadashPaianKhedmat branch: _None entries are dropped, and
                        ' _Calced entries are also marked.
                        Dim _Var_Type_Proccess_CodePardakht As ClsGlobal._Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain")), False)
                        If _Var_Type_Proccess_CodePardakht <> ClsGlobal._Type_Proccess_CodePardakht._None Then
                            _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _objData._StrSql &= " union "
                            If _Var_Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                                _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                                _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                                _Str_Rule &= ", 1 as Col_Ghanon"
                                _Str_Rule &= " union "
                            End If
                        End If
                    Next
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    ' With no _Calced code, the null placeholder row keeps Tb_Ghanon valid and
                    ' every Col_Ghanon null.
                    _Str_Rule = If(_Str_Rule.Length = 0, "Select null as Id_Domain,N'' as Name_Domain, null as Col_Ghanon", _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length))

                    _objData._StrSql &= ") as Tb_Refer_CodePardakht "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' Uses the same code as the matching decrypting branch, but the comparison is
                    ' made against the stored Col106 value directly.
                    _objData._StrSql &= "Col106=" & 211
                    _objData._StrSql &= ") as Tb20 on "
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_CodePardakht.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_CodePardakht.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                ElseIf _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtHazineSafar Then

                    'Start Initialize Refer CodePardakht
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
                        ' Same classification by _Set_CodePardakhtValidForHazineSafar as in the
                        ' decrypting path.
                        Dim _Var_Type_Proccess_CodePardakht As ClsGlobal._Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForHazineSafar(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain")), False)
                        If _Var_Type_Proccess_CodePardakht <> ClsGlobal._Type_Proccess_CodePardakht._None Then
                            _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _objData._StrSql &= " union "
                            If _Var_Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                                _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                                _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                                _Str_Rule &= ", 1 as Col_Ghanon"
                                _Str_Rule &= " union "
                            End If
                        End If
                    Next
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    _Str_Rule = If(_Str_Rule.Length = 0, "Select null as Id_Domain,N'' as Name_Domain, null as Col_Ghanon", _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length))

                    _objData._StrSql &= ") as Tb_Refer_CodePardakht "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' The plain comparison again uses the code of the matching decrypting branch.
                    _objData._StrSql &= "Col106=" & 217
                    _objData._StrSql &= ") as Tb20 on "
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_CodePardakht.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_CodePardakht.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                ElseIf _var_Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Type_SelectDataFor_PadashPaianKhedmatVaZakhireMorkhasi._CodePardakhtBedehiKosor Then

                    'Start Initialize Refer CodePardakht
                    For Each _RH As DataRow In New ClsDomain(ClsGlobal._Enum.CodePardakht, False).Rows
                        ' Same classification by _Set_CodePardakhtValidForBedehiKosor as in the
                        ' decrypting path.
                        Dim _Var_Type_Proccess_CodePardakht As ClsGlobal._Type_Proccess_CodePardakht = ClsGlobal._Set_CodePardakhtValidForBedehiKosor(IIf(IsDBNull(_RH("Id_Domain")) = True, 0, _RH("Id_Domain")), False)
                        If _Var_Type_Proccess_CodePardakht <> ClsGlobal._Type_Proccess_CodePardakht._None Then
                            _objData._StrSql += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                            _objData._StrSql += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                            _objData._StrSql &= " union "
                            If _Var_Type_Proccess_CodePardakht = ClsGlobal._Type_Proccess_CodePardakht._Calced Then
                                _Str_Rule += "Select " + _RH("Id_Domain") + " as " + "Id_Domain"
                                _Str_Rule += ",N'" + _RH("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                                _Str_Rule &= ", 1 as Col_Ghanon"
                                _Str_Rule &= " union "
                            End If
                        End If
                    Next
                    _objData._StrSql = _objData._StrSql.Remove(_objData._StrSql.Length - " union ".Length, " union ".Length)
                    ' The empty-rule placeholder applies here as well.
                    _Str_Rule = If(_Str_Rule.Length = 0, "Select null as Id_Domain,N'' as Name_Domain, null as Col_Ghanon", _Str_Rule.Remove(_Str_Rule.Length - " union ".Length, " union ".Length))

                    _objData._StrSql &= ") as Tb_Refer_CodePardakht "
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join ("
                    _objData._StrSql &= " Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", 1 as  Col_Options From Tb20"
                    _objData._StrSql &= " where "
                    ' The plain comparison uses the same code as the decrypting
                    ' _CodePardakhtBedehiKosor branch.
                    _objData._StrSql &= "Col106=" & 218
                    _objData._StrSql &= ") as Tb20 on "
                    _objData._StrSql &= "Tb20.Value_TbPara"
                    _objData._StrSql &= "=Tb_Refer_CodePardakht.Id_Domain"
                    '-------------------------------
                    _objData._StrSql &= " Left Outer Join "
                    _objData._StrSql &= " ( " & _Str_Rule & ") as Tb_Ghanon on "
                    _objData._StrSql &= "Tb_Refer_CodePardakht.Id_Domain"
                    _objData._StrSql &= "=Tb_Ghanon.Id_Domain"
                    'End Initialize

                End If

                ' Shared ordering for every selection type on this path, matching the decrypting
                ' path.
                _objData._StrSql &= " Order by Id_Domain"

                ' Returns the view filled from the statement, with the caller's _Var_TypeDataBase
                ' and _Var_Path passed through unchanged.
                Return _objData._ReadData(New ClsTbPadashPaianKhedmatVaZakhireMorkhasiView, _Var_TypeDataBase, _Var_Path, False)
            End If
        End With

    End Function

#End Region

End Class
