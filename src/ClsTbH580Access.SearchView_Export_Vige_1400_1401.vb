' Builds and runs one T-SQL query that joins filtered rows of Tb69 with Tb21 and Tb22, then adds
' display names from four domain lists, and returns the rows as a ClsTbH580Vige_1400_1401View. The
' inner joined query takes one of two forms. For a network or local SQL Express database every
' column is read through DecryptByPassPhrase; otherwise plain columns are used and an optional
' date range can apply. That inner text is then wrapped in an outer select and extended with left
' joins to inline union tables built from ClsDomain rows. Filter values travel as named parameters
' in dbObj's parallel name and value lists, so each name and its value are added together.
Imports System.Data.SqlClient

Partial Public Class ClsTbH580Access
    ''' <summary>
    ''' Every filter on the input is optional: a zero ID, a _StateHokm._None status, an empty
    ''' _Start, or a selection other than Logged or NotLogged adds no condition.
    ''' </summary>
    Public Function SearchView_Export_Vige_1400_1401(ByVal InfoClsTbH580Vige_1400_1401View As ClsTbH580Vige_1400_1401View.InfoTable) As ClsTbH580Vige_1400_1401View
        Try

            With InfoClsTbH580Vige_1400_1401View
                ' Wh collects the where conditions of one subquery at a time and is cleared after
                ' each one, so a Tb69 condition never lands in the Tb21 or Tb22 subquery.
                Dim Wh As String = String.Empty

                Dim dbObj As New ClsDataBase
                If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                    ' The text starts inside a derived table with no opening parenthesis before
                    ' this select, because the outer query added at the end puts 'from ( ' ahead
                    ' of it, matching the ' ) as Tb69' closed below.
                    dbObj._StrSql &= "  select " & ClsTbH580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb69"


                    If ._ID_TbPrs <> 0 Then
                        ' IIf puts ' and ' only between conditions, so the first condition opens
                        ' the clause without a leading connector.
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= _GetString_DecryptByPassPhrase("Col746", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                        ' Name and value are added as a pair so both lists keep the same index for
                        ' each parameter.
                        dbObj._lstParameterName.Add("@ID_TbPrs")
                        dbObj._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    If ._Status_TbH580 <> _StateHokm._None Then

                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= _GetString_DecryptByPassPhrase("Col798", "Status_TbH580", _TypeItem._Select_Condition, False, "", False)
                        dbObj._lstParameterName.Add("@Status_TbH580")
                        dbObj._lstParameterValue.Add(._Status_TbH580)

                    End If
                    ' NotLogged keeps rows whose decrypted Col745 is not null, and Logged keeps
                    ' rows where it is null; any other selection leaves Col745 unfiltered.
                    If ._Selection = ClsTbH580Vige_1400_1401View.Selection.NotLogged Then
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col745)) is not null"
                    ElseIf ._Selection = ClsTbH580Vige_1400_1401View.Selection.Logged Then
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col745)) is  null"
                    End If
                    If Wh <> String.Empty Then
                        dbObj._StrSql &= " where " & Wh
                    End If

                    Wh = String.Empty


                    dbObj._StrSql &= " ) as  Tb69"
                    dbObj._StrSql &= " inner join "
                    dbObj._StrSql &= "(  select " & ClsHokm._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb21"



                    ' Tb21 rows are kept only when the first four characters of decrypted Col111
                    ' exceed 1399, so a value beginning '1400' passes and '1399' does not.
                    ' Decrypted Col416 must also be neither null nor '0'; coalesce turns null into
                    ' '0', so both cases fail.
                    Wh &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col111)),1,4)>1399"
                    Wh &= " and coalesce(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col416)),'0')<>'0'" 'Barkenaregane
                    ' Wh is always non-empty at this point, so this where clause is always added.
                    If Wh <> String.Empty Then
                        dbObj._StrSql &= " where " & Wh
                    End If

                    Wh = String.Empty


                    dbObj._StrSql &= " ) as  Tb21"
                    dbObj._StrSql &= " on Tb69.ID_TbH580"
                    dbObj._StrSql &= " = Tb21.ID_TbH580"
                    dbObj._StrSql &= " inner join "
                    dbObj._StrSql &= " ( "
                    dbObj._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                    ' This condition reuses @ID_TbPrs, which was already added to the parameter
                    ' lists under the same ID test for the Tb69 filter, so it is not added a
                    ' second time.
                    If ._ID_TbPrs <> 0 Then
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= _GetString_DecryptByPassPhrase("Col170", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                    End If

                    If Wh <> String.Empty Then
                        dbObj._StrSql &= " where " & Wh
                    End If
                    dbObj._StrSql &= " ) as  Tb22"
                    dbObj._StrSql &= " on Tb69.ID_TbPrs"
                    dbObj._StrSql &= " = Tb22.ID_TbPrs"
                Else
                    ' Without decryption the same three-way join is built over plain columns, and
                    ' only this branch supports the date-range filter chosen by _Type_Selected.
                    dbObj._StrSql &= "  select " & ClsTbH580Data._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " from Tb69"
                    'Ejra
                    '-------------------------------
                    If ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                        If ._Start <> String.Empty Then
                            If Wh <> String.Empty Then
                                Wh &= " and "
                            End If

                            ' The date text becomes a yyyymmdd number from characters 1-4, 6-7 and
                            ' 9-10. For '1400/05/12' that gives 14000000 + 500 + 12 = 14000512,
                            ' which is compared with @Start.
                            Wh &= "substring(Col769, 1 , 4 )* 10000 + "
                            Wh &= "substring(Col769, 6 , 2 ) * 100 + "
                            Wh &= "substring(Col769, 9 , 2 ) "
                            Wh &= "  >= @Start"
                            ' An end bound is applied only together with a start bound; an _End
                            ' given without _Start is ignored.
                            If ._End <> String.Empty Then
                                Wh &= " and "
                                Wh &= "substring(Col769, 1 , 4 )* 10000 + "
                                Wh &= "substring(Col769, 6 , 2 ) * 100 + "
                                Wh &= "substring(Col769, 9 , 2 ) "
                                Wh &= "  <= @End"
                            End If
                            dbObj._lstParameterName.Add("@Start")
                            dbObj._lstParameterValue.Add(._Start)
                            If ._End <> String.Empty Then
                                dbObj._lstParameterName.Add("@End")
                                dbObj._lstParameterValue.Add(._End)
                            End If

                        End If
                       '-------------------------------
                    ElseIf ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                        If ._Start <> String.Empty Then
                            If Wh <> String.Empty Then
                                Wh &= " and "
                            End If

                            ' Same yyyymmdd range test as the _Dt_Ejra case, applied to Col791
                            ' instead of Col769.
                            Wh &= "substring(Col791, 1 , 4 )* 10000 + "
                            Wh &= "substring(Col791, 6 , 2 ) * 100 + "
                            Wh &= "substring(Col791, 9 , 2 ) "
                            Wh &= "  >= @Start"
                            If ._End <> String.Empty Then
                                Wh &= " and "
                                Wh &= "substring(Col791, 1 , 4 )* 10000 + "
                                Wh &= "substring(Col791, 6 , 2 ) * 100 + "
                                Wh &= "substring(Col791, 9 , 2 ) "
                                Wh &= "  <= @End"
                            End If
                            dbObj._lstParameterName.Add("@Start")
                            dbObj._lstParameterValue.Add(._Start)
                            If ._End <> String.Empty Then
                                dbObj._lstParameterName.Add("@End")
                                dbObj._lstParameterValue.Add(._End)
                            End If


                        End If
                    End If
                    ' Plain-column forms of the person and status filters; they add the same
                    ' parameter names as the encrypted branch.
                    If ._ID_TbPrs <> 0 Then
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= "Col746=@ID_TbPrs"
                        dbObj._lstParameterName.Add("@ID_TbPrs")
                        dbObj._lstParameterValue.Add(._ID_TbPrs)
                    End If

                    If ._Status_TbH580 <> _StateHokm._None Then

                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= "Col798=@Status_TbH580"
                        dbObj._lstParameterName.Add("@Status_TbH580")
                        dbObj._lstParameterValue.Add(._Status_TbH580)

                    End If

                    ' Same Col745 mapping as the encrypted branch, tested on the stored column
                    ' directly.
                    If ._Selection = ClsTbH580Vige_1400_1401View.Selection.NotLogged Then
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= "Col745 is not null"


                    ElseIf ._Selection = ClsTbH580Vige_1400_1401View.Selection.Logged Then
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        Wh &= "Col745 is  null"
                    End If


                    If Wh <> String.Empty Then
                        dbObj._StrSql &= " where " & Wh
                    End If
                    Wh = String.Empty

                    dbObj._StrSql &= " ) as  Tb69"
                    dbObj._StrSql &= " inner join "
                    dbObj._StrSql &= "(  select " & ClsHokm._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & " from Tb21"



                    ' Plain form of the Tb21 filter: the year prefix of Col111 must be above 1399,
                    ' and Col416 must be neither null nor '0'.
                    Wh &= "substring(Col111,1,4)>1399"
                    Wh &= " and coalesce(Col416,'0')<>'0'" 'Barkenaregane
                    If Wh <> String.Empty Then
                        dbObj._StrSql &= " where " & Wh
                    End If

                    Wh = String.Empty


                    dbObj._StrSql &= " ) as  Tb21"
                    dbObj._StrSql &= " on Tb69.ID_TbH580"
                    dbObj._StrSql &= " = Tb21.ID_TbH580"
                    dbObj._StrSql &= " inner join "
                    dbObj._StrSql &= " ( "
                    dbObj._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"

                    If ._ID_TbPrs <> 0 Then
                        Wh &= IIf(Wh <> String.Empty, " and ", String.Empty)
                        ' As in the encrypted branch, @ID_TbPrs is already in the parameter lists
                        ' from the Tb69 filter, so only the condition text is added.
                        Wh &= "Col170=@ID_TbPrs"
                    End If

                    If Wh <> String.Empty Then
                        dbObj._StrSql &= " where " & Wh
                    End If
                    dbObj._StrSql &= " ) as  Tb22"
                    dbObj._StrSql &= " on Tb69.ID_TbPrs"
                    dbObj._StrSql &= " = Tb22.ID_TbPrs"

                End If
                '-----------------------------
                Dim StrSql_HokmIn As String = dbObj._StrSql


                ' The inner text is wrapped here. 'from ( ' opens the Tb69 derived table that was
                ' left unopened at the start, and the outer select list comes from
                ' ClsTbH580Vige_1400_1401View._GetSqlCommand.
                dbObj._StrSql = "  select " & ClsTbH580Vige_1400_1401View._GetSqlCommand() & " from ( " & StrSql_HokmIn
                dbObj._StrSql &= " left outer join ( "
                ' Each domain list becomes an inline table of literal rows joined by union, one
                ' select per ClsDomain row, so names come from the rows loaded in ClsDomain rather
                ' than from a joined server table.
                For Each Row As DataRow In New ClsDomain(_Enum._TypeBazneshastegi, False).Rows
                    dbObj._StrSql &= " Select " & CStr(Row("Id_Domain")) & " as Id_Domain"
                    ' Apostrophes are doubled so each name stays a single valid N'' literal.
                    dbObj._StrSql += ",N'" + Row("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                    dbObj._StrSql &= " union "
                Next
                ' The loop leaves a trailing ' union ', which Remove cuts off by its length before
                ' the derived table is closed.
                dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
                dbObj._StrSql &= " ) as Domain_TypeBazneshastegi on "
                dbObj._StrSql &= "Domain_TypeBazneshastegi.Id_Domain"
                ' coalesce maps a null code to -1. The left join keeps the Tb69 row either way,
                ' with a null Name_Domain when no domain row matches.
                dbObj._StrSql &= "=coalesce(Tb69.Type_TbH580,-1)"
                dbObj._StrSql &= " left outer join ( "
                For Each Row As DataRow In New ClsDomain(_Enum._Rotbe, False).Rows
                    dbObj._StrSql &= " Select " & CStr(Row("Id_Domain")) & " as Id_Domain"
                    dbObj._StrSql += ",N'" + Row("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                    dbObj._StrSql &= " union "
                Next
                dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
                dbObj._StrSql &= " ) as Domain_Rotbe on "
                dbObj._StrSql &= "Domain_Rotbe.Id_Domain"
                dbObj._StrSql &= "=coalesce(Tb69.RotbeShoghli,-1)"
                dbObj._StrSql &= " left outer join ( "
                For Each Row As DataRow In New ClsDomain(_Enum._Rank, False).Rows
                    dbObj._StrSql &= " Select " & CStr(Row("Id_Domain")) & " as Id_Domain"
                    dbObj._StrSql += ",N'" + Row("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                    dbObj._StrSql &= " union "
                Next
                dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
                dbObj._StrSql &= " ) as Domain_Rank on "
                dbObj._StrSql &= "Domain_Rank.Id_Domain"
                dbObj._StrSql &= "=coalesce(Tb69.Rank,-1)"
                dbObj._StrSql &= " left outer join ( "
                For Each Row As DataRow In New ClsDomain(_Enum._MostanadBazneshastegi, False).Rows
                    dbObj._StrSql &= " Select " & CStr(Row("Id_Domain")) & " as Id_Domain"
                    ' In this list apostrophes are removed from names rather than doubled.
                    dbObj._StrSql &= ",N'" & Row("Name_Domain").ToString.Replace("'", String.Empty) & "' as " & "Name_Domain"
                    dbObj._StrSql &= " union "
                Next
                dbObj._StrSql = dbObj._StrSql.Remove(dbObj._StrSql.Length - Len(" union "), Len(" union "))
                dbObj._StrSql &= " ) as Domain_MostanadBazneshastegi on "
                dbObj._StrSql &= "Domain_MostanadBazneshastegi.Id_Domain"
                dbObj._StrSql &= "=coalesce(Tb69.MsBargharari,-1)"
                '------------------------------
                Return dbObj._ReadData(New ClsTbH580Vige_1400_1401View, _TypeDataBase.None, "", False)
            End With
        Catch ex As Exception
            ' Errors are shown to the user in a message box instead of being thrown, and an empty
            ' view is returned so callers still receive an object.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbH580Vige_1400_1401View
        End Try

    End Function


End Class
