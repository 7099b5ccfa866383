''' <summary>
''' Builds SQL for table Tb123 and runs it through a fresh ClsDataBase on each call: filtered reads,
''' a joined view read, single-row, bulk and copy inserts, an update and deletes. Each method fills
''' _DB._StrSql and the paired _lstParameterName and _lstParameterValue lists, then makes at most
''' one call to _ReadData, _InsertData, _InsertData_Escaler or _ExecuteData. Every method except
''' _Delete picks a form from ClsGlobal._Current_DataBase, and some also check _Var_TypeDataBase.
''' For Network or Local_SqlExperss, values pass through DecryptByPassPhrase or EncryptByPassPhrase
''' with ClsDataBase._Keys; otherwise plain columns are used. Zero or empty fields mean "leave out"
''' unless an _Update_ marker says otherwise.
''' </summary>
Public Class ClsTbItemHokmFormAzKarOftadegiAccess

    ''' <summary>
    ''' Reads Tb123 rows that match every set field of _info. Conditions are joined with AND, and
    ''' the result can be narrowed further to the header ids in _Lst. Each row also gets an
    ''' Id_Domain column from a left join, so no row is dropped by the join itself. A _info with all
    ''' fields at zero, empty or false, and no _Lst, produces no Where clause and so reads every
    ''' row. The result is the ClsTbItemHokmFormAzKarOftadegiData filled by _ReadData.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbItemHokmFormAzKarOftadegiData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _Lst As List(Of Long) = Nothing) As ClsTbItemHokmFormAzKarOftadegiData

        Dim _DB As New ClsDataBase
        ' Holds the condition text apart from _StrSql so that the whole join can be written first
        ' and " Where " appended only once, at the end.
        Dim strsqlDomain As String = String.Empty
        ' Becomes True once any condition is written. Each later condition then gets an " and "
        ' before it, and the final step uses it to decide whether a Where clause is added at all.
        Dim Flag_Where As Boolean = False

        ' The encrypted form is used only when the caller passes None or Send and the current
        ' database is Network or Local_SqlExperss. Any other combination, including a
        ' Local_SqlExperss database with another _Var_TypeDataBase, falls to the plain-column form
        ' in the Else branch.
        If ((_Var_TypeDataBase = ClsGlobal._TypeDataBase.None) Or
            (_Var_TypeDataBase = ClsGlobal._TypeDataBase.Send)) And
            (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The select list comes from ClsTbItemHokmFormAzKarOftadegiData in its
            ' DecryptByPassPhrase form, so the reader receives decrypted values. Id_Domain is
            ' appended from the joined Domain table built below.
            _DB._StrSql = " Select " & _
               ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ",Id_Domain" & _
               " From Tb123"

            ' Left outer join keeps every Tb123 row. Id_Domain is non-null only when the row's
            ' decrypted Col2473 equals one of the domain ids listed by ClsDomain for
            ' _Item_CodePardakht_MashmolKosor.
            _DB._StrSql &= " left outer join "
            _DB._StrSql &= " ( Select Distinct Id_Domain "

            _DB._StrSql &= " from "
            _DB._StrSql &= " ( "
            ' The NULL seed row means the UNION chain always has at least one member, so the
            ' derived table stays valid even when ClsDomain returns no rows. A NULL never equals
            ' anything, so this row never matches a Tb123 row.
            _DB._StrSql &= " Select NULL as Id_Domain UNION "
            ' Each domain id is written into the SQL text as a literal, each followed by " UNION
            ' ", so the text always ends with one surplus " UNION ".
            For Each dr As DataRow In (New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor)).Rows
                _DB._StrSql &= " Select " & dr("Id_Domain") & " as Id_Domain UNION "
            Next
            ' Cuts the last seven characters, the surplus " UNION ". For domain rows 3 and 5 the
            ' text "... NULL as Id_Domain UNION  Select 3 as Id_Domain UNION  Select 5 as
            ' Id_Domain UNION " ends at "Select 5 as Id_Domain". With no rows, only "Select NULL
            ' as Id_Domain" remains. The removal cannot go out of range because the seed always
            ' added one " UNION ".
            _DB._StrSql = _DB._StrSql.Remove(_DB._StrSql.Length - " UNION ".Length, " UNION ".Length)
            _DB._StrSql &= " ) AS TAB ) as Domain"

            ' Col2473 is stored encrypted in this form, so it is decrypted and converted to
            ' nvarchar before it is compared with the domain id.
            _DB._StrSql &= " on convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb123.Col2473"
            _DB._StrSql &= ")) = Domain.Id_Domain"
            With _info
                ' The first condition needs no separator, which is why it sets Flag_Where without
                ' checking it.
                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    Flag_Where = True
                    ' The helper supplies the condition text for column Col2473 against the
                    ' parameter named in its second argument. The matching name and value are
                    ' added next, so the text and the parameter lists stay in step.
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2473", "CodePardakht_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    ' The name and value lists are always added to together, so index i of one
                    ' refers to the same parameter as index i of the other.
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2475", "FiNew_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2476", "FiOld_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)
                End If
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2481", "ScoreNew_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    ' ScoreOld is handed to the helper as its text value, with the extra "long"
                    ' and True arguments, instead of as a parameter name. No entry is added to the
                    ' parameter lists for it.
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2482", CStr(._ScoreOld_TbItemHokmFormAzKarOftadegi), ClsGlobal._TypeItem._Select_Condition, , "long", True)
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2477", "ID_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2479", "ID_TbItemHokmFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                ' The description is compared as a whole value here. An empty string leaves it out
                ' of the filter entirely.
                If ._Sharh_TbItemHokmFormAzKarOftadegi <> String.Empty Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2480", "Sharh_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi)
                End If
                ' A flag filters only when it is True or its _Update_ marker is _Yes. That lets a
                ' caller search for False by setting the marker; with the marker unset, False
                ' means "any".
                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2483", "IsGhanon_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2484", "IsOptions_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= ClsGlobal._GetString_DecryptByPassPhrase("Col2485", "IsMisarel_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If
                ' When _Lst is Nothing or empty, no header-id limit is applied.
                If Not IsNothing(_Lst) Then
                    If _Lst.Count <> 0 Then
                        Flag_Where = True
                        If strsqlDomain <> String.Empty Then
                            strsqlDomain &= " And "
                        End If
                        ' The ids are written as literals into an IN list compared with the
                        ' decrypted Col2477. For example, _Lst {5, 9} gives "... in ( 5,9)". The
                        ' first element is written before the loop so that commas go only between
                        ' elements.
                        strsqlDomain &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb123.Col2477)) in ( " & _Lst(0)
                        For i As Integer = 1 To _Lst.Count - 1
                            strsqlDomain &= "," & _Lst(i)
                        Next
                        strsqlDomain &= ")"
                    End If
                End If
            End With

        Else
            ' Plain form: the select list reads columns by caption without decryption, and the
            ' join and conditions below compare raw column values.
            _DB._StrSql = " Select " & _
               ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ",Id_Domain" & _
               " From Tb123"

            _DB._StrSql &= " left outer join "
            _DB._StrSql &= " ( Select Distinct Id_Domain "

            _DB._StrSql &= " from "
            _DB._StrSql &= " ( "
            _DB._StrSql &= " Select NULL as Id_Domain UNION "
            For Each dr As DataRow In (New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor)).Rows
                _DB._StrSql &= " Select " & dr("Id_Domain") & " as Id_Domain UNION "
            Next
            _DB._StrSql = _DB._StrSql.Remove(_DB._StrSql.Length - " UNION ".Length, " UNION ".Length)
            _DB._StrSql &= " ) AS TAB ) as Domain"

            ' Joins on the raw Col2473 value, because this form stores it unencrypted.
            _DB._StrSql &= " on Tb123.Col2473"
            _DB._StrSql &= " = Domain.Id_Domain"

            With _info
                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    Flag_Where = True
                    ' From here on, each condition is a plain "column=@parameter" comparison. The
                    ' parameters are bound in the same order as in the encrypted branch.
                    strsqlDomain &= "Col2473=@CodePardakht_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2475=@FiNew_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2476=@FiOld_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)
                End If
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2481=@ScoreNew_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2482=@ScoreOld_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ScoreOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ScoreOld_TbItemHokmFormAzKarOftadegi)
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2477=@ID_TbHFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2479=@ID_TbItemHokmFormAzKarOftadegi_Transfer"
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                If ._Sharh_TbItemHokmFormAzKarOftadegi <> String.Empty Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2480=@Sharh_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2483=@IsGhanon_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2484=@IsOptions_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Where Then
                        strsqlDomain &= " and "
                    End If
                    Flag_Where = True
                    strsqlDomain &= "Col2485=@IsMisarel_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If
                ' Same header-id limit as the encrypted branch, but it compares the raw
                ' Tb123.Col2477.
                If Not IsNothing(_Lst) Then
                    If _Lst.Count <> 0 Then
                        Flag_Where = True
                        If strsqlDomain <> String.Empty Then
                            strsqlDomain &= " And "
                        End If
                        strsqlDomain &= "Tb123.Col2477 in ( " & _Lst(0)
                        For i As Integer = 1 To _Lst.Count - 1
                            strsqlDomain &= "," & _Lst(i)
                        Next
                        strsqlDomain &= ")"
                    End If
                End If
            End With

        End If
        ' The row id filter sits outside both branches because Col2478 is compared in plain form
        ' whatever the database mode.
        With _info
            If ._ID_TbItemHokmFormAzKarOftadegi <> 0 Then
                If Flag_Where Then
                    strsqlDomain &= " and "
                End If
                Flag_Where = True
                strsqlDomain &= "Col2478=@ID_TbItemHokmFormAzKarOftadegi"
                _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi")
                _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi)
            End If
        End With
        ' Without any condition, no Where clause is written and every joined row is read.
        If Flag_Where Then
            _DB._StrSql &= " Where " & strsqlDomain
        End If
        ' Hands the finished text and parameters, along with _Var_TypeDataBase and _StrPath, to
        ' _ReadData, which fills a new ClsTbItemHokmFormAzKarOftadegiData.
        Return _DB._ReadData(New ClsTbItemHokmFormAzKarOftadegiData, _Var_TypeDataBase, _StrPath)

    End Function
    ''' <summary>
    ''' Reads the view rows for the set fields of _info, optionally limited to the header ids in
    ''' _lst. Each row carries Col_Options, set when its payment code appears in the
    ''' _Parameter_Domain_MisarelByCalculation parameters. It also carries Col_Ghanon, set when its
    ''' payment code is 0 or a _Calced payment code.
    ''' </summary>
    Public Function _Search_View(ByVal _info As ClsTbItemHokmFormAzKarOftadegiView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbItemHokmFormAzKarOftadegiView

        Dim _DB As New ClsDataBase
        Dim strsql As String = String.Empty
        Dim strsqlDomain As String = String.Empty
        Dim strsqlGhanon As String = String.Empty
        ' Builds the rows of the Tb_Ghanon derived table. The first row marks CodePardakht 0 with
        ' an empty name and Col_Ghanon 'True'; VB turns True into the text "True" when it is
        ' concatenated.
        strsqlGhanon &= "Select 0 as Id_Domain"
        strsqlGhanon &= ",N'" & "" & "'" & " as Name_Domain"
        strsqlGhanon &= ", '" & True & "'" & " as Col_Ghanon"
        strsqlGhanon &= " union "
        ' Adds one union member for each CodePardakht domain that
        ' _Set_CodePardakhtValidForHazineSafar classifies as _Calced. A DBNull Id_Domain is passed
        ' to that check as 0.
        For Each DrGhanon As DataRow In (New ClsDomain(ClsGlobal._Enum.CodePardakht)).Rows
            Select Case ClsGlobal._Set_CodePardakhtValidForHazineSafar(IIf(IsDBNull(DrGhanon("Id_Domain")), 0, DrGhanon("Id_Domain")))
                Case ClsGlobal._Type_Proccess_CodePardakht._Calced
                    strsqlGhanon &= "Select " & DrGhanon("Id_Domain") & " as " & "Id_Domain"
                    ' The domain name is written into an N'...' literal, so the text stays
                    ' nvarchar in the union.
                    strsqlGhanon += ",N'" + DrGhanon("Name_Domain") + "' as " + "Name_Domain"
                    strsqlGhanon &= ", '" & True & "'" & " as Col_Ghanon"
                    strsqlGhanon &= " union "
            End Select
        Next
        ' Each member ends with " union " (7 characters). The Remove starts 7 characters from the
        ' end and drops 6, so the text loses " union " and keeps one trailing space. With no
        ' _Calced codes, only the 0 row remains. The unconditional " union " added after the first
        ' row means there is always something to remove.
        strsqlGhanon = strsqlGhanon.Remove(strsqlGhanon.Length - "union ".Length - 1, "union ".Length)

        ' _DB._StrSql is used here as scratch space to assemble both join clauses. The text is
        ' moved into strsqlGhanon further down, before the real select is built.
        _DB._StrSql = " left outer join "

        ' Unlike _Search, only None selects the encrypted form here; Send uses the plain form.
        If ((_Var_TypeDataBase = ClsGlobal._TypeDataBase.None)) And
            (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

            ' Tb_Options lists the Tb20 rows whose decrypted Col106 equals the
            ' _Parameter_Domain_MisarelByCalculation value, each with the constant Col_Options
            ' 'True'. Rows with no match get NULL Col_Options after the left join.
            _DB._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", '" & True & "' as Col_Options"
            _DB._StrSql &= " From Tb20"
            _DB._StrSql &= " where "
            _DB._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & ClsGlobal._TypeParameter._Parameter_Domain_MisarelByCalculation
        Else
            _DB._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", '" & True & "' as Col_Options"
            _DB._StrSql &= " From Tb20"
            _DB._StrSql &= " where "
            _DB._StrSql &= "Col106=" & ClsGlobal._TypeParameter._Parameter_Domain_MisarelByCalculation
        End If

        _DB._StrSql &= " ) as Tb_Options "

        ' "Tb123" here means the derived table aliased at the end of the inner select, not the
        ' stored table. That is why the join uses the column name
        ' CodePardakht_TbItemHokmFormAzKarOftadegi, which the select list exposes, rather than
        ' Col2473.
        _DB._StrSql &= " on "
        _DB._StrSql &= "Tb123.CodePardakht_TbItemHokmFormAzKarOftadegi"
        _DB._StrSql &= "=Tb_Options.Value_TbPara"

        _DB._StrSql &= " left outer join "
        ' The second left join marks with Col_Ghanon each row whose CodePardakht is 0 or a _Calced
        ' code. Other rows get NULL.
        _DB._StrSql &= " ( " & strsqlGhanon & ") as Tb_Ghanon"

        _DB._StrSql &= " on "
        _DB._StrSql &= "Tb123.CodePardakht_TbItemHokmFormAzKarOftadegi"
        _DB._StrSql &= "=Tb_Ghanon.Id_Domain"

        ' Saves the two-join tail. strsqlGhanon now holds join text, not the union, and is
        ' appended after the derived table at the end.
        strsqlGhanon = _DB._StrSql

        ' Starts over with the view's own select list. The inner select that follows stands in for
        ' the From source.
        _DB._StrSql = " Select " & ClsTbItemHokmFormAzKarOftadegiView._GetSqlCommand & " From "

        With _info
            If ((_Var_TypeDataBase = ClsGlobal._TypeDataBase.None)) And
                (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

                ' Encrypted form: the inner select decrypts the columns, and each condition below
                ' compares decrypted values. All conditions are bound as parameters except the
                ' _lst ids.
                _DB._StrSql &= "( Select " & ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & _
                               " From Tb123"

                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2473", "CodePardakht_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)

                End If

                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    ' IIf puts " and " before a condition only once strsql already holds one. This
                    ' does the work of the Flag_Where variable used in _Search.
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2483", "IsGhanon_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)

                End If
                If ._ID_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2478=@ID_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi)
                End If

                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2475", "FiNew_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)

                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2479", "ID_TbItemHokmFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If

                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2476", "FiOld_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)

                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2484", "IsOptions_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                ' The description filter uses the trimmed text. A value of only spaces is skipped.
                If ._Sharh_TbItemHokmFormAzKarOftadegi.Trim <> String.Empty Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    ' The two alternatives are wrapped in parentheses so the OR cannot escape the
                    ' surrounding AND chain.
                    strsql &= "("
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2480", "Sharh_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    strsql &= " or "
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2480", "Sharh_TbItemHokmFormAzKarOftadegi_1", ClsGlobal._TypeItem._Select_Condition)
                    strsql &= ")"
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    ' Binds two forms of the same search text: the trimmed input as given, and the
                    ' result of _FixFarsi on it. A row matches if Col2480 equals either one.
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi.Trim)
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi_1")
                    _DB._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmFormAzKarOftadegi.Trim))
                End If
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2481", "ScoreNew_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                End If

                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2482", "ScoreOld_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ScoreOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ScoreOld_TbItemHokmFormAzKarOftadegi)
                End If

                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2485", "IsMisarel_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If

                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2477", "ID_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                ' This user filter exists only in the view search; _Search has no equivalent
                ' condition.
                If ._ID_TBUser_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= ClsGlobal._GetString_DecryptByPassPhrase("Col2486", "Id_TbUser_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                    _DB._lstParameterName.Add("@Id_TbUser_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TBUser_TbItemHokmFormAzKarOftadegi)
                End If
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                        ' Same literal IN list as in _Search. For example, {5, 9} gives "in (
                        ' 5,9)" against the decrypted Col2477.
                        strsql &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2477)) in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            strsql &= "," & _lst(i)
                        Next
                        strsql &= ")"
                    End If
                End If
                ' The Where keyword is added only when some condition exists. The derived table is
                ' then closed and aliased Tb123 so that the joins in strsqlGhanon can refer to it.
                _DB._StrSql &= IIf(strsql <> String.Empty, " where ", String.Empty) & strsql
                _DB._StrSql &= ") as Tb123"
                ' Cleared once the text is copied into _StrSql, so strsql ends empty whichever
                ' branch ran.
                strsql = String.Empty
            Else

                ' Plain form of the same inner select, with plain column comparisons in the same
                ' field order as the encrypted branch.
                _DB._StrSql &= " ( Select " & ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & _
                               " From Tb123"

                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= "Col2473=@CodePardakht_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)

                End If
                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2483=@IsGhanon_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2478=@ID_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi)
                End If

                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2475=@FiNew_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)

                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2479=@ID_TbItemHokmFormAzKarOftadegi_Transfer"
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)

                End If

                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2476=@FiOld_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)

                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2484=@IsOptions_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                ' Same two-form description match as in the encrypted branch, compared against the
                ' raw Col2480.
                If ._Sharh_TbItemHokmFormAzKarOftadegi.Trim <> String.Empty Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "("
                    strsql &= "Col2480=@Sharh_TbItemHokmFormAzKarOftadegi"
                    strsql &= " or "
                    strsql &= "Col2480=@Sharh_TbItemHokmFormAzKarOftadegi_1"
                    strsql &= ")"
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi.Trim)
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi_1")
                    _DB._lstParameterValue.Add(ClsGlobal._FixFarsi(._Sharh_TbItemHokmFormAzKarOftadegi.Trim))
                End If
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2481=@ScoreNew_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                End If

                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2482=@ScoreOld_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ScoreOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ScoreOld_TbItemHokmFormAzKarOftadegi)
                End If

                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2485=@IsMisarel_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If

                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2477=@ID_TbHFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TBUser_TbItemHokmFormAzKarOftadegi <> 0 Then
                    strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                    strsql &= "Col2486=@Id_TbUser_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@Id_TbUser_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TBUser_TbItemHokmFormAzKarOftadegi)
                End If
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        strsql &= IIf(strsql = String.Empty, String.Empty, " and ")
                        strsql &= "Col2477 in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            strsql &= "," & _lst(i)
                        Next
                        strsql &= ")"
                    End If
                End If
                _DB._StrSql &= IIf(strsql <> String.Empty, " where ", String.Empty) & strsql
                _DB._StrSql &= ") as Tb123"
                strsql = String.Empty
            End If
        End With


        ' Appends the two left joins built at the start. They must come after the derived table
        ' alias Tb123 because they refer to it.
        _DB._StrSql &= strsqlGhanon

        ' Reads through _ReadData into a new ClsTbItemHokmFormAzKarOftadegiView, passing on
        ' _Var_TypeDataBase and _StrPath.
        Return _DB._ReadData(New ClsTbItemHokmFormAzKarOftadegiView, _Var_TypeDataBase, _StrPath)

    End Function

    ''' <summary>
    ''' Inserts one Tb123 row from the set fields of _info and returns the result of _InsertData.
    ''' _StrFields and _StrValues grow in step, so the n-th column always receives the n-th value.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbItemHokmFormAzKarOftadegiData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Insert Into Tb123 ( "
        Dim _StrFields As String = String.Empty
        Dim _StrValues As String = String.Empty
        ' Set by the first column written. It makes every later column add a comma to both lists.
        Dim Flag_Comma As Boolean = False
        With _info
            ' The encrypted form is chosen only for None together with a Network or
            ' Local_SqlExperss database. Other _Var_TypeDataBase values, including Send, take the
            ' plain branch.
            If ((_Var_TypeDataBase = ClsGlobal._TypeDataBase.None)) And
                (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    Flag_Comma = True
                    ' This is the first possible column, so it assigns rather than appends; the
                    ' result is the same because the list is still empty.
                    _StrFields = "Col2473"
                    ' The helper yields the EncryptByPassPhrase expression for the named
                    ' parameter, so the value is stored encrypted.
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("CodePardakht_TbItemHokmFormAzKarOftadegi", "CodePardakht_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2475"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("FiNew_TbItemHokmFormAzKarOftadegi", "FiNew_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2476"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("FiOld_TbItemHokmFormAzKarOftadegi", "FiOld_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)
                End If

                ' Scores are written when nonzero or marked _Updated._Yes, which lets an explicit
                ' zero be stored in this form.
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Or ._Update_ScoreNew_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2481"
                    ' The parameter text has every "/" replaced with "." and is then converted to
                    ' nvarchar and encrypted. A score text that uses "/" as its decimal mark is
                    ' therefore stored with ".".
                    _StrValues &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreNew_TbItemHokmFormAzKarOftadegi,'/','.')))"
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    ' When the score's text is in exponent notation, it is rewritten as a plain
                    ' decimal string so that the SQL conversion receives ordinary digits.
                    If Not CStr(._ScoreNew_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        ' The loop adds zeros after "0." counted from the exponent. For text
                        ' "1.5E-05", the part after "E" is "-05", giving 5 - 1 = 4 zeros, so
                        ' _Value is "0.0000". The next line appends the mantissa with "." and "/"
                        ' removed ("15"), giving "0.000015".
                        For i As Integer = 1 To CInt((._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        ' Removing both "." and "/" from the mantissa means the digits join
                        ' correctly whichever decimal mark the text used. For example, "1/5E-05"
                        ' also becomes "0.000015".
                        _Value &= ._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Or ._Update_ScoreOld_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2482"
                    _StrValues &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreOld_TbItemHokmFormAzKarOftadegi,'/','.')))"
                    _DB._lstParameterName.Add("@ScoreOld_TbItemHokmFormAzKarOftadegi")
                    If Not CStr(._ScoreOld_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreOld_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        For i As Integer = 1 To CInt((._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        _Value &= ._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2477"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHFormAzKarOftadegi", "ID_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2479"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbItemHokmFormAzKarOftadegi_Transfer", "ID_TbItemHokmFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                If ._Sharh_TbItemHokmFormAzKarOftadegi <> String.Empty Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2480"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("Sharh_TbItemHokmFormAzKarOftadegi", "Sharh_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi)
                End If

                ' Flags are written when True or marked _Yes, so False is stored only when the
                ' caller sets the marker.
                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2483"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("IsGhanon_TbItemHokmFormAzKarOftadegi", "IsGhanon_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2484"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("IsOptions_TbItemHokmFormAzKarOftadegi", "IsOptions_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2485"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("IsMisarel_TbItemHokmFormAzKarOftadegi", "IsMisarel_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If
            Else
                ' Plain form: values are bound directly as parameters without encryption.
                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    Flag_Comma = True
                    _StrFields = "Col2473"
                    _StrValues &= "@CodePardakht_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2475"
                    _StrValues &= "@FiNew_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2476"
                    _StrValues &= "@FiOld_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)
                End If
                ' In this branch a score is written only when nonzero; the _Update_ marker is not
                ' consulted.
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2481"
                    ' Converts the slash-corrected text to numeric(18,11), so the score is stored
                    ' as a number rather than as text.
                    _StrValues &= " convert(numeric(18,11),REPLACE(@ScoreNew_TbItemHokmFormAzKarOftadegi,'/','.'))"
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    If Not CStr(._ScoreNew_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        For i As Integer = 1 To CInt((._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        _Value &= ._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2482"
                    _StrValues &= " convert(numeric(18,11),REPLACE(@ScoreOld_TbItemHokmFormAzKarOftadegi,'/','.'))"
                    _DB._lstParameterName.Add("@ScoreOld_TbItemHokmFormAzKarOftadegi")
                    If Not CStr(._ScoreOld_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreOld_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        For i As Integer = 1 To CInt((._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        _Value &= ._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2477"
                    _StrValues &= "@ID_TbHFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2479"
                    _StrValues &= "@ID_TbItemHokmFormAzKarOftadegi_Transfer"
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                If ._Sharh_TbItemHokmFormAzKarOftadegi <> String.Empty Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2480"
                    _StrValues &= "@Sharh_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi)
                End If

                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2483"
                    _StrValues &= "@IsGhanon_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2484"
                    _StrValues &= "@IsOptions_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    Flag_Comma = True
                    _StrFields &= "Col2485"
                    _StrValues &= "@IsMisarel_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If

                ' Only for Send in the plain form is the row id Col2478 supplied. Every other
                ' insert path leaves Col2478 out and lets the database provide it.
                If _Var_TypeDataBase = ClsGlobal._TypeDataBase.Send Then
                    If ._ID_TbItemHokmFormAzKarOftadegi <> 0 Then
                        If Flag_Comma Then
                            _StrFields &= ","
                            _StrValues &= ","
                        End If
                        Flag_Comma = True
                        _StrFields &= "Col2478"
                        _StrValues &= "@ID_TbItemHokmFormAzKarOftadegi"
                        _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi")
                        _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi)
                    End If
                End If
            End If
        End With
        If Flag_Comma Then
            ' Closes both lists in one step, so each column name lines up with its value
            ' expression.
            _DB._StrSql &= _StrFields & " ) Values ( " & _StrValues & ")"
        End If
        ' _InsertData receives the same _Var_TypeDataBase and _StrPath that chose the SQL form
        ' above.
        Return _DB._InsertData(_Var_TypeDataBase, _StrPath)

    End Function

    ''' <summary>
    ''' Copies the Tb123 rows whose Col2477 matches _Nserial_Select into new rows whose Col2477 is
    ''' _Nserial_Insert, in a single INSERT ... SELECT. Passing -1 for _Nserial_Select drops the
    ''' filter and copies every row in Tb123.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Insert Into Tb123 ( "
        ' The insert column list is the _Insert_Header list with ",Col2477" removed and Col2477
        ' added at the end. The select list below goes through the same transformation, so the
        ' positions of the two lists match and Col2477 is the one column that takes a new value.
        _DB._StrSql &= ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2477", "").ToLower & ",Col2477 )"

        _DB._StrSql &= " Select " & ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2477", "").ToLower & ","
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' Encrypted form: the new header id is converted to nvarchar and encrypted, so it is
            ' stored like the other encrypted Col2477 values.
            _DB._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _DB._StrSql &= "Tb123"
            If _Nserial_Select <> -1 Then
                ' The source rows are chosen by comparing the decrypted Col2477 with the bound
                ' @ID_TbHFormAzKarOftadegi.
                _DB._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2477", "ID_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
                _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                _DB._lstParameterValue.Add(_Nserial_Select)
            End If

        Else
            ' Plain form: the new header id is written into the select list as a numeric literal.
            _DB._StrSql &= _Nserial_Insert & " From "
            _DB._StrSql &= "Tb123"
            If _Nserial_Select <> -1 Then
                _DB._StrSql &= " where Col2477=@ID_TbHFormAzKarOftadegi"
                _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                _DB._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        ' The outcome comes from _InsertData_Escaler.
        Return _DB._InsertData_Escaler
    End Function
    ''' <summary>
    ''' Like _Insert_All, but the source rows are those whose Col2477 appears in Tb34.Col2433 for
    ''' the Tb34 rows whose Col845 matches _Nserial_Select. Passing -1 copies every Tb123 row.
    ''' </summary>
    Public Function _Insert_All_For_BedehiKosor(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "", Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580) As Long
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Insert Into Tb123 ( "
        _DB._StrSql &= ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2477", "").ToLower & ",Col2477 )"

        _DB._StrSql &= " Select " & ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header).Replace(",Col2477", "").ToLower & ","
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _DB._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _DB._StrSql &= "Tb123"
            If _Nserial_Select <> -1 Then
                ' The subquery returns Col2433 values from Tb34, and the decrypted Col2477 of each
                ' Tb123 row is tested against that set.
                _DB._StrSql &= " where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2477)) in ( "
                _DB._StrSql &= " Select Col2433 From Tb34"
                _DB._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition)
                _DB._StrSql &= " ) "
                _DB._lstParameterName.Add("@ID_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_Nserial_Select)
            End If

        Else
            _DB._StrSql &= _Nserial_Insert & " From "
            _DB._StrSql &= "Tb123"
            If _Nserial_Select <> -1 Then
                ' Plain form of the same subquery filter, using raw Col2477 and raw Col845.
                _DB._StrSql &= " where Col2477 in ( "
                _DB._StrSql &= " Select Col2433 From Tb34"
                _DB._StrSql &= " where Col845=@ID_TbHBedehiKosor"
                _DB._StrSql &= " ) "
                _DB._lstParameterName.Add("@ID_TbHBedehiKosor")
                _DB._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        Return _DB._InsertData_Escaler()
    End Function
    ''' <summary>
    ''' Copies the row selected by _info._ID_TbItemHokmFormAzKarOftadegi into a new Tb123 row.
    ''' Columns from the _Copy list keep their source values, while Col2477 and Col2479 can be
    ''' overridden when nonzero in _info. Returns the result of _InsertData.
    ''' </summary>
    Public Function _Copy(ByVal _info As ClsTbItemHokmFormAzKarOftadegiData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim _DB As New ClsDataBase
        ' Fields and values start as the same _Copy list, so each of those columns is selected
        ' from the source row into itself.
        Dim _StrFields As String = ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _StrValues As String = ClsTbItemHokmFormAzKarOftadegiData._GetSqlCommand(ClsGlobal._Type_Value_Return._Copy)
        Dim _str_Where As String = String.Empty
        If ((_Var_TypeDataBase = ClsGlobal._TypeDataBase.None)) And
            (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            With _info
                ' The comma is added only when the list already has entries, which covers an empty
                ' _Copy list. Each override is appended to both lists so that positions stay
                ' matched.
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If _StrFields <> String.Empty Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    _StrFields &= "Col2477"
                    ' Encrypted form: the new Col2477 value is bound as a parameter and encrypted
                    ' in the select list.
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHFormAzKarOftadegi", "ID_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If _StrFields <> String.Empty Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    _StrFields &= "Col2479"
                    _StrValues &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbItemHokmFormAzKarOftadegi_Transfer", "ID_TbItemHokmFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                ' The source row is chosen by comparing the decrypted Col2477 with
                ' @ID_TbItemHokmFormAzKarOftadegi, which is bound after the branches.
                _str_Where = " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2477", "ID_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
            End With

        Else
            With _info
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If _StrFields <> String.Empty Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    _StrFields &= "Col2477"
                    ' Plain form: the override values are written into the select list as
                    ' literals, so no parameter is added for them here.
                    _StrValues &= CStr(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If _StrFields <> String.Empty Then
                        _StrFields &= ","
                        _StrValues &= ","
                    End If
                    _StrFields &= "Col2479"
                    _StrValues &= CStr(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                ' The plain where clause compares raw Col2477 with the same
                ' @ID_TbItemHokmFormAzKarOftadegi parameter.
                _str_Where = " where Col2477=@ID_TbItemHokmFormAzKarOftadegi"
            End With

        End If
        ' The insert column list and the select list are joined into one INSERT ... SELECT over
        ' Tb123.
        With _DB
            ._StrSql = "Insert Into Tb123 ( " & _StrFields & ")"
            ._StrSql &= "Select " & _StrValues & " From Tb123"
            ._StrSql &= _str_Where
        End With
        ' Binds the source selector used by either where clause; both forms name the same
        ' parameter.
        _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi")
        _DB._lstParameterValue.Add(_info._ID_TbItemHokmFormAzKarOftadegi)
        Return _DB._InsertData(_Var_TypeDataBase, _StrPath)

    End Function

    ''' <summary>
    ''' Updates the Tb123 row whose Col2478 equals _info._ID_TbItemHokmFormAzKarOftadegi, setting
    ''' only the columns that _info marks as given. The form is chosen from
    ''' ClsGlobal._Current_DataBase alone. When no column qualifies, the function reaches its end
    ''' without a Return, gives the Boolean default False, and sends nothing to the database.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbItemHokmFormAzKarOftadegiData.InfoTable) As Boolean
        Dim _DB As New ClsDataBase
        _DB._StrSql = "Update Tb123 Set "
        ' Becomes True at the first Set entry. Later entries are then preceded by a comma, and the
        ' final step decides from it whether to run at all.
        Dim Flag_Comma As Boolean = False
        With _info
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    Flag_Comma = True
                    ' The helper yields "Col2473=" with an EncryptByPassPhrase expression over the
                    ' parameter, so the stored value stays encrypted.
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2473", "CodePardakht_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2475", "FiNew_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2476", "FiOld_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)
                End If
                ' A score is written unless it is zero and its marker is _No. Any other marker
                ' value, not only _Yes, forces the write. For example, a 0 score with marker _Yes
                ' stores 0, while a 0 score with marker _No leaves the column untouched.
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Or Not ._Update_ScoreNew_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    ' As in _Insert, "/" becomes "." before the text is encrypted, and
                    ' exponent-form values are first expanded to plain decimal text below.
                    _DB._StrSql &= "Col2481=" & "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreNew_TbItemHokmFormAzKarOftadegi,'/','.')))"
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    If Not CStr(._ScoreNew_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        For i As Integer = 1 To CInt((._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        _Value &= ._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Or Not ._Update_ScoreOld_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2482=" & "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max), REPLACE(@ScoreOld_TbItemHokmFormAzKarOftadegi,'/','.')))"
                    _DB._lstParameterName.Add("@ScoreOld_TbItemHokmFormAzKarOftadegi")
                    If Not CStr(._ScoreOld_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreOld_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        For i As Integer = 1 To CInt((._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        _Value &= ._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2477", "ID_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If

                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2479", "ID_TbItemHokmFormAzKarOftadegi_Transfer", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                ' An empty description is written only when its marker is _Yes, which lets a
                ' caller clear Col2480 on purpose.
                If ._Sharh_TbItemHokmFormAzKarOftadegi <> String.Empty Or ._Update_Sharh_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2480", "Sharh_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi)
                End If

                ' Flags follow the _Yes-only rule. False is written only when marked, which is
                ' stricter than the score rule above.
                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2483", "IsGhanon_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2484", "IsOptions_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2485", "IsMisarel_TbItemHokmFormAzKarOftadegi", ClsGlobal._TypeItem._Update_Value)
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If
            Else
                ' Plain form: every Set entry binds the parameter directly to the raw column.
                If ._CodePardakht_TbItemHokmFormAzKarOftadegi <> 0 Then
                    Flag_Comma = True
                    _DB._StrSql &= "Col2473=@CodePardakht_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@CodePardakht_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._CodePardakht_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiNew_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2475=@FiNew_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiNew_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiNew_TbItemHokmFormAzKarOftadegi)
                End If
                If ._FiOld_TbItemHokmFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2476=@FiOld_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@FiOld_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._FiOld_TbItemHokmFormAzKarOftadegi)
                End If
                If ._ScoreNew_TbItemHokmFormAzKarOftadegi <> 0 Or Not ._Update_ScoreNew_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    ' The score is stored as numeric(18,11) after "/" is replaced with ".". The
                    ' exponent expansion below keeps the text convertible.
                    _DB._StrSql &= "Col2481=CONVERT(numeric(18,11),REPLACE(@ScoreNew_TbItemHokmFormAzKarOftadegi,'/','.'))"
                    _DB._lstParameterName.Add("@ScoreNew_TbItemHokmFormAzKarOftadegi")
                    If Not CStr(._ScoreNew_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreNew_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        For i As Integer = 1 To CInt((._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        _Value &= ._ScoreNew_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ScoreOld_TbItemHokmFormAzKarOftadegi <> 0 Or Not ._Update_ScoreOld_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2482=CONVERT(numeric(18,11),REPLACE(@ScoreOld_TbItemHokmFormAzKarOftadegi,'/','.'))"
                    _DB._lstParameterName.Add("@ScoreOld_TbItemHokmFormAzKarOftadegi")
                    If Not CStr(._ScoreOld_TbItemHokmFormAzKarOftadegi).Contains("E") Then
                        _DB._lstParameterValue.Add(._ScoreOld_TbItemHokmFormAzKarOftadegi)
                    Else
                        Dim _Value As String = "0."
                        For i As Integer = 1 To CInt((._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(1)) * -1 - 1)
                            _Value &= "0"
                        Next
                        _Value &= ._ScoreOld_TbItemHokmFormAzKarOftadegi.ToString.Split("E")(0).Replace(".", "").Replace("/", "").ToLower
                        _DB._lstParameterValue.Add(_Value)
                    End If
                End If
                If ._ID_TbHFormAzKarOftadegi <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2477=@ID_TbHFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._ID_TbHFormAzKarOftadegi)
                End If
                If ._ID_TbItemHokmFormAzKarOftadegi_Transfer <> 0 Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2479=@ID_TbItemHokmFormAzKarOftadegi_Transfer"
                    _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi_Transfer")
                    _DB._lstParameterValue.Add(._ID_TbItemHokmFormAzKarOftadegi_Transfer)
                End If
                If ._Sharh_TbItemHokmFormAzKarOftadegi <> String.Empty Or ._Update_Sharh_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2480=@Sharh_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@Sharh_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._Sharh_TbItemHokmFormAzKarOftadegi)
                End If

                If ._IsGhanon_TbItemHokmFormAzKarOftadegi Or ._Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2483=@IsGhanon_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsGhanon_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsGhanon_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsOptions_TbItemHokmFormAzKarOftadegi Or ._Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2484=@IsOptions_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsOptions_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsOptions_TbItemHokmFormAzKarOftadegi)
                End If
                If ._IsMisarel_TbItemHokmFormAzKarOftadegi Or ._Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._Yes Then
                    If Flag_Comma Then
                        _DB._StrSql &= ","
                    End If
                    Flag_Comma = True
                    _DB._StrSql &= "Col2485=@IsMisarel_TbItemHokmFormAzKarOftadegi"
                    _DB._lstParameterName.Add("@IsMisarel_TbItemHokmFormAzKarOftadegi")
                    _DB._lstParameterValue.Add(._IsMisarel_TbItemHokmFormAzKarOftadegi)
                End If

            End If
        End With
        ' The row selector and its parameter are added only when at least one column is being set,
        ' so an empty Set list never reaches _ExecuteData.
        If Flag_Comma Then
            _DB._StrSql &= " Where Col2478=@ID_TbItemHokmFormAzKarOftadegi"
            _DB._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi")
            _DB._lstParameterValue.Add(_info._ID_TbItemHokmFormAzKarOftadegi)
            Return _DB._ExecuteData()
        End If
    End Function
    ''' <summary>
    ''' Deletes the single Tb123 row whose Col2478 equals nserial. Col2478 is compared raw in every
    ''' database mode, so there is no encrypted branch, and the result is whatever _ExecuteData
    ''' returns.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean
        Dim _DB As New ClsDataBase
        With _DB
            ._StrSql &= " Delete From Tb123"
            ._StrSql &= " Where Col2478=@ID_TbItemHokmFormAzKarOftadegi"
            ._lstParameterName.Add("@ID_TbItemHokmFormAzKarOftadegi")
            ._lstParameterValue.Add(nserial)
            Return ._ExecuteData()
        End With
    End Function
    ''' <summary>
    ''' Deletes every Tb123 row whose Col2477 equals nserial and returns the _ExecuteData result. A
    ''' value that matches no row deletes nothing.
    ''' </summary>
    Public Function _Delete_All(ByVal nserial As Long) As Boolean
        Dim _DB As New ClsDataBase
        With _DB
            ._StrSql &= " Delete From Tb123"
            ' In the encrypted modes the helper builds a condition on the decrypted Col2477.
            ' Elsewhere the raw column is compared. Both forms bind the same
            ' @ID_TbHFormAzKarOftadegi parameter.
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col2477", "ID_TbHFormAzKarOftadegi", ClsGlobal._TypeItem._Select_Condition)
            Else
                ._StrSql &= " Where Col2477=@ID_TbHFormAzKarOftadegi"
            End If
            ._lstParameterName.Add("@ID_TbHFormAzKarOftadegi")
            ._lstParameterValue.Add(nserial)
            Return ._ExecuteData()
        End With

    End Function
    ''' <summary>
    ''' Deletes the same set of rows as _Delete_All, matched on Col2477, but nserial is written into
    ''' the SQL text as a number instead of being bound, so no parameters are added.
    ''' </summary>
    Public Function _Delete_All_TbHFormAzKarOftadegi(ByVal nserial As Long) As Boolean
        Dim _DB As New ClsDataBase
        With _DB
            ._StrSql &= " Delete From Tb123"
            If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
                ' In the encrypted modes, Col2477 is decrypted and converted to nvarchar, then
                ' compared with the numeric literal appended below.
                ._StrSql &= " Where convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2477))"
            Else
                ._StrSql &= " Where Col2477"
            End If
            ' nserial is a Long, so only digits and an optional minus sign can enter the statement
            ' text here.
            ._StrSql &= "=" & nserial
            Return ._ExecuteData()
        End With

    End Function
End Class
