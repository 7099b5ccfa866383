' Reads two kinds of employee data from the database by appending SQL text to a new ClsDataBase
' object's _StrSql and then calling its _ReadData on that object. The first query returns the
' latest qualifying Tb21 row for each Col813, with four computed money columns. Those columns are
' built from one list of COALESCE terms. The day count for two of them comes from a left-joined
' Tb23, and the row set is also shaped by a Tb69 join filtered on _Date_Max. The second query
' searches Tb22 with optional equality-style conditions. Each condition adds a name and a value to
' the object's parameter lists, and the column and condition syntax depends on _Current_DataBase.
' Neither method keeps state between calls, and both show a message box when an exception occurs.
Partial Public Class ClsPrsAccess

    ''' <summary>
    ''' Builds one SELECT as text and returns the rows that _ReadData reads into a new DataTable. It
    ''' takes no input, but two values outside the method shape the text: the
    ''' ClsGlobal._Form580_FogholadeIsargari51_Delete flag and _Date_Max.
    ''' </summary>
    Public Function _Search_View_Estesnaii() As DataTable
        ' Every fragment below is appended with &= to this object's _StrSql, and the same object
        ' runs the query, so each call builds its text on a new instance.
        Dim _DB As New ClsDataBase
        Try
            _DB._StrSql &= " Select "

            ' Returns every column of the derived Tb21 defined after FROM, followed by the four
            ' computed columns.
            _DB._StrSql &= "Tb21.*,"

            ' Sum_Fi_All adds twenty amounts and subtracts the Kahesh term. COALESCE turns each
            ' NULL into 0; without it, one NULL amount would make the whole sum NULL. Example:
            ' Shoghl_Hokm 100, Vige_Hokm NULL, Kahesh term 10, all others NULL gives 90.
            _DB._StrSql &= "COALESCE( Tb21.Shoghl_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Shaghel_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeModiriat , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeSakhtiKar , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari   , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeShoghl , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh_Maghamat_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Vige_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari51_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.MabeoTefavoteT2BandZM87Isaragran_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Tadil , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.KhGang_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotBandYe98 , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Aelemandi_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Olad_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.ToseaYafteh_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.BadiAbohava_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.HadeaghlDaryafti_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholAdeNeshanhaiDolai_Hokm , 0 ) - "
            ' Each alias ends with a comma because another computed column follows.
            _DB._StrSql &= "COALESCE( Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm , 0 )" & " as Sum_Fi_All,"

            ' Sum_Fi_Contain_Kosor uses the same terms minus Aelemandi_Hokm, Olad_Hokm,
            ' ToseaYafteh_Hokm and BadiAbohava_Hokm. It adds FogholadeIsarGari51_Hokm only when
            ' the global flag is true. The same reduced list is written out again for
            ' Sum_Fi_Bedehi and Fi_Bedehi_Per_Day, so all three agree only while the copies are
            ' edited together.
            _DB._StrSql &= "COALESCE( Tb21.Shoghl_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Shaghel_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeModiriat , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeSakhtiKar , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari   , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeShoghl , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh_Maghamat_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Vige_Hokm , 0 ) + "

            '---------------------------------------------------------------------------------------------------------

            If ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                ' The flag is checked separately in each of the three reduced lists. When it is
                ' false, this term drops out of those three columns, but Sum_Fi_All still always
                ' includes it.
                _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari51_Hokm , 0 ) + "
            End If

            '---------------------------------------------------------------------------------------------------------

            _DB._StrSql &= "COALESCE( Tb21.MabeoTefavoteT2BandZM87Isaragran_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Tadil , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.KhGang_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotBandYe98 , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.HadeaghlDaryafti_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholAdeNeshanhaiDolai_Hokm , 0 ) - "
            _DB._StrSql &= "COALESCE( Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm , 0 )" & " as Sum_Fi_Contain_Kosor,"

            ' Sum_Fi_Bedehi is round((reduced sum × 0.225 / 30) × day count, 0), converted to
            ' numeric(18,0). Example: a sum of 3,000,000 gives 675,000, then 22,500 per day. With
            ' 1 year, 2 months and 10 days, the day count is 430, so the result is 9,675,000.
            _DB._StrSql &= " convert(numeric(18,0),round((((COALESCE( Tb21.Shoghl_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Shaghel_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeModiriat , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeSakhtiKar , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari   , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeShoghl , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh_Maghamat_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Vige_Hokm , 0 ) + "

            '---------------------------------------------------------------------------------------------------------

            If ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari51_Hokm , 0 ) + "
            End If

            '---------------------------------------------------------------------------------------------------------

            _DB._StrSql &= "COALESCE( Tb21.MabeoTefavoteT2BandZM87Isaragran_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Tadil , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.KhGang_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotBandYe98 , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.HadeaghlDaryafti_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholAdeNeshanhaiDolai_Hokm , 0 ) - "
            ' These closing parentheses end the sum, the × 0.225 step and the / 30 step, in that
            ' order. Adding or removing a term must not disturb them.
            _DB._StrSql &= "COALESCE( Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm , 0 ))* 0.225)/30) * "
            '-----
            _DB._StrSql &= "( Years_TbOne * 360  + "
            _DB._StrSql &= "Month_TbOne * 30  + Days_TbOne ),0)) as Sum_Fi_Bedehi,"
            '------------------------
            _DB._StrSql &= " convert(numeric(18,0),round((((COALESCE( Tb21.Shoghl_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Shaghel_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeModiriat , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeSakhtiKar , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari   , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholadeShoghl , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotTatbigh_Maghamat_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Vige_Hokm , 0 ) + "

            '---------------------------------------------------------------------------------------------------------

            If ClsGlobal._Form580_FogholadeIsargari51_Delete Then
                _DB._StrSql &= "COALESCE( Tb21.FogholadeIsarGari51_Hokm , 0 ) + "
            End If

            '---------------------------------------------------------------------------------------------------------

            _DB._StrSql &= "COALESCE( Tb21.MabeoTefavoteT2BandZM87Isaragran_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.Tadil , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.KhGang_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.TafavotBandYe98 , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.HadeaghlDaryafti_Hokm , 0 ) + "
            _DB._StrSql &= "COALESCE( Tb21.FogholAdeNeshanhaiDolai_Hokm , 0 ) - "
            ' This is the last computed column, so it has no trailing comma before FROM.
            _DB._StrSql &= "COALESCE( Tb21.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm , 0 ))* 0.225)/30),0))" & " as Fi_Bedehi_Per_Day"
            '------------------------
            _DB._StrSql &= "  From "
            '----------------------------------------------------------------------------
            _DB._StrSql &= " ( Select " & ClsHokm._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase) & " From Tb21 where "

            '-----------------------------------------------------
            _DB._StrSql &= "Col813 in "
            _DB._StrSql &= " ( Select "
            _DB._StrSql &= "Col817"
            _DB._StrSql &= " from Tb23"
            _DB._StrSql &= " where "
            _DB._StrSql &= "Col179 like '%استثنا%'"
            _DB._StrSql &= " ) "

            _DB._StrSql &= " and "
            ' For each Col813, this keeps the rows whose Col131 equals the largest Col131 among
            ' that Col813's rows with nonzero Col904. Ties keep several rows, and a row with
            ' Col904 = 0 still passes if its Col131 matches. When no row has a nonzero Col904, MAX
            ' is NULL, the comparison is never true, and that Col813 drops out.
            _DB._StrSql &= "Col131="
            _DB._StrSql &= " ( Select Max(Tab.Col131) From Tb21 as Tab "
            _DB._StrSql &= " where "
            _DB._StrSql &= " Tab.Col904 " & " <>  0 "
            _DB._StrSql &= " and "
            ' The inner table is aliased Tab, so Tb21.Col813 here refers to the row being tested
            ' in the enclosing select. That is what makes the maximum per Col813 rather than over
            ' the whole table.
            _DB._StrSql &= " Tab.Col813 = " & "Tb21.Col813"
            _DB._StrSql &= " ) "
            _DB._StrSql &= " )  as Tb21"
            '-----------------------------
            _DB._StrSql &= " left outer join "

            '----------------------------------------------------------------------------
            _DB._StrSql &= " ( Select "
            ' The aliases give the names used by the join condition and the day-count formula, so
            ' renaming one here means renaming it there too.
            _DB._StrSql &= "Col817 as ID_TbH580"
            _DB._StrSql &= ",Col179 as Sharhe_TbOne"
            _DB._StrSql &= ",Col184 as Years_TbOne"
            _DB._StrSql &= ",Col183 as Month_TbOne"
            _DB._StrSql &= ",Col182 as Days_TbOne"
            _DB._StrSql &= " from Tb23"
            _DB._StrSql &= " where "
            _DB._StrSql &= "Col179 like '%استثنا%'"
            _DB._StrSql &= " ) as Tb23"
            '-----------------------------
            _DB._StrSql &= " on "
            ' This relies on the derived Tb21 exposing a column named ID_TbH580. A Tb21 row that
            ' matches several Tb23 rows appears once per match.
            _DB._StrSql &= "Tb21.ID_TbH580"
            _DB._StrSql &= " = "
            _DB._StrSql &= "Tb23.ID_TbH580"
            '-----------------------------
            _DB._StrSql &= " left outer join "

            '----------------------------------------------------------------------------
            _DB._StrSql &= " ( Select "
            ' Tb69 is filtered and then joined on the same ID_TbH580 key as Tb23, so several
            ' matching Tb69 rows also repeat a Tb21 row.
            _DB._StrSql &= "Col744 as Col744"
            _DB._StrSql &= ",Col746 as Col746"
            _DB._StrSql &= ",Col751 as CMeli"
            _DB._StrSql &= ",Col748 as Name"
            _DB._StrSql &= ",Col749 as Family"
            _DB._StrSql &= " from Tb69"
            _DB._StrSql &= " where "
            ' _Date_Max is divided by 10000, floored, and compared as a suffix. For example,
            ' 14010520 becomes 1401, giving the pattern '%1401', which matches Col769 values
            ' ending in 1401.
            _DB._StrSql &= "Col769 like '%" & Math.Floor(_Date_Max / 10000) & "'"
            _DB._StrSql &= " ) as Tb69"
            '-----------------------------
            _DB._StrSql &= " on "
            ' Tb69.Col744 is matched against the same derived column that the Tb23 join uses.
            _DB._StrSql &= "Tb21.ID_TbH580"
            _DB._StrSql &= " = "
            _DB._StrSql &= "Tb69.Col744"

            ' Returns the DataTable filled by _ReadData from the finished text.
            Return _DB._ReadData(New DataTable)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
        End Try
        ' Any exception is shown in a message, and then an empty table comes back, so callers
        ' still receive a table.
        Return New DataTable
    End Function

#Region " _Search_View_Estesnaie "

    ''' <summary>
    ''' Builds a search of Tb22 from the non-empty fields of InfoEmployeesView and reads the result
    ''' into a new EmployeesView. The outer column list comes from
    ''' ClstbPrs_MatchBy_EmployeesView.GetSqlCommand and wraps an inner select aliased Tb22. Returns
    ''' Nothing when an exception occurs.
    ''' </summary>
    Public Function Search_ClstbPrs_MatchBy_EmployeesView(ByVal InfoEmployeesView As ClstbPrs_MatchBy_EmployeesView.InfoTable) As EmployeesView
        Try
            Dim Reval As New EmployeesView
            Dim strSql As String = String.Empty
            ' Conditions are collected here apart from strSql, so WHERE can be added once at the
            ' end, and only when at least one condition exists.
            Dim strPartStrSql As String = String.Empty
            ' _HasCondition becomes true once any condition has been written. It only decides whether the
            ' next condition needs " And ".
            Dim _HasCondition As Boolean = False
            ' The parameter names and values are added to this object's lists, and the finished
            ' text is assigned to its _StrSql before reading.
            Dim _DB As New ClsDataBase

            ' This parenthesis opens the inner select, which is closed and aliased Tb22 after the
            ' conditions.
            strSql = " Select " & ClstbPrs_MatchBy_EmployeesView.GetSqlCommand() & " From ("
            With InfoEmployeesView

                ' For Network or Local_SqlExperss databases, both the column list and each
                ' condition are produced through the DecryptByPassPhrase variants. Any other
                ' database type uses caption-based columns and plain equality.
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    strSql &= " Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22"
                    ' VB's string comparison treats Nothing as equal to String.Empty, so a field
                    ' that is Nothing is skipped just like an empty one.
                    If ._Family <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        ' In every condition, the second argument equals the parameter name
                        ' registered next, without its @ sign.
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col137", "Family", _TypeItem._Select_Condition, False)
                        ' Names and values are added in pairs, so the index of each name in
                        ' _lstParameterName matches its value in _lstParameterValue.
                        _DB._lstParameterName.Add("@Family")
                        _DB._lstParameterValue.Add(._Family)
                    End If
                    If ._Name <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col136", "Name", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@Name")
                        _DB._lstParameterValue.Add(._Name)
                    End If
                    If ._NFather <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col138", "NFather", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@NFather")
                        _DB._lstParameterValue.Add(._NFather)
                    End If
                    If ._MBorn <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col177", "Mborn", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@Mborn")
                        _DB._lstParameterValue.Add(._MBorn)
                    End If
                    If ._MSodor <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col143", "MSodor", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@MSodor")
                        _DB._lstParameterValue.Add(._MSodor)
                    End If
                    If ._DtBorn <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col142", "DtBorn", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@DtBorn")
                        _DB._lstParameterValue.Add(._DtBorn)
                    End If
                    If ._ShSh <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col140", "ShSh", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@ShSh")
                        _DB._lstParameterValue.Add(._ShSh)
                    End If
                    If ._CMeli <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col139", "CMeli", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@CMeli")
                        _DB._lstParameterValue.Add(._CMeli)
                    End If
                    If ._SeriHarf <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col174", "SeriHarf", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@SeriHarf")
                        _DB._lstParameterValue.Add(._SeriHarf)
                    End If
                    If ._SerialSh <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col141", "serialSh", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@serialSh")
                        _DB._lstParameterValue.Add(._SerialSh)
                    End If
                    If ._Jensiat <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col144", "Jensiat", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@Jensiat")
                        _DB._lstParameterValue.Add(._Jensiat)
                    End If
                    If ._SeriNumber <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= _GetString_DecryptByPassPhrase("Col175", "SeriNumber", _TypeItem._Select_Condition, False)
                        _DB._lstParameterName.Add("@SeriNumber")
                        _DB._lstParameterValue.Add(._SeriNumber)
                    End If
                Else
                    ' Uses the caption-based column list. Each condition is an exact match between
                    ' a column and its parameter.
                    strSql &= " Select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, ClsGlobal._StateHokm._None) & " From Tb22"
                    If ._Family <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        ' Example: with only Family set, the conditions read "Col137=@Family",
                        ' with one name and one value in the lists.
                        strPartStrSql &= "Col137=@Family"
                        _DB._lstParameterName.Add("@Family")
                        _DB._lstParameterValue.Add(._Family)
                    End If
                    If ._Name <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col136=@Name"
                        _DB._lstParameterName.Add("@Name")
                        _DB._lstParameterValue.Add(._Name)
                    End If
                    If ._NFather <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col138=@NFather"
                        _DB._lstParameterName.Add("@NFather")
                        _DB._lstParameterValue.Add(._NFather)
                    End If
                    If ._MBorn <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col177=@Mborn"
                        _DB._lstParameterName.Add("@Mborn")
                        _DB._lstParameterValue.Add(._MBorn)
                    End If
                    If ._MSodor <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col143=@MSodor"
                        _DB._lstParameterName.Add("@MSodor")
                        _DB._lstParameterValue.Add(._MSodor)
                    End If
                    If ._DtBorn <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col142=@DtBorn"
                        _DB._lstParameterName.Add("@DtBorn")
                        _DB._lstParameterValue.Add(._DtBorn)
                    End If
                    If ._ShSh <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col140=@ShSh"
                        _DB._lstParameterName.Add("@ShSh")
                        _DB._lstParameterValue.Add(._ShSh)
                    End If
                    If ._CMeli <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col139=@CMeli"
                        _DB._lstParameterName.Add("@CMeli")
                        _DB._lstParameterValue.Add(._CMeli)
                    End If
                    If ._SeriHarf <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col174=@SeriHarf"
                        _DB._lstParameterName.Add("@SeriHarf")
                        _DB._lstParameterValue.Add(._SeriHarf)
                    End If
                    If ._SerialSh <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col141=@serialSh"
                        _DB._lstParameterName.Add("@serialSh")
                        _DB._lstParameterValue.Add(._SerialSh)
                    End If
                    If ._Jensiat <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col144=@Jensiat"
                        _DB._lstParameterName.Add("@Jensiat")
                        _DB._lstParameterValue.Add(._Jensiat)
                    End If
                    If ._SeriNumber <> String.Empty Then
                        If _HasCondition Then
                            strPartStrSql &= " And "
                        End If
                        _HasCondition = True
                        strPartStrSql &= "Col175=@SeriNumber"
                        _DB._lstParameterName.Add("@SeriNumber")
                        _DB._lstParameterValue.Add(._SeriNumber)
                    End If
                End If
                ' This check sits outside the If/Else, so both database types filter on Col170.
                ' Zero means no filter, and CStr passes the id as text.
                If ._ID_TbPrs <> 0 Then
                    If _HasCondition Then
                        strPartStrSql &= " And "
                    End If
                    _HasCondition = True
                    strPartStrSql &= "Col170=@ID_TbPrs"
                    _DB._lstParameterName.Add("@ID_TbPrs")
                    _DB._lstParameterValue.Add(CStr(._ID_TbPrs))
                End If
            End With

            ' With Family and an ID_TbPrs of 12, this appends " WHERE Col137=@Family And
            ' Col170=@ID_TbPrs" in the caption branch. With no fields set, nothing is appended and
            ' every Tb22 row is returned.
            If _HasCondition Then
                strSql &= " WHERE " & strPartStrSql
            End If
            strSql &= ") as Tb22"

            _DB._StrSql = strSql

            ' The current database type is passed along with the target object, so reading uses
            ' the same type that chose the SQL syntax above.
            Return _DB._ReadData(New EmployeesView, _Current_DataBase)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            ' Unlike _Search_View_Estesnaii, which returns an empty table on error, this returns
            ' Nothing, so callers must check for it.
            Return Nothing
        End Try
    End Function

#End Region


End Class
