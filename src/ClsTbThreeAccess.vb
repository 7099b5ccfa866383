' Reads and writes Tb25 rows through ClsDataBase. It searches with optional filters, builds a
' joined export view over Tb69, Tb25 and Tb22, inserts, updates, deletes by several keys, and
' copies rows from one header id to another. Each method fills a new ClsDataBase with SQL text and
' two lists of parameter names and values, then passes it to _ReadData, _InsertData or
' _ExecuteData. Most methods choose between two SQL shapes. For Network and Local_SqlExperss, with
' no named target, columns go through DecryptByPassPhrase or EncryptByPassPhrase with the shared
' _Keys passphrase; otherwise columns are compared or assigned directly. A field usually takes
' part only when it is non-zero or non-empty, or when its _Update flag is _Updated._Yes.
Imports System.Data.SqlClient
Imports misarel.ClsTbThree
Imports misarel.ClsGlobal
Imports misarel.ClsDataBase
Imports System.Data.SqlServerCe
''' <summary>
''' Keeps no fields of its own. Every method builds its own ClsDataBase, so calls share only
''' ClsGlobal._Current_DataBase and _Keys.
''' </summary>
Public Class ClsTbThreeAccess

    ''' <summary>
    ''' Returns a ClsTbThree filled with the Tb25 rows that match every filter set in _info, joined
    ''' by AND. A zero number or an empty string means no filter for that field. A non-empty _lst
    ''' limits the rows to those ids. _Var_TypeDataBase and _StrPath name another database, and any
    ''' value other than None also switches to the plain-column shape. Rows come back sorted by
    ''' StartDate_TbThree.
    ''' </summary>
    Public Function _Search(ByVal _info As InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, _
                            Optional _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, _
                            Optional _StrPath As String = "") As ClsTbThree

        ' Holds the SQL text and the name and value lists for this call only; nothing carries over
        ' from earlier calls.
        Dim clsdata As New ClsDataBase
        Dim where As String = String.Empty
        ' Set as soon as the first condition is written, so each later condition knows to put "
        ' and " before itself. At the end it also decides whether a Where clause is appended at
        ' all.
        Dim _Check_where As Boolean = False

        With _info

            ' The decrypting shape is used only when no target database was passed and the current
            ' one is Network or Local_SqlExperss. Any named target, such as Send, goes to the
            ' plain branch even on those servers. This matches _Insert, which writes plain values
            ' whenever a target is named.
            If _Var_TypeDataBase = _TypeDataBase.None And (ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                ' The inner select decrypts each column into a named output column. The outer
                ' query built near the end selects from it by those names and sorts on
                ' StartDate_TbThree, so this column list must produce that name.
                clsdata._StrSql = " Select " & _GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb25"

                ' This is the first possible condition, so no " and " is needed before it. The
                ' helper gets the column and the parameter name without "@". The same name with
                ' "@" is registered next, and its value is added at the same moment, which keeps
                ' every name at the same index as its value.
                If ._Days <> 0 Then
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col190", "Days_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@Days_TbThree")
                    clsdata._lstParameterValue.Add(._Days)
                End If
                ' Skipped in overlap mode (_Select_Date._Hamposhani). In that mode
                ' @EndDate_TbThree holds a yyyymmdd number and is registered by the overlap block,
                ' so adding the raw date here as well would register the name twice with two
                ' different values.
                If ._EndDate <> String.Empty And ._Selected = _Select_Date._None Then

                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col189", "EndDate_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    clsdata._lstParameterValue.Add(._EndDate)
                End If
                If ._Id_TbPrs <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col193", "Id_TbPrs_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                    clsdata._lstParameterValue.Add(._Id_TbPrs)
                End If

                ' In the decrypting shape the transfer id is filtered whenever it is non-zero. The
                ' plain shape filters it only when the target is _TypeDataBase.Send.
                If ._ID_TbThree_Transfer <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col848", "ID_TbThree_Transfer", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@ID_TbThree_Transfer")
                    clsdata._lstParameterValue.Add(._ID_TbThree_Transfer)
                End If

                If ._Months <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col191", "Months_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@Months_TbThree")
                    clsdata._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col187", "Sharhe_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@Sharhe_TbThree")
                    clsdata._lstParameterValue.Add(._Sharhe)
                End If
                ' Same guard as for the end date: in overlap mode the start date becomes a range
                ' bound, not an equality test.
                If ._StartDate <> String.Empty And ._Selected = _Select_Date._None Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col188", "StartDate_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col192", "Years_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@Years_TbThree")
                    clsdata._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbThree <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col2175", "Type_For_Form_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
                    clsdata._lstParameterValue.Add(._Type_For_Form_TbThree)
                End If
                If ._ID_TbH580 <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col815", "ID_TbH580", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@ID_TbH580")
                    clsdata._lstParameterValue.Add(._ID_TbH580)
                End If

                If ._ID_TbUser <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col836", "ID_TbUser", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@ID_TbUser")
                    clsdata._lstParameterValue.Add(._ID_TbUser)

                End If
                ' Zero is a usable filter value here. Setting _Update_AccetedInSanavat_TbThree to
                ' _Updated._Yes adds the condition even when the value is 0, so callers can search
                ' for rows where this column holds 0.
                If ._AccetedInSanavat_TbThree <> 0 Or ._Update_AccetedInSanavat_TbThree = _Updated._Yes Then

                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= _GetString_DecryptByPassPhrase("Col887", "AccetedInSanavat_TbThree", _TypeItem._Select_Condition, False, "", False)
                    clsdata._lstParameterName.Add("@AccetedInSanavat_TbThree")
                    clsdata._lstParameterValue.Add(._AccetedInSanavat_TbThree)
                End If
                ' Overlap mode turns each stored date into an integer yyyymmdd from characters
                ' 1-4, 6-7 and 9-10. Dates must therefore be stored as a four-digit year, a
                ' separator, a two-digit month, a separator and a two-digit day. A row matches
                ' in four cases: it lies within the range; it starts on or before the range
                ' start and ends inside the range; it starts inside the range and ends on or
                ' after the range end; or it starts on or before the range start and ends on or
                ' after the range end.
                If ._Selected = _Select_Date._Hamposhani Then

                    ' Tests the text rather than _Check_where; both agree, because the flag is set
                    ' every time text is appended. Worked example: the range 2020/03/15 to
                    ' 2020/06/30 gives the bounds 20200315 and 20200630. A row from 2020/01/10 to
                    ' 2020/05/01 becomes 20200110 and 20200501 and passes the second case. A row
                    ' from 2020/01/10 to 2020/03/01 ends at 20200301 and fails every case.
                    where = where + IIf(Not where = String.Empty, " And ", String.Empty)
                    _Check_where = True


                    where &= "(( "
                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),9,2)"

                    where &= ">=@StartDate_TbThree"
                    where &= " And "


                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),9,2)"

                    where &= "<=@EndDate_TbThree"
                    where &= ") or ("

                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),9,2)"

                    where &= "<=@StartDate_TbThree"
                    where &= " And "


                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),9,2)"

                    where &= ">=@StartDate_TbThree"
                    where &= " And "


                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),9,2)"

                    where &= "<=@EndDate_TbThree"
                    where &= ") or ("

                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),9,2)"

                    where &= ">=@StartDate_TbThree"
                    where &= " And "

                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),9,2)"

                    where &= "<=@EndDate_TbThree"
                    where &= " And "


                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),9,2)"

                    where &= ">=@EndDate_TbThree"
                    where &= ") or ("
                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col188)),9,2)"
                    where &= "<=@StartDate_TbThree"
                    where &= " And "
                    where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),1,4)*10000 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),6,2)*100 "
                    where &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col189)),9,2)"
                    where &= ">=@EndDate_TbThree"
                    where &= "))"
                    ' Both names go in before both values, but the order in each list is still
                    ' start then end. That keeps each name at the index of its value.
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    ' Both bounds must pass Validate_Date before Substring is applied to them. If
                    ' either fails, the Else branch below adds two zeros instead.
                    If Validate_Date(._StartDate, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And Validate_Date(._EndDate, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then

                        ' The .NET offsets 0, 5 and 8 pick the same characters as the SQL
                        ' positions 1, 6 and 9. For "2020/03/15" this gives 2020*10000 + 3*100 +
                        ' 15 = 20200315. The bound is a Double here, while the SQL side multiplies
                        ' substrings that SQL Server converts to integers for the arithmetic.
                        clsdata._lstParameterValue.Add((CDbl(._StartDate.Substring(0, 4)) * 10000) + (CDbl(._StartDate.Substring(5, 2)) * 100) + CDbl(._StartDate.Substring(8, 2)))
                        clsdata._lstParameterValue.Add((CDbl(._EndDate.Substring(0, 4)) * 10000) + (CDbl(._EndDate.Substring(5, 2)) * 100) + CDbl(._EndDate.Substring(8, 2)))

                    Else
                        ' With both bounds 0, any row whose stored dates give positive numbers
                        ' fails all four cases, so an invalid range lets no such row through.
                        clsdata._lstParameterValue.Add(0)
                        clsdata._lstParameterValue.Add(0)
                    End If
                End If

                ' _Selection._By_Header keeps rows whose Col815 (the column written from
                ' ID_TbH580) is set, and _By_Prs keeps rows where it is null. Any other selection
                ' adds no condition here.
                Select Case ._selection

                    Case _Selection._By_Header
                        If _Check_where = True Then
                            where &= " and "
                        End If
                        _Check_where = True

                        where = where + " convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col815)) IS Not NULL "

                    Case _Selection._By_Prs
                        If _Check_where = True Then
                            where &= " and "
                        End If
                        _Check_where = True

                        where = where + " convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col815)) IS  NULL "

                End Select

                ' A Nothing or empty _lst adds no condition. Otherwise the ids are written into
                ' the SQL text as literals, not as parameters.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then

                        If _Check_where = True Then
                            where &= " And "
                        End If
                        _Check_where = True


                        ' The id list is ANDed with the selection condition above. So _By_Prs with
                        ' a list requires both a null Col815 and a Col193 in the list, and
                        ' _By_Header requires a set Col815 that is in the list.
                        If ._selection = _Selection._By_Prs Then

                            where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col193)) in ( " & _lst(0)
                        Else
                            where &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col815)) in ( " & _lst(0)
                        End If

                        ' Starts at index 1 because _lst(0) was already written after "in ( ". For
                        ' _lst = {5, 8, 13} the clause ends as "in ( 5,8,13)".
                        For i As Integer = 1 To _lst.Count - 1 Step 1
                            where &= "," & _lst(i)
                        Next

                        where &= ")"
                    End If
                End If
            Else

                ' Plain shape: each filter is a direct comparison such as Col190=@Days_TbThree. It
                ' uses the same parameter names as the decrypting branch.
                clsdata._StrSql = " Select " & _GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, False) & " From Tb25"

                ' The fields are checked in the same order as in the decrypting branch, except
                ' that the transfer id is checked last and only for a Send target.
                If ._Days <> 0 Then
                    _Check_where = True
                    where &= "Col190=@Days_TbThree"
                    clsdata._lstParameterName.Add("@Days_TbThree")
                    clsdata._lstParameterValue.Add(._Days)
                End If
                If ._EndDate <> String.Empty And ._Selected = _Select_Date._None Then

                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col189=@EndDate_TbThree"
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    clsdata._lstParameterValue.Add(._EndDate)
                End If
                If ._Id_TbPrs <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col193=@Id_TbPrs_TbThree"
                    clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                    clsdata._lstParameterValue.Add(._Id_TbPrs)
                End If

                If ._Months <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col191=@Months_TbThree"
                    clsdata._lstParameterName.Add("@Months_TbThree")
                    clsdata._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col187=@Sharhe_TbThree"
                    clsdata._lstParameterName.Add("@Sharhe_TbThree")
                    clsdata._lstParameterValue.Add(._Sharhe)
                End If
                If ._StartDate <> String.Empty And ._Selected = _Select_Date._None Then

                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col188=@StartDate_TbThree"
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col192=@Years_TbThree"
                    clsdata._lstParameterName.Add("@Years_TbThree")
                    clsdata._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbThree <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col2175=@Type_For_Form_TbThree"
                    clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
                    clsdata._lstParameterValue.Add(._Type_For_Form_TbThree)
                End If
                If ._ID_TbH580 <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col815=@ID_TbH580"
                    clsdata._lstParameterName.Add("@ID_TbH580")
                    clsdata._lstParameterValue.Add(._ID_TbH580)
                End If

                If ._ID_TbUser <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col836=@ID_TbUser"
                    clsdata._lstParameterName.Add("@ID_TbUser")
                    clsdata._lstParameterValue.Add(._ID_TbUser)

                End If
                If ._AccetedInSanavat_TbThree <> 0 Or ._Update_AccetedInSanavat_TbThree = _Updated._Yes Then

                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col887=@AccetedInSanavat_TbThree"
                    clsdata._lstParameterName.Add("@AccetedInSanavat_TbThree")
                    clsdata._lstParameterValue.Add(._AccetedInSanavat_TbThree)
                End If
                ' Only a call with a Send target filters on the transfer id. In every other
                ' plain-shape call a non-zero ID_TbThree_Transfer is ignored.
                If _Var_TypeDataBase = _TypeDataBase.Send AndAlso ._ID_TbThree_Transfer <> 0 Then
                    If _Check_where = True Then
                        where &= " and "
                    End If
                    _Check_where = True
                    where &= "Col848=@ID_TbThree_Transfer"
                    clsdata._lstParameterName.Add("@ID_TbThree_Transfer")
                    clsdata._lstParameterValue.Add(._ID_TbThree_Transfer)
                End If


                ' Plain-column form of the overlap filter above, with the same yyyymmdd
                ' arithmetic and the same four cases.
                If ._Selected = _Select_Date._Hamposhani Then
                    where = where + IIf(Not where = String.Empty, " And ", String.Empty)
                    _Check_where = True
                    where &= "(( "
                    where &= "substring(Col188,1,4)*10000 "
                    where &= "+substring(Col188,6,2)*100 "
                    where &= "+substring(Col188,9,2)"

                    where &= ">=@StartDate_TbThree"
                    where &= " And "


                    where &= "substring(Col189,1,4)*10000 "
                    where &= "+substring(Col189,6,2)*100 "
                    where &= "+substring(Col189,9,2)"

                    where &= "<=@EndDate_TbThree"
                    where &= ") or ("

                    where &= "substring(Col188,1,4)*10000 "
                    where &= "+substring(Col188,6,2)*100 "
                    where &= "+substring(Col188,9,2)"

                    where &= "<=@StartDate_TbThree"
                    where &= " And "

                    where &= "substring(Col189,1,4)*10000 "
                    where &= "+substring(Col189,6,2)*100 "
                    where &= "+substring(Col189,9,2)"

                    where &= ">=@StartDate_TbThree"
                    where &= " And "


                    where &= "substring(Col189,1,4)*10000 "
                    where &= "+substring(Col189,6,2)*100 "
                    where &= "+substring(Col189,9,2)"

                    where &= "<=@EndDate_TbThree"
                    where &= ") or ("

                    where &= "substring(Col188,1,4)*10000 "
                    where &= "+substring(Col188,6,2)*100 "
                    where &= "+substring(Col188,9,2)"

                    where &= ">=@StartDate_TbThree"
                    where &= " And "

                    where &= "substring(Col188,1,4)*10000 "
                    where &= "+substring(Col188,6,2)*100 "
                    where &= "+substring(Col188,9,2)"

                    where &= "<=@EndDate_TbThree"
                    where &= " And "


                    where &= "substring(Col189,1,4)*10000 "
                    where &= "+substring(Col189,6,2)*100 "
                    where &= "+substring(Col189,9,2)"

                    where &= ">=@EndDate_TbThree"
                    where &= ") or ("
                    where &= "substring(Col188,1,4)*10000 "
                    where &= "+substring(Col188,6,2)*100 "
                    where &= "+substring(Col188,9,2)"
                    where &= "<=@StartDate_TbThree"
                    where &= " And "
                    where &= "substring(Col189,1,4)*10000 "
                    where &= "+substring(Col189,6,2)*100 "
                    where &= "+substring(Col189,9,2)"
                    where &= ">=@EndDate_TbThree"
                    where &= "))"
                    ' As in the decrypting branch, both names are registered before both values,
                    ' start then end.
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    ' The bounds are derived exactly as above, so both shapes compare against the
                    ' same yyyymmdd numbers.
                    If Validate_Date(._StartDate, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And Validate_Date(._EndDate, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then

                        clsdata._lstParameterValue.Add((CDbl(._StartDate.Substring(0, 4)) * 10000) + (CDbl(._StartDate.Substring(5, 2)) * 100) + CDbl(._StartDate.Substring(8, 2)))
                        clsdata._lstParameterValue.Add((CDbl(._EndDate.Substring(0, 4)) * 10000) + (CDbl(._EndDate.Substring(5, 2)) * 100) + CDbl(._EndDate.Substring(8, 2)))

                    Else
                        clsdata._lstParameterValue.Add(0)
                        clsdata._lstParameterValue.Add(0)
                    End If
                End If
                Select Case ._selection

                    Case _Selection._By_Header
                        If _Check_where = True Then
                            where &= " and "
                        End If
                        _Check_where = True

                        where = where + "Col815 IS Not NULL "

                    Case _Selection._By_Prs
                        If _Check_where = True Then
                            where &= " and "
                        End If
                        _Check_where = True

                        where = where + "Col815 IS  NULL "

                End Select

                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If _Check_where = True Then
                            where &= " And "
                        End If
                        _Check_where = True

                        ' The id literals match Col193 for _By_Prs and Col815 otherwise, as in the
                        ' decrypting branch. Here the column names carry the Tb25 prefix.
                        If ._selection = _Selection._By_Prs Then

                            where &= "Tb25.Col193 in ( " & _lst(0)
                        Else
                            where &= "Tb25.Col815 in ( " & _lst(0)
                        End If

                        For i As Integer = 1 To _lst.Count - 1 Step 1
                            where &= "," & _lst(i)
                        Next

                        where &= ")"
                    End If
                End If
            End If
            ' Runs after both shapes and compares Col194 directly, even on Network and
            ' Local_SqlExperss. _Update and _Delete match Col194 the same way, without decryption.
            If ._ID_TbThree <> 0 Then
                If _Check_where = True Then
                    where &= " and "
                End If
                _Check_where = True
                where &= "Col194=@ID_TbThree"
                clsdata._lstParameterName.Add("@ID_TbThree")
                clsdata._lstParameterValue.Add(._ID_TbThree)
            End If

            ' With no filter set, the inner select returns every row of Tb25.
            If _Check_where = True Then
                clsdata._StrSql &= " Where " & where
            End If
            ' Wraps the filtered select as a derived table, again named Tb25, and picks the
            ' _Select_Header columns from it. ORDER BY goes on the outer query because it sorts on
            ' the output column StartDate_TbThree. When dates follow the fixed four-two-two digit
            ' layout the overlap filter needs, this text order is also date order.
            clsdata._StrSql = " select " & _GetSqlCommand(_Type_Value_Return._Select_Header, False) & " from (" & clsdata._StrSql & ") as  Tb25"
            clsdata._StrSql &= " order by StartDate_TbThree"
        End With

        ' _ReadData gets the caller's target and path, so the query runs against the database the
        ' caller named. The ClsTbThree it fills is what this method returns.
        Return clsdata._ReadData(New ClsTbThree, _Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Builds one query joining three filtered subqueries and returns the rows as a ClsTbThreeView.
    ''' The Tb69 subquery is filtered by date range, person, status and Col745; the Tb25 subquery by
    ''' Sharhe_TbThree; the Tb22 subquery by person. They are matched on ID_TbH580 and ID_TbPrs. The
    ''' method takes no target, so the shape depends only on ClsGlobal._Current_DataBase.
    ''' </summary>
    Public Function SearchView_Export(ByVal InfoClsTbThreeView As ClsTbThreeView.InfoTable) As ClsTbThreeView

        Try
            With InfoClsTbThreeView
                Dim where As String = String.Empty
                Dim clsdata As New ClsDataBase

                ' With no target parameter, only the current database kind decides whether columns
                ' are decrypted.
                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then

                    ' This text has no opening parenthesis yet. The " ) as Tb69" that closes the
                    ' subquery is appended below, and the "from ( " that opens it is added only at
                    ' the end, when the outer select is put in front.
                    clsdata._StrSql &= "  select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " from Tb69"
                    ' _Dt_Ejra filters on Col769 and _Dt_Sodor on Col791. Both turn the stored
                    ' text into a yyyymmdd number the same way _Search does. Any other
                    ' _Type_Selected value adds no date filter.
                    If ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                        ' The range is added only when _Start is set, but _End is used unchecked
                        ' inside it. A caller that sets _Start must therefore set _End too.
                        If ._Start <> String.Empty Then
                            If where <> String.Empty Then
                                where &= " and "
                            End If
                            where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col769)), 1 , 4 )* 10000 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col769)), 6 , 2 ) * 100 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col769)), 9 , 2 ) "

                            where &= "  >= @Start_TbThreeView"
                            where &= " and "


                            where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col769)), 1 , 4 )* 10000 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col769)), 6 , 2 ) * 100 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col769)), 9 , 2 ) "

                            where &= "  <= @End_TbThreeView"
                            ' The bounds are passed exactly as given, not converted the way
                            ' _Search converts them. Callers must supply values that compare with
                            ' the yyyymmdd number, for example 20200315.
                            clsdata._lstParameterName.Add("@Start_TbThreeView")
                            clsdata._lstParameterValue.Add(._Start)
                            clsdata._lstParameterName.Add("@End_TbThreeView")
                            clsdata._lstParameterValue.Add(._End)
                        End If
                    ElseIf ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                        If ._Start <> String.Empty Then
                            If where <> String.Empty Then
                                where &= " and "
                            End If
                            where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col791)), 1 , 4 )* 10000 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col791)), 6 , 2 ) * 100 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col791)), 9 , 2 ) "

                            where &= "  >= @Start_TbThreeView"
                            where &= " and "


                            where &= " substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col791)), 1 , 4 )* 10000 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col791)), 6 , 2 ) * 100 + "
                            where &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col791)), 9 , 2 ) "

                            where &= "  <= @End_TbThreeView"
                            clsdata._lstParameterName.Add("@Start_TbThreeView")
                            clsdata._lstParameterValue.Add(._Start)
                            clsdata._lstParameterName.Add("@End_TbThreeView")
                            clsdata._lstParameterValue.Add(._End)

                        End If
                    End If
                    ' Registers @ID_TbPrs once. The Tb22 subquery below uses the same name again
                    ' without adding it a second time.
                    If ._Id_TbPrs <> 0 Then

                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= _GetString_DecryptByPassPhrase("Col746", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                        clsdata._lstParameterName.Add("@ID_TbPrs")
                        clsdata._lstParameterValue.Add(._Id_TbPrs)
                    End If
                    ' The status is sent as its integer value; _StateHokm._None means no status
                    ' filter.
                    If ._Status <> _StateHokm._None Then

                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= _GetString_DecryptByPassPhrase("Col798", "Status_TbH580", _TypeItem._Select_Condition, False, "", False)
                        clsdata._lstParameterName.Add("@Status_TbH580")
                        clsdata._lstParameterValue.Add(CInt(._Status))
                    End If
                    ' _By_Transfer keeps Tb69 rows whose Col745 is set, and _By_Header keeps rows
                    ' where it is null. Any other selection leaves Col745 unfiltered.
                    If ._selection = _Selection._By_Transfer Then
                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)

                        where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col745)) is not null"
                    ElseIf ._selection = _Selection._By_Header Then
                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)

                        where &= "convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col745)) is  null"
                    End If
                    If where <> String.Empty Then
                        clsdata._StrSql &= " where " & where
                    End If
                    ' where is cleared after each subquery is closed, so no condition leaks into
                    ' the next subquery's Where clause.
                    where = String.Empty

                    clsdata._StrSql &= " ) as  Tb69"
                    clsdata._StrSql &= " inner join "
                    clsdata._StrSql &= " ( "
                    ' The Tb25 subquery uses the same decrypting column list that _Search uses for
                    ' its inner select.
                    clsdata._StrSql &= "  select " & ClsTbThree._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " from Tb25"


                    ' Only the Tb25 subquery is filtered by Sharhe_TbThree. Here the value is not
                    ' passed through _FixFarsi_Hokm, unlike in _Insert and _Update.
                    If ._Sharhe_TbThree <> String.Empty Then

                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= _GetString_DecryptByPassPhrase("Col187", "Sharhe_TbThree", _TypeItem._Select_Condition, False, "", False)
                        clsdata._lstParameterName.Add("@Sharhe_TbThree")
                        clsdata._lstParameterValue.Add(._Sharhe_TbThree)
                    End If

                    If where <> String.Empty Then
                        clsdata._StrSql &= " where " & where
                    End If
                    where = String.Empty

                    clsdata._StrSql &= " ) as  Tb25"

                    ' The join uses the output column name ID_TbH580 from both subqueries, so both
                    ' column lists must produce that name.
                    clsdata._StrSql &= " on Tb69.ID_TbH580"
                    clsdata._StrSql &= " = Tb25.ID_TbH580"

                    clsdata._StrSql &= " inner join "
                    clsdata._StrSql &= " ( "
                    clsdata._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"
                    ' Filters Tb22 by the same person id through @ID_TbPrs, which was registered
                    ' for the Tb69 subquery. No value is added here, and none is needed, because
                    ' this condition exists only when that earlier one does.
                    If ._Id_TbPrs <> 0 Then
                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= _GetString_DecryptByPassPhrase("Col170", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
                    End If

                    If where <> String.Empty Then
                        clsdata._StrSql &= " where " & where
                    End If

                    ' where is not cleared after this subquery because it is the last one.
                    clsdata._StrSql &= " ) as  Tb22"
                    clsdata._StrSql &= " on Tb69.ID_TbPrs"
                    clsdata._StrSql &= " = Tb22.ID_TbPrs"
                Else

                    ' Same three-subquery layout with plain columns. Each condition and parameter
                    ' matches the decrypting branch one for one.
                    clsdata._StrSql &= "  select " & ClsTbH580Data._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " from Tb69"
                    If ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Ejra Then
                        If ._Start <> String.Empty Then
                            If where <> String.Empty Then
                                where &= " and "
                            End If
                            where &= "substring(Col769, 1 , 4 )* 10000 + "
                            where &= "substring(Col769, 6 , 2 ) * 100 + "
                            where &= "substring(Col769, 9 , 2 ) "

                            where &= "  >= @Start_TbThreeView"
                            where &= " and "


                            where &= "substring(Col769, 1 , 4 )* 10000 + "
                            where &= "substring(Col769, 6 , 2 ) * 100 + "
                            where &= "substring(Col769, 9 , 2 ) "

                            where &= "  <= @End_TbThreeView"
                            clsdata._lstParameterName.Add("@Start_TbThreeView")
                            clsdata._lstParameterValue.Add(._Start)
                            clsdata._lstParameterName.Add("@End_TbThreeView")
                            clsdata._lstParameterValue.Add(._End)
                        End If
                    ElseIf ._Type_Selected = ClsPrintAllFormView._Selected._Dt_Sodor Then
                        If ._Start <> String.Empty Then
                            If where <> String.Empty Then
                                where &= " and "
                            End If
                            where &= "substring(Col791, 1 , 4 )* 10000 + "
                            where &= "substring(Col791, 6 , 2 ) * 100 + "
                            where &= "substring(Col791, 9 , 2 ) "

                            where &= "  >= @Start_TbThreeView"
                            where &= " and "


                            where &= "substring(Col791, 1 , 4 )* 10000 + "
                            where &= "substring(Col791, 6 , 2 ) * 100 + "
                            where &= "substring(Col791, 9 , 2 ) "

                            where &= "  <= @End_TbThreeView"
                            clsdata._lstParameterName.Add("@Start_TbThreeView")
                            clsdata._lstParameterValue.Add(._Start)
                            clsdata._lstParameterName.Add("@End_TbThreeView")
                            clsdata._lstParameterValue.Add(._End)

                        End If
                    End If
                    ' As in the decrypting branch, @ID_TbPrs is registered once here and reused by
                    ' the Tb22 subquery below.
                    If ._Id_TbPrs <> 0 Then

                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= "Col746=@ID_TbPrs"
                        clsdata._lstParameterName.Add("@ID_TbPrs")
                        clsdata._lstParameterValue.Add(._Id_TbPrs)
                    End If
                    If ._Status <> _StateHokm._None Then

                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= "Col798=@Status_TbH580"
                        clsdata._lstParameterName.Add("@Status_TbH580")
                        clsdata._lstParameterValue.Add(CInt(._Status))
                    End If
                    If ._selection = _Selection._By_Transfer Then
                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)

                        where &= "Col745 is not null"
                    ElseIf ._selection = _Selection._By_Header Then
                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)

                        where &= "Col745 is  null"
                    End If
                    If where <> String.Empty Then
                        clsdata._StrSql &= " where " & where
                    End If
                    where = String.Empty

                    clsdata._StrSql &= " ) as  Tb69"
                    clsdata._StrSql &= " inner join "
                    clsdata._StrSql &= " ( "
                    clsdata._StrSql &= "  select " & ClsTbThree._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, False) & " from Tb25"


                    If ._Sharhe_TbThree <> String.Empty Then

                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= "Col187=@Sharhe_TbThree"
                        clsdata._lstParameterName.Add("@Sharhe_TbThree")
                        clsdata._lstParameterValue.Add(._Sharhe_TbThree)
                    End If

                    If where <> String.Empty Then
                        clsdata._StrSql &= " where " & where
                    End If
                    where = String.Empty

                    clsdata._StrSql &= " ) as  Tb25"

                    clsdata._StrSql &= " on Tb69.ID_TbH580"
                    clsdata._StrSql &= " = Tb25.ID_TbH580"

                    clsdata._StrSql &= " inner join "
                    clsdata._StrSql &= " ( "
                    clsdata._StrSql &= "  select " & ClsPrs._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption, _AllTypeHokm._Test, _StateHokm._None) & " from Tb22"
                    If ._Id_TbPrs <> 0 Then
                        where = where + IIf(Not where = String.Empty, " and ", String.Empty)
                        where &= "Col170=@ID_TbPrs"

                    End If

                    If where <> String.Empty Then
                        clsdata._StrSql &= " where " & where
                    End If

                    clsdata._StrSql &= " ) as  Tb22"
                    clsdata._StrSql &= " on Tb69.ID_TbPrs"
                    clsdata._StrSql &= " = Tb22.ID_TbPrs"
                End If

                ' Copies the assembled text so the outer select can be put in front of it.
                Dim _strsql As String = clsdata._StrSql

                ' Prepends the outer column list and the "from ( " that opens the Tb69 subquery.
                ' The result reads select … from ( select … from Tb69 … ) as Tb69 inner join ( … )
                ' as Tb25 on … inner join ( … ) as Tb22 on ….
                clsdata._StrSql = "  select " & ClsTbThreeView._GetSqlCommand() & " from ( " & _strsql

                ' Passes the same None target and empty path that the other methods here use for
                ' the current database.
                Return clsdata._ReadData(New ClsTbThreeView, ClsGlobal._TypeDataBase.None, "", False)
            End With
        Catch ex As Exception
            ' Any exception from building or reading the query is shown in a message box. The
            ' caller then receives an empty ClsTbThreeView instead of the exception.
            MsgBox(ex.Message, MsgBoxStyle.Information, "خطا در خواندن اطلاعات")
            Return New ClsTbThreeView
        End Try

    End Function

    ''' <summary>
    ''' Inserts one Tb25 row from _info and returns what _InsertData returns. A column is written
    ''' when its value is non-zero or non-empty or its _Update flag is _Updated._Yes. The id columns
    ''' Col815, Col193, Col848 and Col836 are written only when non-zero. A named target, or a
    ''' current database other than Network and Local_SqlExperss, gets plain values.
    ''' </summary>
    Public Function _Insert(ByVal _info As InfoTable, _
                            Optional ByVal _Var_TypeDatabase As _TypeDataBase = _TypeDataBase.None, _
                            Optional ByVal _StrPath As String = "") As Long

        Dim clsdata As New ClsDataBase
        clsdata._StrSql = "Insert Into Tb25 ( "
        Dim _strSelect As String = String.Empty
        Dim _strValue As String = String.Empty
        ' Tells each later field to put a comma before its entry in both lists. The column list
        ' and the value list therefore always have the same number of entries in the same order.
        Dim _Check_Insert As Boolean = False

        With _info

            ' Same shape choice as _Search: encryption only for the current Network or
            ' Local_SqlExperss database with no named target.
            If _Var_TypeDatabase = _TypeDataBase.None And (ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    _Check_Insert = True
                    _strSelect &= "Col190"
                    ' The helper is given the parameter name twice and no column, because the
                    ' column goes into _strSelect separately. Col190 and this value expression end
                    ' up at the same position in their lists.
                    _strValue &= _GetString_EncryptByPassPhrase("Days_TbThree", "Days_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@Days_TbThree")
                    clsdata._lstParameterValue.Add(._Days)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col189"
                    _strValue &= _GetString_EncryptByPassPhrase("EndDate_TbThree", "EndDate_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    clsdata._lstParameterValue.Add(._EndDate)
                End If
                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col191"
                    _strValue &= _GetString_EncryptByPassPhrase("Months_TbThree", "Months_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@Months_TbThree")
                    clsdata._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col187"
                    _strValue &= _GetString_EncryptByPassPhrase("Sharhe_TbThree", "Sharhe_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@Sharhe_TbThree")
                    ' The text goes through _FixFarsi_Hokm before it is stored; the plain branch
                    ' does the same.
                    clsdata._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col188"
                    _strValue &= _GetString_EncryptByPassPhrase("StartDate_TbThree", "StartDate_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col192"
                    _strValue &= _GetString_EncryptByPassPhrase("Years_TbThree", "Years_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@Years_TbThree")
                    clsdata._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbThree <> 0 Or ._Update_Type_For_Form_TbThree = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col2175"
                    _strValue &= _GetString_EncryptByPassPhrase("Type_For_Form_TbThree", "Type_For_Form_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
                    clsdata._lstParameterValue.Add(._Type_For_Form_TbThree)
                End If
                ' Id fields have no _Update flag, so this method can't write an id as 0; a zero id
                ' leaves its column out of the insert.
                If ._ID_TbH580 <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col815"
                    _strValue &= _GetString_EncryptByPassPhrase("ID_TbH580", "ID_TbH580", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@ID_TbH580")
                    clsdata._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._Id_TbPrs <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col193"
                    _strValue &= _GetString_EncryptByPassPhrase("Id_TbPrs_TbThree", "Id_TbPrs_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                    clsdata._lstParameterValue.Add(._Id_TbPrs)
                End If
                If ._ID_TbThree_Transfer <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col848"
                    _strValue &= _GetString_EncryptByPassPhrase("ID_TbThree_Transfer", "ID_TbThree_Transfer", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@ID_TbThree_Transfer")
                    clsdata._lstParameterValue.Add(._ID_TbThree_Transfer)
                End If

                If ._ID_TbUser <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col836"
                    _strValue &= _GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@ID_TbUser")
                    clsdata._lstParameterValue.Add(._ID_TbUser)
                End If
                If ._AccetedInSanavat_TbThree <> 0 Or ._Update_AccetedInSanavat_TbThree = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col887"
                    _strValue &= _GetString_EncryptByPassPhrase("AccetedInSanavat_TbThree", "AccetedInSanavat_TbThree", _TypeItem._Insert_Value)
                    clsdata._lstParameterName.Add("@AccetedInSanavat_TbThree")
                    clsdata._lstParameterValue.Add(._AccetedInSanavat_TbThree)
                End If

            Else
                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    _Check_Insert = True
                    _strSelect &= "Col190"
                    _strValue &= "@Days_TbThree"
                    clsdata._lstParameterName.Add("@Days_TbThree")
                    clsdata._lstParameterValue.Add(._Days)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col189"
                    _strValue &= "@EndDate_TbThree"
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    clsdata._lstParameterValue.Add(._EndDate)
                End If
                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col191"
                    _strValue &= "@Months_TbThree"
                    clsdata._lstParameterName.Add("@Months_TbThree")
                    clsdata._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col187"
                    _strValue &= "@Sharhe_TbThree"
                    clsdata._lstParameterName.Add("@Sharhe_TbThree")
                    clsdata._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col188"
                    _strValue &= "@StartDate_TbThree"
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col192"
                    _strValue &= "@Years_TbThree"
                    clsdata._lstParameterName.Add("@Years_TbThree")
                    clsdata._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbThree <> 0 Or ._Update_Type_For_Form_TbThree = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col2175"
                    _strValue &= "@Type_For_Form_TbThree"
                    clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
                    clsdata._lstParameterValue.Add(._Type_For_Form_TbThree)
                End If
                If ._ID_TbH580 <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col815"
                    _strValue &= "@ID_TbH580"
                    clsdata._lstParameterName.Add("@ID_TbH580")
                    clsdata._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._Id_TbPrs <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col193"
                    _strValue &= "@Id_TbPrs_TbThree"
                    clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                    clsdata._lstParameterValue.Add(._Id_TbPrs)
                End If
                If ._ID_TbThree_Transfer <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col848"
                    _strValue &= "@ID_TbThree_Transfer"
                    clsdata._lstParameterName.Add("@ID_TbThree_Transfer")
                    clsdata._lstParameterValue.Add(._ID_TbThree_Transfer)
                End If

                If ._ID_TbUser <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col836"
                    _strValue &= "@ID_TbUser"
                    clsdata._lstParameterName.Add("@ID_TbUser")
                    clsdata._lstParameterValue.Add(._ID_TbUser)
                End If
                If ._AccetedInSanavat_TbThree <> 0 Or ._Update_AccetedInSanavat_TbThree = _Updated._Yes Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col887"
                    _strValue &= "@AccetedInSanavat_TbThree"
                    clsdata._lstParameterName.Add("@AccetedInSanavat_TbThree")
                    clsdata._lstParameterValue.Add(._AccetedInSanavat_TbThree)
                End If
                ' Only a Send target writes the row's own id to Col194, so the copy keeps the id
                ' it had. For every other target Col194 is left out of the column list.
                If _Var_TypeDatabase = _TypeDataBase.Send AndAlso ._ID_TbThree <> 0 Then
                    If _Check_Insert = True Then
                        _strSelect &= ","
                        _strValue &= ","
                    End If
                    _Check_Insert = True
                    _strSelect &= "Col194"
                    _strValue &= "@ID_TbThree"
                    clsdata._lstParameterName.Add("@ID_TbThree")
                    clsdata._lstParameterValue.Add(._ID_TbThree)
                End If

            End If
        End With
        ' With no qualifying field the SQL stays "Insert Into Tb25 ( " and is still passed to
        ' _InsertData.
        If _Check_Insert Then
            clsdata._StrSql &= _strSelect & " ) Values ( " & _strValue & ")"
        End If
        ' The target and path decide where the row goes, and they must match the shape chosen
        ' above, since a named target always gets plain values.
        Return clsdata._InsertData(_Var_TypeDatabase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Updates the Tb25 rows whose Col194 equals _info._ID_TbThree. It sets each field that is
    ''' non-zero or non-empty or flagged _Updated._Yes, and sets ids only when non-zero. It always
    ''' works on the current database, with the shape chosen from ClsGlobal._Current_DataBase alone.
    ''' It returns the result of _ExecuteData. When no field qualifies, nothing runs and the
    ''' function ends without a Return, so VB gives the Boolean default, False.
    ''' </summary>
    Public Function _Update(ByVal _info As InfoTable) As Boolean
        Dim clsdata As New ClsDataBase
        clsdata._StrSql = "Update Tb25 Set "
        Dim _Check_Update As Boolean = False

        With _info

            If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then

                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    _Check_Update = True
                    ' Here the helper gets the column and the parameter name and produces one
                    ' whole assignment for the Set list. In _Insert, the column and the value go
                    ' into separate lists instead.
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col190", "Days_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@Days_TbThree")
                    clsdata._lstParameterValue.Add(._Days)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If _Check_Update = True Then
                        ' The comma goes before each assignment after the first, so the Set list
                        ' never starts or ends with a comma.
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col189", "EndDate_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    clsdata._lstParameterValue.Add(._EndDate)
                End If
                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col191", "Months_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@Months_TbThree")
                    clsdata._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col187", "Sharhe_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@Sharhe_TbThree")
                    clsdata._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col188", "StartDate_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col192", "Years_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@Years_TbThree")
                    clsdata._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbThree <> 0 Or ._Update_Type_For_Form_TbThree = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col2175", "Type_For_Form_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
                    clsdata._lstParameterValue.Add(._Type_For_Form_TbThree)
                End If
                ' Ids are set only when non-zero, so an update can't clear Col815, Col193, Col848
                ' or Col836.
                If ._ID_TbH580 <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col815", "ID_TbH580", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@ID_TbH580")
                    clsdata._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._Id_TbPrs <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col193", "Id_TbPrs_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                    clsdata._lstParameterValue.Add(._Id_TbPrs)
                End If

                If ._ID_TbThree_Transfer <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col848", "ID_TbThree_Transfer", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@ID_TbThree_Transfer")
                    clsdata._lstParameterValue.Add(._ID_TbThree_Transfer)
                End If


                If ._ID_TbUser <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col836", "ID_TbUser", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@ID_TbUser")
                    clsdata._lstParameterValue.Add(._ID_TbUser)
                End If

                If ._AccetedInSanavat_TbThree <> 0 Or ._Update_AccetedInSanavat_TbThree = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= _GetString_EncryptByPassPhrase("Col887", "AccetedInSanavat_TbThree", _TypeItem._Update_Value)
                    clsdata._lstParameterName.Add("@AccetedInSanavat_TbThree")
                    clsdata._lstParameterValue.Add(._AccetedInSanavat_TbThree)
                End If

            Else

                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    _Check_Update = True
                    clsdata._StrSql &= "Col190=@Days_TbThree"
                    clsdata._lstParameterName.Add("@Days_TbThree")
                    clsdata._lstParameterValue.Add(._Days)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col189=@EndDate_TbThree"
                    clsdata._lstParameterName.Add("@EndDate_TbThree")
                    clsdata._lstParameterValue.Add(._EndDate)
                End If
                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col191=@Months_TbThree"
                    clsdata._lstParameterName.Add("@Months_TbThree")
                    clsdata._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col187=@Sharhe_TbThree"
                    clsdata._lstParameterName.Add("@Sharhe_TbThree")
                    clsdata._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col188=@StartDate_TbThree"
                    clsdata._lstParameterName.Add("@StartDate_TbThree")
                    clsdata._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col192=@Years_TbThree"
                    clsdata._lstParameterName.Add("@Years_TbThree")
                    clsdata._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbThree <> 0 Or ._Update_Type_For_Form_TbThree = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col2175=@Type_For_Form_TbThree"
                    clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
                    clsdata._lstParameterValue.Add(._Type_For_Form_TbThree)
                End If
                If ._ID_TbH580 <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col815=@ID_TbH580"
                    clsdata._lstParameterName.Add("@ID_TbH580")
                    clsdata._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._Id_TbPrs <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col193=@Id_TbPrs_TbThree"
                    clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                    clsdata._lstParameterValue.Add(._Id_TbPrs)
                End If

                If ._ID_TbThree_Transfer <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col848=@ID_TbThree_Transfer"
                    clsdata._lstParameterName.Add("@ID_TbThree_Transfer")
                    clsdata._lstParameterValue.Add(._ID_TbThree_Transfer)
                End If


                If ._ID_TbUser <> 0 Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col836=@ID_TbUser"
                    clsdata._lstParameterName.Add("@ID_TbUser")
                    clsdata._lstParameterValue.Add(._ID_TbUser)
                End If

                If ._AccetedInSanavat_TbThree <> 0 Or ._Update_AccetedInSanavat_TbThree = _Updated._Yes Then
                    If _Check_Update = True Then
                        clsdata._StrSql &= ","
                    End If
                    _Check_Update = True
                    clsdata._StrSql &= "Col887=@AccetedInSanavat_TbThree"
                    clsdata._lstParameterName.Add("@AccetedInSanavat_TbThree")
                    clsdata._lstParameterValue.Add(._AccetedInSanavat_TbThree)
                End If

            End If

            ' @ID_TbThree is registered last because the Where clause comes after the Set list. It
            ' is the only parameter that does not come from an updated field.
            If _Check_Update Then
                clsdata._StrSql &= " Where Col194=@ID_TbThree"
                clsdata._lstParameterName.Add("@ID_TbThree")
                clsdata._lstParameterValue.Add(._ID_TbThree)
                Return clsdata._ExecuteData(_TypeDataBase.None, "", False)
            End If
        End With
    End Function

    ''' <summary>
    ''' Deletes the rows whose Col194 equals nserial, on the current database. Col194 is compared
    ''' directly in both database kinds, as in _Search and _Update.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean
        Dim clsdata As New ClsDataBase
        clsdata._StrSql &= " Delete From Tb25"
        clsdata._StrSql &= " Where Col194=@ID_TbThree"
        clsdata._lstParameterName.Add("@ID_TbThree")
        clsdata._lstParameterValue.Add(nserial)
        Return clsdata._ExecuteData(_TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Runs on the database at _strPath. Removes rows whose person id, compared as stored since
    ''' _Insert with a named target writes plain values, has no Col170 in that database's Tb22.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim clsdata As New ClsDataBase
        clsdata._StrSql &= " Delete From Tb25"
        clsdata._StrSql &= " Where Col193"
        clsdata._StrSql &= " not in ( Select Col170 From "
        clsdata._StrSql &= "Tb22)"

        ' No parameters are registered because the statement is complete text. If any Tb22.Col170
        ' is NULL, NOT IN yields unknown for every row, and nothing is deleted.
        Return clsdata._ExecuteData(_TypeDataBase.Transfer, _strPath, False)
    End Function
    ''' <summary>
    ''' Deletes every Tb25 row of person nserial (Col193), whatever its Col815, on the current
    ''' database.
    ''' </summary>
    Public Function _Delete_Prs(ByVal nserial As Long) As Boolean
        Dim clsdata As New ClsDataBase
        clsdata._StrSql &= " Delete From Tb25"
        ' Both shapes use the same parameter name, so the single registration below serves either
        ' one.
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            clsdata._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col193", "Id_TbPrs_TbThree", _TypeItem._Select_Condition, False, "", False)
        Else
            clsdata._StrSql &= " Where Col193=@Id_TbPrs_TbThree"
        End If
        clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
        clsdata._lstParameterValue.Add(nserial)
        Return clsdata._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Deletes the rows of header nserial (Col815) that also have form type _Var_Type_For_Form
    ''' (Col2175). Rows of the same header under another form type remain.
    ''' </summary>
    Public Function _Delete_TBH580(ByVal nserial As Long, ByVal _Var_Type_For_Form As _Type_For_Form) As Boolean
        Dim clsdata As New ClsDataBase
        clsdata._StrSql &= " Delete From Tb25"
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            clsdata._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col815", "ID_TbH580", _TypeItem._Select_Condition, False, "", False)
            clsdata._StrSql &= " and " & _GetString_DecryptByPassPhrase("Col2175", "Type_For_Form_TbThree", _TypeItem._Select_Condition, False, "", False)
        Else
            clsdata._StrSql &= " Where Col815=@ID_TbH580"
            clsdata._StrSql &= " and Col2175=@Type_For_Form_TbThree"
        End If
        ' Both names are registered before both values, in the same order, so @ID_TbH580 pairs
        ' with nserial and @Type_For_Form_TbThree with the form type's integer value.
        clsdata._lstParameterName.Add("@ID_TbH580")
        clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
        clsdata._lstParameterValue.Add(nserial)
        clsdata._lstParameterValue.Add(CInt(_Var_Type_For_Form))
        Return clsdata._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Removes Tb25 rows whose Col815 is set but matches no Col744 in Tb69. Rows with a null Col815
    ''' are kept. The target and path go to _ExecuteData, and a named target always uses the plain
    ''' shape.
    ''' </summary>
    Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, _
                                    Optional ByVal _StrPath As String = "") As Boolean
        Dim clsdata As New ClsDataBase
        clsdata._StrSql &= " Delete From Tb25"
        If _Var_TypeDataBase = _TypeDataBase.None And (ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
            ' The decrypted Col815 is compared with Col744 as it is stored in Tb69.
            clsdata._StrSql &= " Where  (convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col815)) not in "
            ' If this subquery returns any NULL, NOT IN is unknown for every row, and nothing is
            ' deleted.
            clsdata._StrSql &= " (Select Col744 From Tb69 ) "
            ' The IS NOT NULL test keeps rows without a header id out of the delete.
            clsdata._StrSql &= " And convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col815)) Is NOT NULL)"
        Else
            clsdata._StrSql &= " Where (Col815"
            clsdata._StrSql &= " Not in(Select Col744 From Tb69"
            clsdata._StrSql &= " ) And Col815  Is  NOT NULL)"

        End If
        Return clsdata._ExecuteData(_Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Copies Tb25 rows of form type _var_Type_For_Form from header _Nserial_Select into new rows
    ''' whose Col815 is _Nserial_Insert, in one INSERT … SELECT on the current database. With
    ''' _Nserial_Select = -1, rows from every header are copied. Other columns are copied as stored,
    ''' so encrypted values move without being decrypted. When _For_insert_From_Moafiat_To_Form580
    ''' is set, Col2175 is dropped from the select list and the literal 1 is selected in its place.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, _
                                ByVal _Nserial_Insert As Long, _
                                Optional ByVal _var_Type_For_Form As _Type_For_Form = _Type_For_Form._Form580, _
                                Optional ByVal _For_insert_From_Moafiat_To_Form580 As Boolean = False) As Boolean

        Dim clsdata As New ClsDataBase
        Dim _StrSql As String

        ' Takes the header column list and drops "Col815," so Col815 can be put last. This relies
        ' on Col815 being followed by a comma in that list. Example: "Col187,Col815,Col2175"
        ' becomes "Col187,Col2175".
        _StrSql = _GetSqlCommand(_Type_Value_Return._Insert_Header, False).Replace("Col815,", "")

        clsdata._StrSql = "Insert Into Tb25 ( "
        ' The insert list ends with Col815, so the last selected value must be the new header id.
        clsdata._StrSql &= _StrSql & ",Col815 )"

        ' The select list repeats the same column names, so each target column takes the source
        ' row's value. With the flag set, ",Col2175" is cut out and 1 is selected just before the
        ' new id, which lines up only when Col2175 is the last column in the header list. Example:
        ' header list "Col187,Col188,Col2175" gives select "Col187,Col188,1,<new id>" for columns
        ' "Col187,Col188,Col2175,Col815".
        clsdata._StrSql = clsdata._StrSql + (" Select " + IIf(_For_insert_From_Moafiat_To_Form580, _StrSql.Replace(",Col2175", ""), _StrSql) + ",")
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then


            ' On this database kind the literal 1 is wrapped in EncryptByPassPhrase with _Keys, as
            ' numeric text, like the new id that follows.
            If _For_insert_From_Moafiat_To_Form580 Then
                clsdata._StrSql &= "EncryptByPassPhrase('" & _Keys & "',convert(nvarchar(max)," & 1 & ")) ,"
            End If
            ' _Nserial_Insert is written into the SQL text as a number, not as a parameter. For 42
            ' the expression reads EncryptByPassPhrase(key, convert(nvarchar(max),42)).
            clsdata._StrSql &= "EncryptByPassPhrase('" & _Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            clsdata._StrSql &= "Tb25"
            ' -1 means no header filter, so rows of that form type from every header are copied.
            If _Nserial_Select <> -1 Then

                clsdata._StrSql &= " where " & _GetString_DecryptByPassPhrase("Col815", "ID_TbH580", _TypeItem._Select_Condition, False, "", False)
                clsdata._lstParameterName.Add("@ID_TbH580")
                clsdata._lstParameterValue.Add(_Nserial_Select)
            End If

            ' The form-type filter is always present. It begins with " where " when the header
            ' filter was skipped and with " and " otherwise.
            clsdata._StrSql &= IIf(_Nserial_Select <> -1, " and ", " where ") & _GetString_DecryptByPassPhrase("Col2175", "Type_For_Form_TbThree", _TypeItem._Select_Condition, False, "", False)
            clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
            clsdata._lstParameterValue.Add(CInt(_var_Type_For_Form))
        Else

            ' The plain shape writes the literal 1 and the new id as bare numbers.
            If _For_insert_From_Moafiat_To_Form580 Then
                clsdata._StrSql &= 1 & ","
            End If
            clsdata._StrSql &= _Nserial_Insert & " From "
            clsdata._StrSql &= "Tb25"
            If _Nserial_Select <> -1 Then

                clsdata._StrSql &= " where Col815=@ID_TbH580"
                clsdata._lstParameterName.Add("@ID_TbH580")
                clsdata._lstParameterValue.Add(_Nserial_Select)
            End If

            clsdata._StrSql &= IIf(_Nserial_Select <> -1, " and ", " where ") & "Col2175=@Type_For_Form_TbThree"
            clsdata._lstParameterName.Add("@Type_For_Form_TbThree")
            clsdata._lstParameterValue.Add(CInt(_var_Type_For_Form))
        End If
        Return clsdata._ExecuteData(_TypeDataBase.None, "", False)
    End Function

    ''' <summary>
    ''' Copies the person's rows that have no header (Col193 equal to _Nserial_Select and Col815
    ''' null) into new rows whose Col815 is _Nserial_Insert, on the current database. With
    ''' _Nserial_Select = -1 no Where clause is written. Every Tb25 row is then copied, including
    ''' rows that already have a header.
    ''' </summary>
    Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        Dim clsdata As New ClsDataBase
        clsdata._StrSql = "Insert Into Tb25 ( "
        ' Here ",Col815" is removed, with the comma before it, so Col815 must not be the first
        ' column in the header list. Col815 is then added at the end.
        clsdata._StrSql &= _GetSqlCommand(_Type_Value_Return._Insert_Header, False).Replace(",Col815", "") & ",Col815 )"
        ' The select side uses the _insert_Value list rather than the header list, with ",Col815"
        ' removed the same way. Both lists must keep the same order so each value lands in its
        ' column.
        clsdata._StrSql &= " Select " & _GetSqlCommand(_Type_Value_Return._insert_Value, False).Replace(",Col815", "")
        If ClsGlobal._Current_DataBase = _TypeDataBase.Network Or ClsGlobal._Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' The new header id is selected last, matching Col815 at the end of the insert list.
            clsdata._StrSql &= ",EncryptByPassPhrase('" & _Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            clsdata._StrSql &= "Tb25"
            If _Nserial_Select <> -1 Then
                clsdata._StrSql &= " where " & _GetString_DecryptByPassPhrase("Col193", "Id_TbPrs_TbThree", _TypeItem._Select_Condition, False, "", False)
                ' The null test keeps rows that already belong to a header from being copied.
                clsdata._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & _Keys & "',Col815)) is null "
                clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                clsdata._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            clsdata._StrSql &= "," & _Nserial_Insert & " From "
            clsdata._StrSql &= "Tb25"
            ' Same filters as the decrypting branch, on plain Col193 and Col815.
            If _Nserial_Select <> -1 Then
                clsdata._StrSql &= " where Col193=@Id_TbPrs_TbThree"
                clsdata._StrSql &= " and Col815 is null "
                clsdata._lstParameterName.Add("@Id_TbPrs_TbThree")
                clsdata._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        Return clsdata._ExecuteData(_TypeDataBase.None, "", False)
    End Function

End Class
