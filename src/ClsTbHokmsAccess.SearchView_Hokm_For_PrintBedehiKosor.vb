' Builds and runs one SQL Server query that fills a ClsTbHBedehiKosor_Hokm_PrintView for printing.
' The query's shape depends on _Selected_BedehiKosor_For_Print and on the current database type.
' Under Network or Local_SqlExperss every stored column is read through DecryptByPassPhrase with
' ClsDataBase._Keys, while under any other type the same columns are compared as stored. For the
' three GhirRasmi kinds (and Jebhe_27 on the plain path) the query reads a filtered Tb34 subquery
' whose hokm ids must appear in a Tb31 subquery, and inner-joins it to per-hokm sums of Col369
' taken from Tb35. For Estesnaii the Tb31 condition is handed to _Create_Temp_View_Hokm or
' _Create_Temp_View_Hokm_Local, whose returned text becomes the query. Filter text builds up in
' _strWhere, parameter names and values build up in ClsDataBase's two parallel lists, and
' _ReadData finally runs _StrSql with them.
Imports System.Drawing.Imaging
Imports System.Data.Common
Imports Janus.Windows.GridEX
Imports System.Text.RegularExpressions

Partial Public Class ClsTbHokmsAccess


#Region "|><  Print View For Bedehi"
#Region "|-> Get View"
    ''' <summary>
    ''' Returns whatever _ReadData produces from the SQL assembled below. _lst holds Long ids that
    ''' are written straight into the SQL text as IN lists, not as parameters, and they filter
    ''' Col845 and Col295. When _lst is Nothing or has no elements, no IN condition is added
    ''' anywhere and only the fields of _info narrow the rows. Numeric fields of _info equal to 0
    ''' and text fields equal to String.Empty mean "no filter", so a real value of 0 cannot be
    ''' searched for.
    ''' </summary>
    Public Function _SearchView_Hokm_For_PrintBedehiKosor(ByVal _info As ClsTbHBedehiKosor_Hokm_PrintView.infoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _lst_prs As List(Of Long) = Nothing) As ClsTbHBedehiKosor_Hokm_PrintView


        ' _Where_Class carries the SQL text in _StrSql and the parameters in _lstParameterName and
        ' _lstParameterValue. The two lists pair up by index, which is why each Add of a name sits
        ' beside the Add of its value on one line. Adding one without the other would shift every
        ' later pair.
        Dim _Where_Class As New ClsDataBase
        Dim _strWhere As String = String.Empty
        ' Loop indexes for the IN lists. Each loop starts at 1 because element 0 is written before
        ' the loop without a leading comma.
        Dim x As Integer = 0
        Dim xx As Integer = 0
        Dim y As Integer = 0
        Dim yy As Integer = 0
        Dim z As Integer = 0
        Dim zz As Integer = 0
        Dim zzz As Integer = 0

        ' Nothing in this method writes to _info or _info_X, so the tests on _info in the
        ' Estesnaii arms and the values read from _info_X agree.
        Dim _info_X As ClsTbHBedehiKosor_Hokm_PrintView.infoTable = _info


        ' Both of these database types keep the columns encrypted, so every condition and selected
        ' value below goes through DecryptByPassPhrase. The Else branch writes the same logic
        ' against plain columns.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

            ' These three kinds share one query shape and differ only in the Col302 test inside
            ' the Tb31 subquery. Jebhe_27 and Estesnaii are handled by the ElseIf arms that
            ' follow.
            If _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi Or _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat Or _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam Then

                ' The outer select list comes from _GetSqlCommand with _Select_Header, and the
                ' inner one comes from _Select_Source_By_DecryptByPassPhrase. The inner subquery
                ' is later aliased Tb34, so the outer list reads the columns the inner list
                ' produces.
                _Where_Class._StrSql = " Select " & ClsTbHBedehiKosor_Hokm_PrintView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header, _info_X._Selected_BedehiKosor_For_Print) & " From "

                _Where_Class._StrSql &= " ( "
                _Where_Class._StrSql &= " Select " & ClsTbHBedehiKosor_Hokm_PrintView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _info_X._Selected_BedehiKosor_For_Print) & " From Tb34"

                ' The DtEjra filter applies only when _Selection is None; any other Selection
                ' value leaves the date unfiltered. It is the first condition that can be written,
                ' so it needs no " and " prefix.
                If _info_X._DtEjra <> String.Empty And _info_X._Selection = ClsTbHBedehiKosor_Hokm_PrintView.Selection.None Then
                    ' The helper's second argument matches the parameter name added next. The
                    ' plain branch writes the same test as Col332=@DtEjra.
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col332", "DtEjra", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@DtEjra") : _Where_Class._lstParameterValue.Add(_info_X._DtEjra)
                End If

                If _info_X._ID_TBPrs <> 0 Then
                    ' Adds " and " only when a condition already precedes it. For example, with
                    ' only Goroh=5 and Post=2 set, the text becomes the Goroh test, then " and ",
                    ' then the Post test, with no stray connector at the start.
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col365", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@Id_TbPrs") : _Where_Class._lstParameterValue.Add(_info_X._ID_TBPrs)
                End If
                ' Text filters such as DtSodor, Reshte_Madrak and SnHokm count as unset only when
                ' they equal String.Empty. Any other text, even blank spaces, adds a condition.
                If _info_X._DtSodor <> String.Empty Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col333", "DtSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@DtSodor") : _Where_Class._lstParameterValue.Add(_info_X._DtSodor)
                End If
                If _info_X._Goroh <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col334", "Goroh", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@Goroh") : _Where_Class._lstParameterValue.Add(_info_X._Goroh)
                End If
                If _info_X._Madrak <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col337", "Madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@Madrak") : _Where_Class._lstParameterValue.Add(_info_X._Madrak)
                End If
                If _info_X._TypeEstekhdam <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col351", "TypeEstekhdam", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@TypeEstekhdam") : _Where_Class._lstParameterValue.Add(_info_X._TypeEstekhdam)
                End If
                If _info_X._Post <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col336", "Post", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@Post") : _Where_Class._lstParameterValue.Add(_info_X._Post)
                End If
                If _info_X._RASTEH <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col340", "RASTEH", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@RASTEH") : _Where_Class._lstParameterValue.Add(_info_X._RASTEH)
                End If
                If _info_X._Reshte_Madrak <> String.Empty Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col338", "Reshte_Madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@Reshte_Madrak") : _Where_Class._lstParameterValue.Add(_info_X._Reshte_Madrak)

                End If
                If _info_X._Reshteh_Shoghli <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col341", "Reshteh_Shoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@Reshteh_Shoghli") : _Where_Class._lstParameterValue.Add(_info_X._Reshteh_Shoghli)

                End If
                If _info_X._Rotbe <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    ' The name given to the helper is RotbeShoghli, matching the @RotbeShoghli
                    ' parameter added next rather than the field _Rotbe. Keep the two names in
                    ' step if either is renamed.
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col335", "RotbeShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@RotbeShoghli") : _Where_Class._lstParameterValue.Add(_info_X._Rotbe)
                End If

                If _info_X._TypeHokm <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col345", "TypeHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@TypeHokm") : _Where_Class._lstParameterValue.Add(_info_X._TypeHokm)
                End If

                If _info_X._SnHokm <> String.Empty Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col349", "SnHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@SnHokm") : _Where_Class._lstParameterValue.Add(_info_X._SnHokm)
                End If
                If _info_X._Taahol <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col348", "Taahol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@Taahol") : _Where_Class._lstParameterValue.Add(_info_X._Taahol)
                End If
                ' This single-id filter and the _lst filter on Col845 further down are joined with
                ' " and ", so when both are given a row must satisfy both.
                If _info_X._ID_TbHBedehiKosor <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col845", "ID_TbHBedehiKosor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    _Where_Class._lstParameterName.Add("@ID_TbHBedehiKosor") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHBedehiKosor)
                End If
                If _info_X._ID_TbHokms <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    ' The @Id_TbHokms parameter added here is also used by the Tb35 condition
                    ' further down. That later condition adds no parameter of its own.
                    _strWhere &= "Col364=@Id_TbHokms"
                    _Where_Class._lstParameterName.Add("@Id_TbHokms") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHokms)
                End If

                ' Builds "in ( a,b,c)" from the list. For example, {7,9,12} gives "in ( 7,9,12)".
                ' The decrypted text is compared with integer literals, so SQL Server converts it
                ' to a number for the comparison.
                If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb34.Col845)) in ( " & _lst(0)
                    For x = 1 To _lst.Count - 1
                        _strWhere &= "," & _lst(x)
                    Next
                    _strWhere &= ")"
                End If

                _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                _strWhere &= "Col364 in ("

                ' A Tb34 row is kept only if its Col364 is among the decrypted Col2289 values of
                ' the Tb31 rows that pass the Col302 test and the list and Col295 tests below.
                _strWhere &= "  Select " & ClsGlobal._GetString_DecryptByPassPhrase("Col2289", "ID_TbHokms", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " From "
                _strWhere &= "Tb31 Where "
                If _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi Then
                    _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 14
                    _strWhere &= " and "
                    _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 13
                    _strWhere &= " and "
                    _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 19

                    _strWhere &= " and "
                    _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 2

                    _strWhere &= " and "
                    _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 3

                ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat Then
                    _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & 3

                ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam Then
                    _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & 2

                End If


                ' The same _lst also narrows Tb31 through Col295, so each listed id must match on
                ' both the Tb34 side (Col845) and the Tb31 side.
                If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                    _strWhere &= " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & _lst(0)
                    For y = 1 To _lst.Count - 1
                        _strWhere &= "," & _lst(y)
                    Next
                    _strWhere &= ")"
                End If

                ' Col845 is unqualified inside a subquery over Tb31. SQL Server resolves it
                ' against Tb31 first and otherwise against the outer Tb34 row, which would tie
                ' each Tb31 row to the Tb34 row being tested.
                _strWhere &= " and "
                _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col295))="

                _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col845))"

                _strWhere &= ")"


                ' Closes the inner select and names it Tb34. The outer select list and the join
                ' condition below both refer to that alias.
                _Where_Class._StrSql &= IIf(_strWhere = String.Empty, String.Empty, " Where ") & _strWhere
                _Where_Class._StrSql &= ") as Tb34"

                ' Cleared so the Tb35 subquery collects its own conditions. The parameter lists
                ' are not cleared, since one statement shares them all.
                _strWhere = String.Empty


                ' Joins each Tb34 row to the total of Col369 over the Tb35 rows with the same hokm
                ' id. Because this is an inner join, Tb34 rows without any Tb35 row drop out of
                ' the result.
                _Where_Class._StrSql &= " inner join "
                _Where_Class._StrSql &= "(Select Id_TbHokms"
                _Where_Class._StrSql &= ",Sum(Coalesce(FiNew,0)) as Sum_Fi_Hokm From ( "
                _Where_Class._StrSql &= "Select " & ClsGlobal._GetString_DecryptByPassPhrase("Col371", "Id_TbHokms", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                ' A missing value counts as '0' before conversion to numeric(18,0). For example,
                ' rows of "1500", NULL and "2500" sum to 4000. Text that cannot be converted makes
                ' SQL Server raise an error for the whole query.
                _Where_Class._StrSql &= ",convert(numeric(18,0), coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col369)),'0')) as FiNew"

                _Where_Class._StrSql &= " from Tb35"


                If _info_X._ID_TbHokms <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= ClsGlobal._GetString_DecryptByPassPhrase("Col371", "Id_TbHokms", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                End If

                ' With a non-empty _lst, the Tb35 rows are limited to hokm ids from the same Tb31
                ' subquery as above, repeating its Col302 rules. Without a list, only the inner
                ' join limits which sums reach the result.
                If IsNothing(_lst) = False Then
                    If _lst.Count <> 0 Then

                        _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                        _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col371)) in ("

                        _strWhere &= "  Select " & ClsGlobal._GetString_DecryptByPassPhrase("Col2289", "ID_TbHokms", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " From "
                        _strWhere &= "Tb31 Where "

                        If _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi Then
                            _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 14
                            _strWhere &= " and "
                            _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 13
                            _strWhere &= " and "
                            _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 19
                            _strWhere &= " and "
                            _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 2
                            _strWhere &= " and "
                            _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))<>" & 3

                        ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat Then

                            _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & 3

                        ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam Then

                            _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & 2
                        End If
                        If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                            _strWhere &= " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & _lst(0)
                            For y = 1 To _lst.Count - 1
                                _strWhere &= "," & _lst(y)
                            Next
                            _strWhere &= ")"
                        End If
                        _strWhere &= ")"
                    End If
                End If

                _Where_Class._StrSql &= IIf(_strWhere = String.Empty, String.Empty, " Where ") & _strWhere

                _Where_Class._StrSql &= ") as tab "


                ' Groups by the Id_TbHokms alias produced by the derived table "tab", which gives
                ' one total per hokm.
                _Where_Class._StrSql &= " Group by "
                _Where_Class._StrSql &= "Id_TbHokms"

                _Where_Class._StrSql &= ") as Tb35 on "


                _strWhere = String.Empty

                ' The join needs the Tb34 derived table to expose an Id_TbHokms column through
                ' _GetSqlCommand's source list; otherwise this join has nothing to match on.
                _Where_Class._StrSql &= "Tb34.Id_TbHokms="
                _Where_Class._StrSql &= "Tb35.Id_TbHokms"

            ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Jebhe_27 Then

            ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Estesnaii Then


                ' Only parameter pairs are added here, and no condition text is written for them
                ' in this method. _Create_Temp_View_Hokm receives _Where_Class together with these
                ' lists.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    _Where_Class._lstParameterName.Add("@ID_TbHBedehiKosor") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHBedehiKosor)
                End If
                If _info._ID_TBPrs <> 0 Then
                    _Where_Class._lstParameterName.Add("@Id_TbPrs") : _Where_Class._lstParameterValue.Add(_info_X._ID_TBPrs)
                End If
                If _info._ID_TbHokms <> 0 Then
                    _Where_Class._lstParameterName.Add("@Id_TbHokms") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHokms)
                End If
                If _info._TypeHokm <> 0 Then
                    _Where_Class._lstParameterName.Add("@TypeHokm") : _Where_Class._lstParameterValue.Add(_info_X._TypeHokm)
                End If


                ' _strWhere is still empty at this point, so nothing is added and the Col364
                ' condition starts the text.
                _strWhere &= IIf(_strWhere = String.Empty, String.Empty, " and ")


                ' The condition passed on keeps only hokm ids whose Tb31 row has a decrypted
                ' Col302 equal to 14, narrowed by _lst on Col295 when a list is given.
                _strWhere &= "Col364 in ("

                _strWhere &= "  Select " & ClsGlobal._GetString_DecryptByPassPhrase("Col2289", "ID_TbHokms", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " From "
                _strWhere &= "Tb31 Where "
                _strWhere &= "convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col302))=" & 14

                If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                    _strWhere &= " and convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb31.Col295)) in ( " & _lst(0)
                    For zzz = 1 To _lst.Count - 1
                        _strWhere &= "," & _lst(zzz)
                    Next
                    _strWhere &= ")"
                End If

                _strWhere &= ")"


                ' Appends the SQL text returned by _Create_Temp_View_Hokm, which receives the
                ' condition built above as its last argument, to _StrSql.
                _Where_Class._StrSql &= _Create_Temp_View_Hokm(CStr(0), _Where_Class, String.Empty, String.Empty, _lst, True, _strWhere)

            End If

        Else
            ' The plain path also handles Jebhe_27 with the same shape as the GhirRasmi kinds, and
            ' every column is compared directly without decryption.
            If _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi Or _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat Or _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam Or _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Jebhe_27 Then

                _Where_Class._StrSql &= " Select " & ClsTbHBedehiKosor_Hokm_PrintView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header, _info_X._Selected_BedehiKosor_For_Print) & " From "

                _Where_Class._StrSql &= " ( "
                ' Uses _Select_Source_By_Caption instead of the decrypting source list. The outer
                ' header list is the same kind as in the encrypted branch.
                _Where_Class._StrSql &= " Select " & ClsTbHBedehiKosor_Hokm_PrintView._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, _info_X._Selected_BedehiKosor_For_Print) & " From Tb34"

                ' The filters below mirror the encrypted branch field for field, with the same
                ' parameter names. This keeps the caller's info object usable on either database
                ' type.
                If _info_X._DtEjra <> String.Empty And _info_X._Selection = ClsTbHBedehiKosor_Hokm_PrintView.Selection.None Then
                    _strWhere &= "Col332=@DtEjra"
                    _Where_Class._lstParameterName.Add("@DtEjra") : _Where_Class._lstParameterValue.Add(_info_X._DtEjra)
                End If

                If _info_X._ID_TBPrs <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col365=@Id_TbPrs"
                    _Where_Class._lstParameterName.Add("@Id_TbPrs") : _Where_Class._lstParameterValue.Add(_info_X._ID_TBPrs)
                End If
                If _info_X._DtSodor <> String.Empty Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col333=@DtSodor"
                    _Where_Class._lstParameterName.Add("@DtSodor") : _Where_Class._lstParameterValue.Add(_info_X._DtSodor)
                End If
                If _info_X._Goroh <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col334=@Goroh"
                    _Where_Class._lstParameterName.Add("@Goroh") : _Where_Class._lstParameterValue.Add(_info_X._Goroh)
                End If
                If _info_X._Madrak <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col337=@Madrak"
                    _Where_Class._lstParameterName.Add("@Madrak") : _Where_Class._lstParameterValue.Add(_info_X._Madrak)
                End If
                If _info_X._TypeEstekhdam <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col351=@TypeEstekhdam"
                    _Where_Class._lstParameterName.Add("@TypeEstekhdam") : _Where_Class._lstParameterValue.Add(_info_X._TypeEstekhdam)
                End If

                If _info_X._Post <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col336=@Post"
                    _Where_Class._lstParameterName.Add("@Post") : _Where_Class._lstParameterValue.Add(_info_X._Post)
                End If
                If _info_X._RASTEH <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col340=@RASTEH"
                    _Where_Class._lstParameterName.Add("@RASTEH") : _Where_Class._lstParameterValue.Add(_info_X._RASTEH)
                End If
                If _info_X._Reshte_Madrak <> String.Empty Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col338=@Reshte_Madrak"
                    _Where_Class._lstParameterName.Add("@Reshte_Madrak") : _Where_Class._lstParameterValue.Add(_info_X._Reshte_Madrak)

                End If
                If _info_X._Reshteh_Shoghli <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col341=@Reshteh_Shoghli"
                    _Where_Class._lstParameterName.Add("@Reshteh_Shoghli") : _Where_Class._lstParameterValue.Add(_info_X._Reshteh_Shoghli)

                End If
                If _info_X._Rotbe <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col335=@RotbeShoghli"
                    _Where_Class._lstParameterName.Add("@RotbeShoghli") : _Where_Class._lstParameterValue.Add(_info_X._Rotbe)
                End If

                If _info_X._TypeHokm <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col345=@TypeHokm"
                    _Where_Class._lstParameterName.Add("@TypeHokm") : _Where_Class._lstParameterValue.Add(_info_X._TypeHokm)
                End If

                If _info_X._SnHokm <> String.Empty Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col349=@SnHokm"
                    _Where_Class._lstParameterName.Add("@SnHokm") : _Where_Class._lstParameterValue.Add(_info_X._SnHokm)
                End If
                If _info_X._Taahol <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col348=@Taahol"
                    _Where_Class._lstParameterName.Add("@Taahol") : _Where_Class._lstParameterValue.Add(_info_X._Taahol)
                End If
                If _info_X._ID_TbHBedehiKosor <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col845=@ID_TbHBedehiKosor"
                    _Where_Class._lstParameterName.Add("@ID_TbHBedehiKosor") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHBedehiKosor)
                End If
                If _info_X._ID_TbHokms <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col364=@Id_TbHokms"
                    _Where_Class._lstParameterName.Add("@Id_TbHokms") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHokms)
                End If

                _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                _strWhere &= "Col364 in ("

                _strWhere &= "  Select Col2289 From "
                _strWhere &= "Tb31 Where "

                ' The Col302 rules match the encrypted branch: GhirRasmi excludes 14, 13, 19, 3
                ' and 2, Nehzat keeps 3 and Nezam keeps 2. Jebhe_27 (the combatants' forms) keeps
                ' the war-zone rows, 13.
                If _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi Then
                    _strWhere &= "Col302<>" & 14
                    _strWhere &= " AND "
                    _strWhere &= "Col302<>" & 13
                    _strWhere &= " AND "
                    _strWhere &= "Col302<>" & 19
                    _strWhere &= " AND "
                    _strWhere &= "Col302<>" & 3
                    _strWhere &= " AND "
                    _strWhere &= "Col302<>" & 2

                ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat Then
                    _strWhere &= "Col302=" & 3

                ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam Then
                    _strWhere &= "Col302=" & 2

                ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Jebhe_27 Then
                    ' Jebhe_27 compares Col302 with a parameter holding the integer value of
                    ' ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27, not with a literal written into
                    ' the text.
                    _strWhere &= "Col302=@Type_Jebhe_27"
                    _Where_Class._lstParameterName.Add("@Type_Jebhe_27") : _Where_Class._lstParameterValue.Add(CInt(ClsGlobal._TypeGovahiBedehiKosor._Jebhe_27))

                End If

                ' At this point _strWhere already ends inside the Tb31 subquery after a Col302
                ' test, so the IIf always adds " and ".
                If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    ' The list ids are written as integer literals, with Col295 compared as
                    ' stored. For example, {4,8} gives "Tb31.Col295 in ( 4,8)".
                    _strWhere &= "Tb31.Col295 in ( " & _lst(0)
                    For zz = 1 To _lst.Count - 1
                        _strWhere &= "," & _lst(zz)
                    Next
                    _strWhere &= ")"
                End If

                ' This relies on a Col302 condition having been written above, which the
                ' check of the four kinds guarantees.
                _strWhere &= " and "
                ' Col845 is unqualified inside the Tb31 subquery. SQL Server resolves it against
                ' Tb31 first and otherwise against the outer Tb34 row.
                _strWhere &= "Col295="
                _strWhere &= "Col845"

                _strWhere &= ")"

                _Where_Class._StrSql &= IIf(_strWhere = String.Empty, String.Empty, " Where ") & _strWhere
                _Where_Class._StrSql &= ") as Tb34"

                _strWhere = String.Empty


                ' Same per-hokm sum of Col369 as in the encrypted branch, read without decryption.
                ' Missing values count as '0', and it is an inner join.
                _Where_Class._StrSql &= " inner join "
                _Where_Class._StrSql &= "(Select Id_TbHokms"
                _Where_Class._StrSql &= ",Sum(Coalesce(FiNew,0)) as Sum_Fi_Hokm From ( "
                _Where_Class._StrSql &= "Select Col371 as Id_TbHokms"
                _Where_Class._StrSql &= ",convert(numeric(18,0), coalesce(Col369,'0')) as FiNew"

                _Where_Class._StrSql &= " from Tb35"


                If _info_X._ID_TbHokms <> 0 Then
                    _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                    _strWhere &= "Col371=@Id_TbHokms"
                End If

                ' Unlike the encrypted branch, the Tb35 rows here are limited to the Col364 values
                ' of Tb34 rows whose Col345 equals 999 and whose Col845 is in _lst. This is not
                ' the Tb31 subquery used in the encrypted branch.
                If IsNothing(_lst) = False Then
                    If _lst.Count <> 0 Then

                        _strWhere = _strWhere & IIf(_strWhere = String.Empty, String.Empty, " and ")
                        _strWhere &= "Col371 in "

                        _strWhere &= " ( Select Col364 as Id_TbHokms"
                        _strWhere &= " from Tb34"
                        _strWhere &= " where "
                        _strWhere &= "Col345=" & 999

                        _strWhere &= " and "
                        _strWhere &= "Col845 in ( " & _lst(0)
                        For zz = 1 To _lst.Count - 1
                            _strWhere &= "," & _lst(zz)
                        Next
                        _strWhere &= ")"

                        _strWhere &= ")"
                    End If

                End If

                ' Adds " Where " only if an id or list condition was written. Otherwise the Tb35
                ' sums cover every hokm, and the inner join keeps only those matching Tb34.
                _Where_Class._StrSql &= IIf(_strWhere = String.Empty, String.Empty, " Where ") & _strWhere

                _Where_Class._StrSql &= ") as tab "


                _Where_Class._StrSql &= " Group by "
                _Where_Class._StrSql &= "Id_TbHokms"

                _Where_Class._StrSql &= ") as Tb35 on "


                ' Reset once the statement is complete. Only the parameter lists are still needed
                ' by _ReadData.
                _strWhere = String.Empty


                _Where_Class._StrSql &= "Tb34.Id_TbHokms="
                _Where_Class._StrSql &= "Tb35.Id_TbHokms"

            ElseIf _info_X._Selected_BedehiKosor_For_Print = ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Estesnaii Then

                ' As in the encrypted Estesnaii arm, only parameter pairs are recorded here, and
                ' _Where_Class carries them into _Create_Temp_View_Hokm_Local.
                If _info._ID_TbHBedehiKosor <> 0 Then
                    _Where_Class._lstParameterName.Add("@ID_TbHBedehiKosor") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHBedehiKosor)
                End If
                If _info._ID_TBPrs <> 0 Then
                    _Where_Class._lstParameterName.Add("@Id_TbPrs") : _Where_Class._lstParameterValue.Add(_info_X._ID_TBPrs)
                End If
                If _info._ID_TbHokms <> 0 Then
                    _Where_Class._lstParameterName.Add("@Id_TbHokms") : _Where_Class._lstParameterValue.Add(_info_X._ID_TbHokms)
                End If
                If _info._TypeHokm <> 0 Then
                    _Where_Class._lstParameterName.Add("@TypeHokm") : _Where_Class._lstParameterValue.Add(_info_X._TypeHokm)
                End If


                ' _strWhere is empty here, so no connector is added before the Col364 condition.
                _strWhere &= IIf(_strWhere = String.Empty, String.Empty, " and ")


                _strWhere &= "Col364 in ("

                _strWhere &= "  Select Col2289 as ID_TbHokms From "
                _strWhere &= "Tb31 Where "
                ' Keeps hokm ids whose Tb31 row has a plain Col302 equal to 14, the same rule the
                ' encrypted Estesnaii arm applies to the decrypted value.
                _strWhere &= "Col302=" & 14

                If IsNothing(_lst) = False AndAlso _lst.Count <> 0 Then
                    ' Adds the list filter on Col295 as integer literals. For example, {3} gives "
                    ' and Tb31.Col295 in ( 3)".
                    _strWhere &= " and Tb31.Col295 in ( " & _lst(0)
                    For w = 1 To _lst.Count - 1
                        _strWhere &= "," & _lst(w)
                    Next
                    _strWhere &= ")"
                End If

                _strWhere &= ")"

                ' Appends the text returned by _Create_Temp_View_Hokm_Local, which receives _lst
                ' and the condition built above, to _StrSql.
                _Where_Class._StrSql &= _Create_Temp_View_Hokm_Local(CStr(0), _Where_Class, String.Empty, String.Empty, _lst, _lst_TablesTemp, True, _strWhere)

            End If
        End If


        ' Runs _StrSql with the paired parameter lists and returns a new
        ' ClsTbHBedehiKosor_Hokm_PrintView filled by _ReadData.
        Return _Where_Class._ReadData(New ClsTbHBedehiKosor_Hokm_PrintView, ClsGlobal._TypeDataBase.None, "", False)
    End Function

#End Region
#End Region

End Class
