''' <summary>
''' Data access for Tb23, the service and insurance history rows. Every method chooses one of two
''' SQL forms. When the current database is Network or Local_SqlExperss, columns other than Col190
''' are written through EncryptByPassPhrase with ClsDataBase._Keys and read through
''' DecryptByPassPhrase. Otherwise they are plain values. Parameter names are added to
''' _DataBase._lstParameterName and _DataBase._lstParameterValue in pairs, so both lists stay the same length and
''' order.
''' </summary>
Public Class ClsTbOneAccess
#Region "Search"
    ''' <summary>
    ''' Search builds an AND of every non-zero or non-empty field of _info, plus the optional date
    ''' overlap, header/person selection and id list. Results come ordered by StartDate_TbOne.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbOne.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbOne
        ' Each call builds its SQL text and both parameter lists in its own ClsDataBase instance,
        ' and that same instance runs the query at the end. Str collects only the WHERE
        ' conditions. The column lists and the outer wrapper are joined to it after both storage
        ' branches have finished.
        Dim _DataBase As New ClsDataBase
        Dim Str As String = String.Empty
        ' Add records whether Str already holds a condition. Every block after the first checks it
        ' to decide whether to write " and " before its own condition. That joins the conditions
        ' into one AND chain with no leading or doubled separator.
        Dim Add As Boolean = False
        ' Every filter below reads the criteria through _ClsInfo. _info is not referenced again in
        ' this method.
        Dim _ClsInfo As ClsTbOne.InfoTable = _info
        ' The encrypted form is used only when no target database is passed and the current
        ' database is Network or Local_SqlExperss. Passing any _Var_TypeDataBase, such as a file
        ' at _StrPath, makes every column compare as plain values.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The inner select takes its column list from ClsTbOne._GetSqlCommand in the
            ' decrypting form, so the rows passed to the outer select already carry readable
            ' values. The WHERE text built in Str is attached to this inner select, not to the
            ' outer wrapper.
            _DataBase._StrSql = " Select " & ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb23"
            ' A field of 0 or an empty string means "no filter". A search therefore cannot ask for
            ' records whose value is exactly 0.
            If _ClsInfo._Days <> 0 Then
                Add = True
                ' As the first possible condition, this block needs no separator check. The helper
                ' is given the parameter name without its @, while the list entry is the same name
                ' with the @ prefix. Every block in this class keeps that pairing.
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col182", "Days_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            ' From here on each block follows one pattern: write a separator if Add is set, set
            ' Add, append one condition, then add one name and one value. A new filter has to
            ' repeat all four steps, or later conditions lose their separator and the two lists
            ' fall out of step.
            If _ClsInfo._DaysBime <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col186", "DaysBime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            ' The start/end equality filters apply only when _Selected is _None. With _Hamposhani
            ' the same parameter names carry the integer range bounds instead.
            If _ClsInfo._EndDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                ' With _Selected = _None and text in _EndDate, a row matches only if its decrypted
                ' end date equals that text character for character. Stored and searched dates
                ' must therefore use the same layout.
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col181", "EndDate_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            ' The key check is the one condition in this branch written out directly rather than
            ' produced by the helper.
            If _ClsInfo._ID_TabOne <> 0 Then
                If Add Then Str &= " and "
                Add = True
                ' Col190 is compared without decryption even in the encrypted form. The same holds
                ' for the Col190 conditions in _Update and the delete methods.
                Str &= "Col190=@ID_TabOne"
                ' Col190 is the same key that _Update, _Delete and _Delete_List use to pick
                ' individual rows.
                _DataBase._lstParameterName.Add("@ID_TabOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne)
            End If
            ' Col189 is the person column. _Delete_Prs and the _By_Prs case of the id list below
            ' also use it, so a non-zero _Id_TbPrs limits the search to one person's rows.
            If _ClsInfo._Id_TbPrs <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col189", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            ' Like every id filter here, a transfer id of 0 means no filter, so rows whose Col846
            ' is 0 cannot be singled out.
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col846", "ID_TabOne_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If
            ' The month, year and day counts are filtered independently. Each one is an exact
            ' match on its own column, never a total or a range.
            If _ClsInfo._Month <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col183", "Month_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col187", "MonthsBime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            ' The description is matched both as trimmed and as returned by _FixFarsi, so a row
            ' stored in either form is found.
            If _ClsInfo._Sharhe.Trim <> String.Empty Then
                If Add Then Str &= " and "
                Add = True
                ' The parentheses keep the OR local to the description. AND binds tighter than OR
                ' in SQL, so without them the conditions before and after would each attach to
                ' only one of the two alternatives.
                Str &= "("
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col179", "Sharhe_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Str &= " or "
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col179", "Sharhe_TbOne_1", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                Str &= ")"
                ' Two distinct names are used so that each alternative has its own parameter, and
                ' both pairs go into the lists in the same order as they appear in the SQL.
                _DataBase._lstParameterName.Add("@Sharhe_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Sharhe.Trim)
                _DataBase._lstParameterName.Add("@Sharhe_TbOne_1")
                _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(_ClsInfo._Sharhe.Trim))
            End If
            ' Unlike _Sharhe this value is not trimmed, so a string of spaces still adds a filter.
            If _ClsInfo._SharheBime <> String.Empty Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col185", "SharheBime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@SharheBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._SharheBime)
            End If
            ' Together with the end date block, this gives an exact match on both dates. A date
            ' range is only possible through _Hamposhani below.
            If _ClsInfo._StartDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col180", "StartDate_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            ' Col2173 is the same column that _Delete_TBH580 and _Insert_All filter on. Search,
            ' delete and copy therefore agree on which rows belong to a form type.
            If _ClsInfo._Type_For_Form_TbOne <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col2173", "Type_For_Form_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            ' The field is _By_Sanavat_Bime_TbOne, but the parameter is named @By_Bime_TbOne here
            ' and in _Insert and _Update. Any new SQL that touches Col2382 should reuse that name.
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col2382", "By_Bime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            ' Years and YearsBime, like the other count pairs, map to separate columns (Col184 and
            ' Col188). Setting one does not filter the other.
            If _ClsInfo._Years <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col184", "Years_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col188", "YearsBime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            ' Col817 links a row to a header. It is the same column the _Selection cases below
            ' test for null and that _Delete_Version checks against Tb69.
            If _ClsInfo._ID_TbH580 <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col817", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            ' The parameter name keeps its leading underscore, @_ID_TbUser, matching _Insert and
            ' _Update.
            If _ClsInfo._ID_TBUser <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col835", "_ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If
            ' Header records carry an id in Col817 and personal records leave it null.
            ' DecryptByPassPhrase of a null column is null, so the IS NULL tests still work on the
            ' encrypted column.
            Select Case _ClsInfo._Selection
                ' Only these two selections add a condition. Any other value of _Selection leaves
                ' header and personal rows mixed in the result.
                Case ClsGlobal._Selection._By_Header
                    If Add Then Str &= " and "
                    Add = True
                    ' The key is written into the SQL text itself rather than passed as a
                    ' parameter. Every DecryptByPassPhrase call spelled out literally in this
                    ' class does the same.
                    Str &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col817)) IS Not NULL "
                Case ClsGlobal._Selection._By_Prs
                    If Add Then Str &= " and "
                    Add = True
                    Str &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col817)) IS  NULL "
            End Select
            ' Overlap search: four OR'd cases keep a record whose span meets the range.
            ' Case one: the record lies wholly inside [@StartDate_TbOne, @EndDate_TbOne]. Case
            ' two: it starts on or before the range start and ends inside the range. Case three:
            ' it starts inside the range and ends on or after the range end. Case four: it starts
            ' on or before the range start and ends on or after the range end. Both sides are
            ' compared as integers of the form yyyymmdd rather than as text.
            If _ClsInfo._Selected = ClsGlobal._Select_Date._Hamposhani Then
                ' The separator here is decided by whether Str already has text, not by Add.
                Str += IIf(Str <> String.Empty, " And ", String.Empty)
                ' Add is set so that the id list after the range joins it with " and ".
                Add = True
                ' The four cases sit inside one outer pair of parentheses, so the whole range
                ' enters the AND chain as a single condition.
                Str &= "(( "
                ' SQL substring is 1-based, so positions 1-4, 6-2 and 9-2 read the same characters
                ' as .NET Substring(0,4), (5,2) and (8,2) below. Stored dates must keep that fixed
                ' layout with separators at positions 5 and 8.
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),9,2)"
                ' Case one begins: the record starts on or after the range start.
                Str &= ">=@StartDate_TbOne"
                Str &= " And "
                ' Col181 is the record end date, rebuilt the same way as the start date.
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),9,2)"
                Str &= "<=@EndDate_TbOne"
                Str &= ") or ("
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),9,2)"
                Str &= "<=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),9,2)"
                Str &= ">=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),9,2)"
                Str &= "<=@EndDate_TbOne"
                ' Case three begins: a start inside the range with an end on or after the range
                ' end.
                Str &= ") or ("
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),9,2)"
                Str &= ">=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),9,2)"
                Str &= "<=@EndDate_TbOne"
                Str &= " And "
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),9,2)"
                Str &= ">=@EndDate_TbOne"
                ' Case four begins: a record that covers the whole range.
                Str &= ") or ("
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col180)),9,2)"
                Str &= "<=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),1,4)*10000 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),6,2)*100 "
                Str &= "+substring(convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col181)),9,2)"
                Str &= ">=@EndDate_TbOne"
                ' The two closing parentheses end case four and the outer group opened before case
                ' one.
                Str &= "))"
                ' The two names are added here only. The equality filters above skip both dates
                ' unless _Selected is _None, so the names are never added twice.
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                ' When either date fails Validate_Date, both parameters are set to 0 instead of
                ' throwing on Substring. The overlap conditions are then compared against 0.
                If ClsGlobal.Validate_Date(_ClsInfo._StartDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And ClsGlobal.Validate_Date(_ClsInfo._EndDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                    ' Example: year part 1234, month 05, day 06 gives 1234*10000 + 5*100 + 6 =
                    ' 12340506. The string parts are turned into numbers by Visual Basic's
                    ' implicit conversion. This conversion is only reached after both dates passed
                    ' Validate_Date.
                    _DataBase._lstParameterValue.Add(_ClsInfo._StartDate.Substring(0, 4) * 10000 + _ClsInfo._StartDate.Substring(5, 2) * 100 + _ClsInfo._StartDate.Substring(8, 2))
                    ' Substring(8, 2) reads the ninth and tenth characters, so each date text must
                    ' be at least ten characters long when this line runs.
                    _DataBase._lstParameterValue.Add(_ClsInfo._EndDate.Substring(0, 4) * 10000 + _ClsInfo._EndDate.Substring(5, 2) * 100 + _ClsInfo._EndDate.Substring(8, 2))
                Else
                    ' With both bounds at 0, every case needs a start or end of at most 0. A row
                    ' whose dates compute to positive numbers therefore matches none of the four
                    ' cases.
                    _DataBase._lstParameterValue.Add(0)
                    _DataBase._lstParameterValue.Add(0)
                End If
            End If
            ' The ids are written into the SQL as numeric literals, not parameters; a null or
            ' empty list adds no filter. A non-empty list needs _Selection to be _By_Header or
            ' _By_Prs, which picks Col817 or Col189 as the column compared.
            If Not IsNothing(_lst) Then
                ' A list that exists but is empty is treated like a missing one.
                If _lst.Count <> 0 Then
                    If Add Then Str &= " And "
                    Add = True
                    ' The same ids are matched against the header column or the person column
                    ' depending on _Selection, which also drives the IS NULL test above. With
                    ' _By_Header, both tests apply to Col817 together.
                    Select Case _ClsInfo._Selection
                        Case ClsGlobal._Selection._By_Header
                            ' The decrypted nvarchar is compared against numeric literals, so SQL
                            ' Server converts the values implicitly.
                            Str &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col817)) in ( " & _lst(0)
                        Case ClsGlobal._Selection._By_Prs
                            Str &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col189)) in ( " & _lst(0)
                    End Select
                    ' The first id is written together with the opening "in ( ", so the loop
                    ' starts at index 1 and puts a comma before each later id. Example: ids 7, 9
                    ' and 12 give "in ( 7,9,12)".
                    For n As Integer = 1 To _lst.Count - 1
                        Str &= "," & _lst(n)
                    Next
                    Str &= ")"
                End If
            End If
        Else
            ' Plain form: columns are compared directly against parameters, with no encryption
            ' functions.
            _DataBase._StrSql = " Select " & ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) & " From Tb23"

            ' This mirrors the encrypted block, but compares the stored column with the parameter
            ' directly.
            If _ClsInfo._Days <> 0 Then
                Add = True
                Str &= "Col182=@Days_TbOne"
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            If _ClsInfo._DaysBime <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col186=@DaysBime_TbOne"
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            If _ClsInfo._EndDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col181=@EndDate_TbOne"
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            ' As in the encrypted branch, the key is compared as stored.
            If _ClsInfo._ID_TabOne <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col190=@ID_TabOne"
                _DataBase._lstParameterName.Add("@ID_TabOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne)
            End If
            If _ClsInfo._Id_TbPrs <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col189=@Id_TbPrs"
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col846=@ID_TabOne_Transfer"
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If
            If _ClsInfo._Month <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col183=@Month_TbOne"
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col187=@MonthsBime_TbOne"
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            ' Both alternatives compare the stored description with the trimmed text and with its
            ' _FixFarsi form. The parentheses keep the OR local, for the same reason as above.
            If _ClsInfo._Sharhe.Trim <> String.Empty Then
                If Add Then Str &= " and "
                Add = True
                Str &= "("
                Str &= "Col179=@Sharhe_TbOne"
                Str &= " or "
                Str &= "Col179=@Sharhe_TbOne_1"
                Str &= ")"
                _DataBase._lstParameterName.Add("@Sharhe_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Sharhe.Trim)
                _DataBase._lstParameterName.Add("@Sharhe_TbOne_1")
                _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(_ClsInfo._Sharhe.Trim))
            End If
            ' As in the encrypted branch, this text is not trimmed before the test.
            If _ClsInfo._SharheBime <> String.Empty Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col185=@SharheBime_TbOne"
                _DataBase._lstParameterName.Add("@SharheBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._SharheBime)
            End If
            If _ClsInfo._StartDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col180=@StartDate_TbOne"
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            If _ClsInfo._Type_For_Form_TbOne <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col2173=@Type_For_Form_TbOne"
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            ' The plain branch keeps the @By_Bime_TbOne parameter name for Col2382.
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col2382=@By_Bime_TbOne"
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            If _ClsInfo._Years <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col184=@Years_TbOne"
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col188=@YearsBime_TbOne"
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            If _ClsInfo._ID_TbH580 <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col817=@ID_TbH580"
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            If _ClsInfo._ID_TBUser <> 0 Then
                If Add Then Str &= " and "
                Add = True
                Str &= "Col835=@_ID_TbUser"
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If
            ' These are the same four overlap cases as the encrypted branch, applied to Col180 and
            ' Col181 as stored. The substring positions assume the same fixed ten-character date
            ' layout.
            If _ClsInfo._Selected = ClsGlobal._Select_Date._Hamposhani Then
                Str += IIf(Str <> String.Empty, " And ", String.Empty)
                Add = True
                Str &= "(( "
                Str &= "substring(Col180,1,4)*10000 "
                Str &= "+substring(Col180,6,2)*100 "
                Str &= "+substring(Col180,9,2)"
                Str &= ">=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(Col181,1,4)*10000 "
                Str &= "+substring(Col181,6,2)*100 "
                Str &= "+substring(Col181,9,2)"
                Str &= "<=@EndDate_TbOne"
                Str &= ") or ("
                Str &= "substring(Col180,1,4)*10000 "
                Str &= "+substring(Col180,6,2)*100 "
                Str &= "+substring(Col180,9,2)"
                Str &= "<=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(Col181,1,4)*10000 "
                Str &= "+substring(Col181,6,2)*100 "
                Str &= "+substring(Col181,9,2)"
                Str &= ">=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(Col181,1,4)*10000 "
                Str &= "+substring(Col181,6,2)*100 "
                Str &= "+substring(Col181,9,2)"
                Str &= "<=@EndDate_TbOne"
                Str &= ") or ("
                Str &= "substring(Col180,1,4)*10000 "
                Str &= "+substring(Col180,6,2)*100 "
                Str &= "+substring(Col180,9,2)"
                Str &= ">=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(Col180,1,4)*10000 "
                Str &= "+substring(Col180,6,2)*100 "
                Str &= "+substring(Col180,9,2)"
                Str &= "<=@EndDate_TbOne"
                Str &= " And "
                Str &= "substring(Col181,1,4)*10000 "
                Str &= "+substring(Col181,6,2)*100 "
                Str &= "+substring(Col181,9,2)"
                Str &= ">=@EndDate_TbOne"
                Str &= ") or ("
                Str &= "substring(Col180,1,4)*10000 "
                Str &= "+substring(Col180,6,2)*100 "
                Str &= "+substring(Col180,9,2)"
                Str &= "<=@StartDate_TbOne"
                Str &= " And "
                Str &= "substring(Col181,1,4)*10000 "
                Str &= "+substring(Col181,6,2)*100 "
                Str &= "+substring(Col181,9,2)"
                Str &= ">=@EndDate_TbOne"
                Str &= "))"
                ' This follows the same pairing rule: names first, start then end, with the values
                ' added below in that order.
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                ' As in the encrypted branch, an invalid start or end date sets both bounds to 0
                ' rather than calling Substring on it.
                If ClsGlobal.Validate_Date(_ClsInfo._StartDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And ClsGlobal.Validate_Date(_ClsInfo._EndDate, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                    _DataBase._lstParameterValue.Add(_ClsInfo._StartDate.Substring(0, 4) * 10000 + _ClsInfo._StartDate.Substring(5, 2) * 100 + _ClsInfo._StartDate.Substring(8, 2))
                    _DataBase._lstParameterValue.Add(_ClsInfo._EndDate.Substring(0, 4) * 10000 + _ClsInfo._EndDate.Substring(5, 2) * 100 + _ClsInfo._EndDate.Substring(8, 2))
                Else
                    _DataBase._lstParameterValue.Add(0)
                    _DataBase._lstParameterValue.Add(0)
                End If
            End If
            ' In this branch the header/person test comes after the range instead of before it.
            ' Because all conditions are ANDed, the order does not change the result, and neither
            ' test adds a parameter.
            Select Case _ClsInfo._Selection
                Case ClsGlobal._Selection._By_Header
                    If Add Then Str &= " and "
                    Add = True
                    ' Here the stored Col817 is tested for null directly.
                    Str &= "Col817 IS Not NULL "
                Case ClsGlobal._Selection._By_Prs
                    If Add Then Str &= " and "
                    Add = True
                    Str &= "Col817 IS  NULL "
            End Select

            If IsNothing(_lst) = False Then
                If _lst.Count <> 0 Then
                    If Add Then Str &= " And "
                    Add = True
                    Select Case _ClsInfo._Selection
                        Case ClsGlobal._Selection._By_Header
                            ' The ids are compared with Col817 or Col189 as stored, again written
                            ' as numeric literals rather than parameters.
                            Str &= "Tb23.Col817 in ( " & _lst(0)
                        Case ClsGlobal._Selection._By_Prs
                            Str &= "Tb23.Col189 in ( " & _lst(0)
                    End Select
                    For n As Integer = 1 To _lst.Count - 1
                        Str &= "," & _lst(n)
                    Next
                    Str &= ")"
                End If
            End If
        End If
        ' WHERE is only added when at least one condition set Add.
        If Add Then _DataBase._StrSql &= " Where " & Str
        ' The filtered query is wrapped and aliased Tb23 again, so the outer select can list
        ' header column names and order by StartDate_TbOne in both storage forms.
        _DataBase._StrSql = " select " & ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header, False) & " from (" & _DataBase._StrSql & ") as  Tb23"
        ' The ordering uses the StartDate_TbOne output column of the wrapped select, not a Tb23
        ' column name.
        _DataBase._StrSql &= " order by StartDate_TbOne"
        ' The target type and path are passed on to _ReadData along with a fresh ClsTbOne, and its
        ' result is returned.
        Return _DataBase._ReadData(New ClsTbOne, _Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Returns Tb23 records attached to qualifying Tb69 headers, joined to the _Type_Savabegh_One
    ''' domain. Each record is labelled with its options entry and marked when its description is
    ''' valid for the end-of-service bonus. In the encrypted form every column except Col190 is
    ''' decrypted.
    ''' </summary>
    Public Function _Search_PadashPaianKhedmat(ByVal _info As ClsTbOne_PadashPaianKhedmatView.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbOne_PadashPaianKhedmatView

        ' As in _Search, one ClsDataBase carries the SQL and both parameter lists. Str is used
        ' twice: first for the Tb69 header filter and then, after being cleared, for the Tb23
        ' filter.
        Dim _DataBase As New ClsDataBase
        Dim Str As String = String.Empty
        Dim Add As Boolean = False

        ' An inline table of domain ids and names is built from literal selects joined with UNION.
        ' The 0/'' first row keeps the union valid when the domain list is empty.
        Dim TbRefer_Header_Domain As String = String.Empty
        ' The first row names the columns, because in a UNION the first select sets the column
        ' names. Every later row only has to give its values in the same order.
        TbRefer_Header_Domain &= "Select 0 as Id_Domain"
        TbRefer_Header_Domain &= ",N'' as Name_Domain"
        TbRefer_Header_Domain &= " union "

        ' Same shape as the table above, but it keeps only domain entries accepted for the
        ' end-of-service bonus. Each row is flagged Col_Ghanon = 'True'.
        Dim TbRefer_Ghanon As String = String.Empty
        ' The second table has three columns, so each of its rows must also supply the flag
        ' column.
        TbRefer_Ghanon &= "Select 0 as Id_Domain"
        TbRefer_Ghanon &= ",N'' as Name_Domain"
        TbRefer_Ghanon &= ", 'True' as Col_Ghanon"
        TbRefer_Ghanon &= " union "
        ' ClsDomain is built for the _Type_Savabegh_One enum. Each of its rows adds one select to
        ' the first table and, if it qualifies, one to the second.
        For Each R As DataRow In (New ClsDomain(ClsGlobal._Enum._Type_Savabegh_One, False).Rows)
            TbRefer_Header_Domain += "Select " + R("Id_Domain") + " as " + "Id_Domain"
            ' Single quotes are doubled so that each name can be embedded as an N'' literal.
            TbRefer_Header_Domain += ",N'" + R("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
            ' Every row ends with " union ", so the text always ends with that word. The Remove
            ' call after the loop depends on this.
            TbRefer_Header_Domain &= " union "
            ' An entry counts as valid for the bonus only when the ClsGlobal function returns the
            ' same id it was given. A null id is passed as 0 and compared with -1, so it is kept
            ' only if the function returns -1 for 0.
            If ClsGlobal._Set_Savabegh_ValidForPadashPaianKhedmatVaZakhireMorkhasi(IIf(IsDBNull(R("Id_Domain")), 0, R("Id_Domain"))) = IIf(IsDBNull(R("Id_Domain")), -1, R("Id_Domain")) Then
                ' The row text repeats the one just added to the first table, with the flag column
                ' on top.
                TbRefer_Ghanon += "Select " + R("Id_Domain") + " as " + "Id_Domain"
                TbRefer_Ghanon += ",N'" + R("Name_Domain").ToString.Replace("'", "''") + "' as " + "Name_Domain"
                TbRefer_Ghanon &= ", 'True' as Col_Ghanon"
                TbRefer_Ghanon &= " union "
            End If
        Next
        ' Removes the trailing " union" left by the last appended row. The string always ends in "
        ' union " (7 characters), so Remove(Length - 7, 6) deletes the space and the word and
        ' keeps the final space. The leading 0/'' row guarantees that ending even when the domain
        ' has no rows.
        TbRefer_Header_Domain = TbRefer_Header_Domain.Remove(TbRefer_Header_Domain.Length - "union ".Length - 1, "union ".Length)
        TbRefer_Ghanon = TbRefer_Ghanon.Remove(TbRefer_Ghanon.Length - "union ".Length - 1, "union ".Length)

        ' _DataBase._StrSql is used temporarily to build the join tail (options and Ghanon joins). That
        ' text is moved into TbRefer_Header_Domain before the main statement starts.
        _DataBase._StrSql = " left outer join "

        ' Only Col_Options and Name_Domain leave this join. The domain id serves only to match
        ' entries against Tb20.
        _DataBase._StrSql &= "( Select Col_Options"
        _DataBase._StrSql &= ",TbRefer.Name_Domain"
        _DataBase._StrSql &= " From "
        _DataBase._StrSql &= "(" & TbRefer_Header_Domain & ") as TbRefer "
        _DataBase._StrSql &= " inner join "
        ' Options are the Tb20 parameters of type _Type_Savabegh_One. The inner join keeps only
        ' domain ids that appear there as Value_TbPara, and flags them Col_Options = 'True'.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The Tb20 column list comes from ClsParameter in the decrypting form. The join below
            ' reads Value_TbPara from it.
            _DataBase._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & ", 'True' as  Col_Options From Tb20"
            _DataBase._StrSql &= " where "
            ' The enum is concatenated as its numeric value and compared, without quotes, with the
            ' decrypted nvarchar text of Col106. SQL Server converts one side implicitly.
            _DataBase._StrSql &= " convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col106))=" & ClsGlobal._Enum._Type_Savabegh_One
        Else
            _DataBase._StrSql &= "( Select " & ClsParameter._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & ", 'True' as Col_Options From Tb20"
            _DataBase._StrSql &= " where "
            ' The plain branch compares the stored Col106 with the same numeric literal.
            _DataBase._StrSql &= "Col106=" & ClsGlobal._Enum._Type_Savabegh_One
        End If
        ' The Tb20 select is aliased Tb_Options here, and the surrounding select reuses the name
        ' one level up. The inner alias is visible only inside its own parentheses, so the two do
        ' not clash.
        _DataBase._StrSql &= " ) as Tb_Options  on "
        _DataBase._StrSql &= "TbRefer.Id_Domain"
        _DataBase._StrSql &= "=Tb_Options.Value_TbPara"
        ' Records are matched to domain entries by description text, not by id. A Sharhe_TbOne
        ' that differs from Name_Domain in any character gets null Col_Options and Name_Domain,
        ' and the left join still keeps the record.
        _DataBase._StrSql &= " ) as Tb_Options  on "
        _DataBase._StrSql &= "Tb23.Sharhe_TbOne"
        _DataBase._StrSql &= "=Tb_Options.Name_Domain"
        ' Col_Ghanon is 'True' only for descriptions whose domain entry passed the validity check
        ' above; for all other records it is null. The 0/'' row can only match an empty
        ' description.
        _DataBase._StrSql &= " left outer join "
        ' Tb_Ghanon is joined on the same description text as Tb_Options, so a record gets its
        ' Col_Ghanon flag only if its Sharhe_TbOne matches a qualifying Name_Domain exactly.
        _DataBase._StrSql &= " ( " & TbRefer_Ghanon & ") as Tb_Ghanon on "
        _DataBase._StrSql &= "Tb23.Sharhe_TbOne"
        _DataBase._StrSql &= "=Tb_Ghanon.Name_Domain"

        ' From here on TbRefer_Header_Domain holds the join tail, not the domain union. It is
        ' appended after the Tb69/Tb23 join.
        TbRefer_Header_Domain = _DataBase._StrSql
        ' Unlike the Tb23 column lists below, the outer column list takes no storage-form argument
        ' and is the same in both branches.
        _DataBase._StrSql = " Select " & ClsTbOne_PadashPaianKhedmatView._GetSqlCommand() & " From "
        Dim _ClsInfo As ClsTbOne_PadashPaianKhedmatView.InfoTable = _info
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' Tb69 is limited to headers that own at least one Tb23 row with Col2173 equal to 1,
            ' narrowed to the person when _Id_TbPrs is set. The header must also have Col798 = '1'
            ' and Col799 = '1' or '2'.
            _DataBase._StrSql &= "( Select Col744 as ID_TbH580"
            _DataBase._StrSql &= "," & ClsGlobal._GetString_DecryptByPassPhrase("Col825", "Serial_TbH580", ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            _DataBase._StrSql &= " From Tb69"

            ' The IN subquery reads Tb23 without an alias, so the unqualified Col2173 and Col189
            ' in it are resolved against Tb23, while the flags after its closing parenthesis apply
            ' to Tb69.
            Str &= "Col744 in ("
            Str &= " Select " & ClsGlobal._GetString_DecryptByPassPhrase("Col817", "ID_TbH580", ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " From Tb23"
            Str &= " where "
            ' Coalesce turns a null flag into '0', so rows with a null Col2173, Col798 or Col799
            ' never pass these tests. The values are compared as text.
            Str &= " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2173)),'0')='" & 1 & "'"
            ' When a person is given, the header must own a form-type-1 row of that person.
            ' @Id_TbPrs is the first parameter added in this method.
            If _ClsInfo._Id_TbPrs <> 0 Then
                Str &= " and " & ClsGlobal._GetString_DecryptByPassPhrase("Col189", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            ' This closes the IN subquery. The Col798 and Col799 tests that follow are on Tb69
            ' rows.
            Str &= ")"
            Str &= " and "
            Str &= " coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col798)),'0')='" & 1 & "'"
            Str &= " and "
            Str &= " ( coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799)),'0')='" & 1 & "'"
            ' Col799 accepts either '1' or '2'. The parentheses keep this OR from escaping the AND
            ' chain.
            Str &= " or coalesce(convert(nvarchar(max),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col799)),'0')='" & 2 & "'"
            Str &= ")"
            _DataBase._StrSql &= " where " & Str
            _DataBase._StrSql &= ") as  Tb69"
            ' Str is cleared because it is reused for the Tb23 filter. The Tb69 condition is
            ' already in _DataBase._StrSql.
            Str = String.Empty
            _DataBase._StrSql &= " inner join "
            ' The Tb23 side is a derived table of all columns in decrypting form, filtered by the
            ' conditions built next. It is aliased Tb23 so both the join condition and the later
            ' tail can refer to it.
            _DataBase._StrSql &= "( Select " & ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase, False) & " From Tb23"
            ' Str was just cleared, so the first possible condition needs no separator. This
            ' method checks whether Str is empty instead of keeping an Add flag.
            If _ClsInfo._Days <> 0 Then
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col182", "Days_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            If _ClsInfo._DaysBime <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col186", "DaysBime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            ' This method has no range form, so with _Selected set to anything other than _None
            ' the dates are not filtered at all.
            If _ClsInfo._EndDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col181", "EndDate_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            ' As in _Search, Col190 is compared as stored.
            If _ClsInfo._ID_TabOne <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col190=@ID_TabOne"
                _DataBase._lstParameterName.Add("@ID_TabOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne)
            End If
            ' @Id_TbPrs was already added to the parameter lists in the Tb69 subquery above. Here
            ' it is only referenced again, because the same parameter serves both conditions.
            If _ClsInfo._Id_TbPrs <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col189", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            End If
            ' Each remaining block uses the IIf separator test followed by one condition and,
            ' except for the person id, one new name/value pair.
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col846", "ID_TabOne_Transfer", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If
            If _ClsInfo._Month <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col183", "Month_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col187", "MonthsBime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            If _ClsInfo._StartDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col180", "StartDate_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            If _ClsInfo._Type_For_Form_TbOne <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col2173", "Type_For_Form_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col2382", "By_Bime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            If _ClsInfo._Years <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col184", "Years_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col188", "YearsBime_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            If _ClsInfo._ID_TbH580 <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col817", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            If _ClsInfo._ID_TBUser <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= ClsGlobal._GetString_DecryptByPassPhrase("Col835", "_ID_TbUser", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If

            ' The id list works as in _Search: with _By_Header it narrows by Col817, and with
            ' _By_Prs by Col189. This method has no IS NULL selection filter, so _Selection
            ' matters only here.
            If IsNothing(_lst) = False Then
                If _lst.Count <> 0 Then
                    Str += IIf(Str <> String.Empty, " And ", "")
                    Select Case _ClsInfo._Selection
                        Case ClsGlobal._Selection._By_Header
                            Str &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col817)) in ( " & _lst(0)
                        Case ClsGlobal._Selection._By_Prs
                            Str &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb23.Col189)) in ( " & _lst(0)
                    End Select
                    For n As Integer = 1 To _lst.Count - 1
                        Str &= "," & _lst(n)
                    Next
                    Str &= ")"
                End If
            End If
            ' WHERE is only written when some filter was added; Str is empty otherwise.
            _DataBase._StrSql += IIf(Str <> String.Empty, " where ", "") + Str
            _DataBase._StrSql &= ") as Tb23"
            ' The inner join on ID_TbH580 drops every record without a header. Personal rows with
            ' a null Col817 never appear in this result.
            _DataBase._StrSql &= " on Tb69.ID_TbH580"
            _DataBase._StrSql &= " = Tb23.ID_TbH580"
            ' Str is cleared again, and nothing reads it after this point.
            Str = String.Empty
        Else
            ' The plain branch builds the same shape from the stored columns. Col825 is selected
            ' directly, and the IN test compares Col744 with the stored Col817.
            _DataBase._StrSql &= "( Select Col744 as ID_TbH580"
            _DataBase._StrSql &= ",Col825 as Serial_TbH580"
            _DataBase._StrSql &= " From Tb69"

            Str &= "Col744 in ("
            Str &= " Select Col817 as ID_TbH580 From Tb23"
            Str &= " where "
            ' As in the encrypted branch, a null flag becomes '0' and the comparison with '1' is
            ' made as text.
            Str &= " coalesce(Col2173,'0')='" & 1 & "'"
            If _ClsInfo._Id_TbPrs <> 0 Then
                Str &= " and Col189=@Id_TbPrs"
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            Str &= ")"
            Str &= " and "
            Str &= " coalesce(Col798,'0')='" & 1 & "'"
            Str &= " and "
            Str &= " ( coalesce(Col799,'0')='" & 1 & "'"
            Str &= " or coalesce(Col799,'0')='" & 2 & "'"
            Str &= ")"
            _DataBase._StrSql &= " where " & Str
            _DataBase._StrSql &= ") as  Tb69"
            Str = String.Empty
            _DataBase._StrSql &= " inner join "
            ' The plain derived table uses the caption form of the Tb23 column list, with the same
            ' filters and parameter names as the encrypted branch.
            _DataBase._StrSql &= "( Select " & ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption, False) & " From Tb23"
            If _ClsInfo._Days <> 0 Then
                Str &= "Col182=@Days_TbOne"
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            If _ClsInfo._DaysBime <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col186=@DaysBime_TbOne"
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            If _ClsInfo._EndDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col181=@EndDate_TbOne"
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            If _ClsInfo._ID_TabOne <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col190=@ID_TabOne"
                _DataBase._lstParameterName.Add("@ID_TabOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne)
            End If
            ' Only the condition is added here, because @Id_TbPrs already went into the lists with
            ' the Tb69 subquery of this branch.
            If _ClsInfo._Id_TbPrs <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col189=@Id_TbPrs"
            End If
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col846=@ID_TabOne_Transfer"
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If
            If _ClsInfo._Month <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col183=@Month_TbOne"
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col187=@MonthsBime_TbOne"
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            If _ClsInfo._StartDate <> String.Empty And _ClsInfo._Selected = ClsGlobal._Select_Date._None Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col180=@StartDate_TbOne"
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            If _ClsInfo._Type_For_Form_TbOne <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col2173=@Type_For_Form_TbOne"
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col2382=@By_Bime_TbOne"
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            If _ClsInfo._Years <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col184=@Years_TbOne"
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col188=@YearsBime_TbOne"
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            If _ClsInfo._ID_TbH580 <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col817=@ID_TbH580"
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            If _ClsInfo._ID_TBUser <> 0 Then
                Str += IIf(Str <> String.Empty, " And ", "")
                Str &= "Col835=@_ID_TbUser"
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If

            If IsNothing(_lst) = False Then
                If _lst.Count <> 0 Then
                    Str += IIf(Str <> String.Empty, " And ", "")
                    Select Case _ClsInfo._Selection
                        Case ClsGlobal._Selection._By_Header
                            Str &= "Tb23.Col817 in ( " & _lst(0)
                        Case ClsGlobal._Selection._By_Prs
                            Str &= "Tb23.Col189 in ( " & _lst(0)
                    End Select
                    For n As Integer = 1 To _lst.Count - 1
                        Str &= "," & _lst(n)
                    Next
                    Str &= ")"
                End If
            End If
            _DataBase._StrSql += IIf(Str <> String.Empty, " where ", "") + Str
            _DataBase._StrSql &= ") as Tb23"
            _DataBase._StrSql &= " on Tb69.ID_TbH580"
            _DataBase._StrSql &= " = Tb23.ID_TbH580"
            Str = String.Empty
        End If
        ' The join tail refers to Tb23.Sharhe_TbOne, so it must come after the inner select
        ' aliased Tb23.
        _DataBase._StrSql &= TbRefer_Header_Domain
        ' The target type and path, which also chose the SQL form at the top of each branch, are
        ' passed to _ReadData with a fresh ClsTbOne_PadashPaianKhedmatView, and its result is
        ' returned.
        Return _DataBase._ReadData(New ClsTbOne_PadashPaianKhedmatView, _Var_TypeDataBase, _StrPath, False)
    End Function
#End Region

#Region "Save"
    ''' <summary>
    ''' Inserts one record, including a column only when its value is non-zero or non-empty or its
    ''' update flag is _Yes. Id columns go in only when non-zero. The column list, value list and
    ''' parameter lists grow in the same order, so they stay aligned. The result of _InsertData is
    ''' returned unchanged.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbOne.InfoTable, Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        ' The statement starts with the column list already opened. Column names collect in Str
        ' and the matching placeholders in Str_Vlue, and the two are joined only at the end.
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb23 ( "
        Dim Str As String = String.Empty
        Dim Str_Vlue As String = String.Empty
        Dim Add As Boolean = False
        Dim _ClsInfo As ClsTbOne.InfoTable = _info
        ' Encrypted form: each value placeholder is wrapped by _GetString_EncryptByPassPhrase. In
        ' the plain branch the bare parameter name is used instead.
        If _Var_TypeDatabase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' This is the first candidate column, so it writes no separator. A 0 is still stored
            ' when _Update_Days is _Yes. Otherwise the column is left out of the insert and gets
            ' whatever Tb23 supplies for an omitted column.
            If _ClsInfo._Days <> 0 Or _ClsInfo._Update_Days = ClsGlobal._Updated._Yes Then
                Add = True
                Str &= "Col182"
                ' In the insert form the helper receives the parameter name twice. Its output goes
                ' into the values list, while Str receives the bare column name.
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("Days_TbOne", "Days_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            If _ClsInfo._DaysBime <> 0 Or _ClsInfo._Update_DaysBime = ClsGlobal._Updated._Yes Then
                ' Both lists get their comma together, so the nth column name always pairs with
                ' the nth placeholder and the nth parameter.
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col186"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("DaysBime_TbOne", "DaysBime_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            ' With _Update_EndDate = _Yes, an empty end date is still inserted as an empty value
            ' instead of being left out.
            If _ClsInfo._EndDate <> String.Empty Or _ClsInfo._Update_EndDate = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col181"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("EndDate_TbOne", "EndDate_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            If _ClsInfo._Month <> 0 Or _ClsInfo._Update_Month = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col183"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("Month_TbOne", "Month_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Or _ClsInfo._Update_MonthsBime = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col187"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("MonthsBime_TbOne", "MonthsBime_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            ' _Update_Sharhe = _Yes lets even a blank description be inserted.
            If _ClsInfo._Sharhe.Trim <> String.Empty Or _ClsInfo._Update_Sharhe = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col179"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("Sharhe_TbOne", "Sharhe_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@Sharhe_TbOne")
                ' The emptiness test trims, but the stored value is the untrimmed text passed
                ' through _FixFarsi_Hokm. Searches match the trimmed text and its _FixFarsi form.
                _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(_ClsInfo._Sharhe))
            End If
            ' Unlike Col179, this test does not trim, so a value of only spaces is enough to
            ' include the column.
            If _ClsInfo._SharheBime <> String.Empty Or _ClsInfo._Update_SharheBime = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col185"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("SharheBime_TbOne", "SharheBime_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@SharheBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._SharheBime)
            End If
            ' A start date is stored as given. The range search later reads it at fixed positions,
            ' so the text must keep the ten-character layout it expects.
            If _ClsInfo._StartDate <> String.Empty Or _ClsInfo._Update_StartDate = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col180"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("StartDate_TbOne", "StartDate_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            ' Col2173 is the form type that _Insert_All and _Delete_TBH580 later filter on.
            If _ClsInfo._Type_For_Form_TbOne <> 0 Or _ClsInfo._Update_Type_For_Form_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col2173"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("Type_For_Form_TbOne", "Type_For_Form_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Or _ClsInfo._Update_By_Sanavat_Bime_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col2382"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("By_Bime_TbOne", "By_Bime_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            If _ClsInfo._Years <> 0 Or _ClsInfo._Update_Years = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col184"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("Years_TbOne", "Years_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Or _ClsInfo._Update_YearsBime = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col188"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("YearsBime_TbOne", "YearsBime_TbOne", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            ' Id columns have no update flag, so an insert can never store 0 in them; a zero id
            ' leaves the column out of the insert.
            If _ClsInfo._ID_TbH580 <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col817"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TbH580", "ID_TbH580", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            If _ClsInfo._ID_TBUser <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col835"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("_ID_TbUser", "_ID_TbUser", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If
            ' Col189 is written only for a non-zero person id, so a row inserted with 0 carries no
            ' person id from this method.
            If _ClsInfo._Id_TbPrs <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col189"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("Id_TbPrs", "Id_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col846"
                Str_Vlue &= ClsGlobal._GetString_EncryptByPassPhrase("ID_TabOne_Transfer", "ID_TabOne_Transfer", ClsGlobal._TypeItem._Insert_Value)
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If
        Else
            ' In the plain branch the placeholders are the bare parameter names. Str is assigned
            ' here rather than appended to, but it is still empty at this point, so the result is
            ' the same.
            If _ClsInfo._Days <> 0 Or _ClsInfo._Update_Days = ClsGlobal._Updated._Yes Then
                Add = True
                Str = "Col182"
                Str_Vlue &= "@Days_TbOne"
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            If _ClsInfo._DaysBime <> 0 Or _ClsInfo._Update_DaysBime = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col186"
                Str_Vlue &= "@DaysBime_TbOne"
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            If _ClsInfo._EndDate <> String.Empty Or _ClsInfo._Update_EndDate = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col181"
                Str_Vlue &= "@EndDate_TbOne"
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            If _ClsInfo._Month <> 0 Or _ClsInfo._Update_Month = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col183"
                Str_Vlue &= "@Month_TbOne"
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Or _ClsInfo._Update_MonthsBime = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col187"
                Str_Vlue &= "@MonthsBime_TbOne"
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            If _ClsInfo._Sharhe.Trim <> String.Empty Or _ClsInfo._Update_Sharhe = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col179"
                Str_Vlue &= "@Sharhe_TbOne"
                _DataBase._lstParameterName.Add("@Sharhe_TbOne")
                ' As in the encrypted branch, the untrimmed description goes through
                ' _FixFarsi_Hokm before it is stored.
                _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(_ClsInfo._Sharhe))
            End If
            If _ClsInfo._SharheBime <> String.Empty Or _ClsInfo._Update_SharheBime = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col185"
                Str_Vlue &= "@SharheBime_TbOne"
                _DataBase._lstParameterName.Add("@SharheBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._SharheBime)
            End If
            If _ClsInfo._StartDate <> String.Empty Or _ClsInfo._Update_StartDate = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col180"
                Str_Vlue &= "@StartDate_TbOne"
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            If _ClsInfo._Type_For_Form_TbOne <> 0 Or _ClsInfo._Update_Type_For_Form_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col2173"
                Str_Vlue &= "@Type_For_Form_TbOne"
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Or _ClsInfo._Update_By_Sanavat_Bime_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col2382"
                Str_Vlue &= "@By_Bime_TbOne"
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            If _ClsInfo._Years <> 0 Or _ClsInfo._Update_Years = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col184"
                Str_Vlue &= "@Years_TbOne"
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Or _ClsInfo._Update_YearsBime = ClsGlobal._Updated._Yes Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col188"
                Str_Vlue &= "@YearsBime_TbOne"
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            ' As in the encrypted branch, the id columns are written only when non-zero.
            If _ClsInfo._ID_TbH580 <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col817"
                Str_Vlue &= "@ID_TbH580"
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            If _ClsInfo._ID_TBUser <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col835"
                Str_Vlue &= "@_ID_TbUser"
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If
            If _ClsInfo._Id_TbPrs <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col189"
                Str_Vlue &= "@Id_TbPrs"
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                If Add Then
                    Str &= ","
                    Str_Vlue &= ","
                End If
                Add = True
                Str &= "Col846"
                Str_Vlue &= "@ID_TabOne_Transfer"
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If

            ' Col190 is written explicitly only for a Send target with a non-zero id; otherwise it
            ' is left out of the insert. Send always reaches this branch, because the encrypted
            ' branch requires _Var_TypeDatabase to be None.
            If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then
                ' An id of 0 leaves Col190 out even for a Send target.
                If _ClsInfo._ID_TabOne <> 0 Then
                    If Add Then
                        Str &= ","
                        Str_Vlue &= ","
                    End If
                    Add = True
                    Str &= "Col190"
                    Str_Vlue &= "@ID_TabOne"
                    _DataBase._lstParameterName.Add("@ID_TabOne")
                    _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne)
                End If
            End If
        End If
        ' Only the local variable is cleared. All values have already been copied into the
        ' parameter lists.
        _ClsInfo = Nothing
        ' The column list and value list are closed together because they were built with matching
        ' separators.
        If Add Then _DataBase._StrSql &= Str & " ) Values ( " & Str_Vlue & ")"
        ' _InsertData receives the same target type and path that chose the branch above.
        Return _DataBase._InsertData(_Var_TypeDatabase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Rewrites one record chosen by Col190. Each field is written when it is non-zero or
    ''' non-empty, or when its update flag asks for it. The storage form always follows the current
    ''' database, and the statement always runs on it.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbOne.InfoTable) As Boolean
        ' SET items are appended straight to _StrSql, separated by commas. The WHERE on Col190 is
        ' added after both branches.
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Update Tb23 Set "
        Dim Add As Boolean = False
        Dim _ClsInfo As ClsTbOne.InfoTable = _info
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' Days and DaysBime are written unless their flag is _No, while the other fields are
            ' written only when their flag is _Yes. The two tests differ only if _Updated has
            ' values besides _Yes and _No.
            If _ClsInfo._Days <> 0 Or _ClsInfo._Update_Days <> ClsGlobal._Updated._No Then
                Add = True
                ' In the update form the helper takes the column name first and then the parameter
                ' name, unlike the insert form, which repeats the parameter name.
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col182", "Days_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            If _ClsInfo._DaysBime <> 0 Or _ClsInfo._Update_DaysBime <> ClsGlobal._Updated._No Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col186", "DaysBime_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            ' Example: with an empty _EndDate and _Update_EndDate = _Yes, Col181 is overwritten
            ' from an empty parameter. With any other flag value, the stored end date is kept.
            If _ClsInfo._EndDate <> String.Empty Or _ClsInfo._Update_EndDate = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col181", "EndDate_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            If _ClsInfo._Month <> 0 Or _ClsInfo._Update_Month = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col183", "Month_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Or _ClsInfo._Update_MonthsBime = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col187", "MonthsBime_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            ' The emptiness test trims, but the written value is the untrimmed text passed through
            ' _FixFarsi_Hokm, just as in _Insert.
            If _ClsInfo._Sharhe.Trim <> String.Empty Or _ClsInfo._Update_Sharhe = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col179", "Sharhe_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@Sharhe_TbOne")
                _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(_ClsInfo._Sharhe))
            End If
            If _ClsInfo._SharheBime <> String.Empty Or _ClsInfo._Update_SharheBime = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col185", "SharheBime_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@SharheBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._SharheBime)
            End If
            ' A start date written here is later read by the range search at fixed positions, so
            ' it must keep the layout described there.
            If _ClsInfo._StartDate <> String.Empty Or _ClsInfo._Update_StartDate = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col180", "StartDate_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            If _ClsInfo._Type_For_Form_TbOne <> 0 Or _ClsInfo._Update_Type_For_Form_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2173", "Type_For_Form_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Or _ClsInfo._Update_By_Sanavat_Bime_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2382", "By_Bime_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            If _ClsInfo._Years <> 0 Or _ClsInfo._Update_Years = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col184", "Years_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Or _ClsInfo._Update_YearsBime = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col188", "YearsBime_TbOne", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            ' The ids have no update flag. _Update can replace them with a non-zero value but can
            ' never clear them.
            If _ClsInfo._ID_TbH580 <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col817", "ID_TbH580", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            If _ClsInfo._Id_TbPrs <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col189", "Id_TbPrs", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col846", "ID_TabOne_Transfer", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If
            If _ClsInfo._ID_TBUser <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col835", "_ID_TbUser", ClsGlobal._TypeItem._Update_Value)
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If
        Else
            ' The plain branch uses the same inclusion tests as the encrypted one, including the
            ' looser _No test for the two day counts.
            If _ClsInfo._Days <> 0 Or _ClsInfo._Update_Days <> ClsGlobal._Updated._No Then
                Add = True
                _DataBase._StrSql &= "Col182=@Days_TbOne"
                _DataBase._lstParameterName.Add("@Days_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Days)
            End If
            If _ClsInfo._DaysBime <> 0 Or _ClsInfo._Update_DaysBime <> ClsGlobal._Updated._No Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col186=@DaysBime_TbOne"
                _DataBase._lstParameterName.Add("@DaysBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._DaysBime)
            End If
            If _ClsInfo._EndDate <> String.Empty Or _ClsInfo._Update_EndDate = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col181=@EndDate_TbOne"
                _DataBase._lstParameterName.Add("@EndDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._EndDate)
            End If
            If _ClsInfo._Month <> 0 Or _ClsInfo._Update_Month = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col183=@Month_TbOne"
                _DataBase._lstParameterName.Add("@Month_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Month)
            End If
            If _ClsInfo._MonthsBime <> 0 Or _ClsInfo._Update_MonthsBime = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col187=@MonthsBime_TbOne"
                _DataBase._lstParameterName.Add("@MonthsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._MonthsBime)
            End If
            ' The stored description is transformed the same way as in the encrypted branch.
            If _ClsInfo._Sharhe.Trim <> String.Empty Or _ClsInfo._Update_Sharhe = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col179=@Sharhe_TbOne"
                _DataBase._lstParameterName.Add("@Sharhe_TbOne")
                _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi_Hokm(_ClsInfo._Sharhe))
            End If
            If _ClsInfo._SharheBime <> String.Empty Or _ClsInfo._Update_SharheBime = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col185=@SharheBime_TbOne"
                _DataBase._lstParameterName.Add("@SharheBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._SharheBime)
            End If
            If _ClsInfo._StartDate <> String.Empty Or _ClsInfo._Update_StartDate = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col180=@StartDate_TbOne"
                _DataBase._lstParameterName.Add("@StartDate_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._StartDate)
            End If
            If _ClsInfo._Type_For_Form_TbOne <> 0 Or _ClsInfo._Update_Type_For_Form_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col2173=@Type_For_Form_TbOne"
                _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Type_For_Form_TbOne)
            End If
            If _ClsInfo._By_Sanavat_Bime_TbOne <> 0 Or _ClsInfo._Update_By_Sanavat_Bime_TbOne = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col2382=@By_Bime_TbOne"
                _DataBase._lstParameterName.Add("@By_Bime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._By_Sanavat_Bime_TbOne)
            End If
            If _ClsInfo._Years <> 0 Or _ClsInfo._Update_Years = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col184=@Years_TbOne"
                _DataBase._lstParameterName.Add("@Years_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._Years)
            End If
            If _ClsInfo._YearsBime <> 0 Or _ClsInfo._Update_YearsBime = ClsGlobal._Updated._Yes Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col188=@YearsBime_TbOne"
                _DataBase._lstParameterName.Add("@YearsBime_TbOne")
                _DataBase._lstParameterValue.Add(_ClsInfo._YearsBime)
            End If
            If _ClsInfo._ID_TbH580 <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col817=@ID_TbH580"
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TbH580)
            End If
            If _ClsInfo._Id_TbPrs <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col189=@Id_TbPrs"
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_ClsInfo._Id_TbPrs)
            End If
            If _ClsInfo._ID_TabOne_Transfer <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col846=@ID_TabOne_Transfer"
                _DataBase._lstParameterName.Add("@ID_TabOne_Transfer")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne_Transfer)
            End If
            If _ClsInfo._ID_TBUser <> 0 Then
                If Add Then _DataBase._StrSql &= ","
                Add = True
                _DataBase._StrSql &= "Col835=@_ID_TbUser"
                _DataBase._lstParameterName.Add("@_ID_TbUser")
                _DataBase._lstParameterValue.Add(_ClsInfo._ID_TBUser)
            End If
        End If
        ' The key goes last in both the SQL and the parameter lists, after all SET values.
        _DataBase._StrSql &= " Where Col190=@ID_TabOne"
        _DataBase._lstParameterName.Add("@ID_TabOne")
        _DataBase._lstParameterValue.Add(_ClsInfo._ID_TabOne)
        ' The Boolean result of _ExecuteData is returned as is.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Deletes the single record whose Col190 equals nserial.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean
        ' Col190 is compared as stored in either storage form, and the statement always runs on
        ' the current database.
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb23"
        _DataBase._StrSql &= " Where Col190=@ID_TabOne"
        _DataBase._lstParameterName.Add("@ID_TabOne")
        _DataBase._lstParameterValue.Add(nserial)
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes every record of the person nserial, header and personal rows alike.
    ''' </summary>
    Public Function _Delete_Prs(ByVal nserial As Long) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb23"
        ' The storage form follows the current database, because this method takes no target
        ' database.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _DataBase._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col189", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        Else
            _DataBase._StrSql &= " Where Col189=@Id_TbPrs"
        End If
        ' The name is added once, after the WHERE text. In the encrypted form the helper's
        ' condition refers to that same name.
        _DataBase._lstParameterName.Add("@Id_TbPrs")
        _DataBase._lstParameterValue.Add(nserial)
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes the person's rows except those whose Col190 is in _lst. The ids are written into the
    ''' SQL as literals, and _Nserial is passed as the person parameter as given.
    ''' </summary>
    Public Function _Delete_List(ByVal _lst As List(Of Long), ByVal _Nserial As String, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb23"
        ' Like _Delete_Version, this method accepts a target type and path. Passing a target
        ' selects the plain form, and the same target is forwarded to _ExecuteData.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            _DataBase._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col189", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        Else
            _DataBase._StrSql &= " Where Col189=@Id_TbPrs"
        End If
        _DataBase._lstParameterName.Add("@Id_TbPrs")
        ' _Nserial is a String, so the person value is added as text and compared with Col189,
        ' either decrypted or as stored.
        _DataBase._lstParameterValue.Add(_Nserial)
        ' An empty list excludes nothing, so every row of the person is deleted.
        If _lst.Count = 0 Then Return _DataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
        ' Col190 is compared as stored, and the ids are written as literals. Example: ids 4 and 8
        ' give "and Col190 not in (4,8 )", which keeps those two rows of the person.
        _DataBase._StrSql &= " and Col190 not in ("
        If _lst.Count <> 0 Then
            _DataBase._StrSql &= _lst(0)
        End If
        ' The first id is already written, so the loop starts at index 1 and puts a comma before
        ' each later id.
        For n As Integer = 1 To _lst.Count - 1
            _DataBase._StrSql &= "," & _lst(n)
        Next
        _DataBase._StrSql &= " ) "
        Return _DataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
    End Function
    ''' <summary>
    ''' Deletes the rows of one header that also carry the given form type. Rows of the same header
    ''' with another form type are kept.
    ''' </summary>
    Public Function _Delete_TBH580(ByVal nserial As Long, ByVal _Var_Type_For_Form As ClsGlobal._Type_For_Form) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb23"
        ' The storage form follows the current database, because this method takes no target.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            _DataBase._StrSql &= " Where " & ClsGlobal._GetString_DecryptByPassPhrase("Col817", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            _DataBase._StrSql &= " and " & ClsGlobal._GetString_DecryptByPassPhrase("Col2173", "Type_For_Form_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        Else
            _DataBase._StrSql &= " Where Col817=@ID_TbH580"
            _DataBase._StrSql &= " and Col2173=@Type_For_Form_TbOne"
        End If
        ' Both names go in first, then both values in the same order, which keeps each name paired
        ' with its value.
        _DataBase._lstParameterName.Add("@ID_TbH580")
        _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
        _DataBase._lstParameterValue.Add(nserial)
        ' The enum value is passed as the parameter for Col2173, the same form-type column that
        ' _Insert_All filters on.
        _DataBase._lstParameterValue.Add(_Var_Type_For_Form)

        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Deletes rows whose Col817 names a header no longer present in Tb69.Col744. Rows with a null
    ''' Col817 (personal records) are never removed. If Tb69.Col744 held any null, NOT IN would
    ''' match nothing and no row would be deleted.
    ''' </summary>
    Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb23"
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The decrypted Col817 text is compared with Col744 as stored, so SQL Server converts
            ' one side implicitly.
            _DataBase._StrSql &= " Where  (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col817)) not in "
            _DataBase._StrSql &= " (Select Col744 From Tb69 ) "
            ' A null Col817 already makes NOT IN yield unknown rather than true. The IS NOT NULL
            ' test inside the same parentheses states that exclusion outright.
            _DataBase._StrSql &= "  And convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col817)) Is NOT NULL)"
        Else
            _DataBase._StrSql &= " Where (Col817"
            _DataBase._StrSql &= " Not in(Select Col744 From Tb69"
            _DataBase._StrSql &= " ) And Col817  Is  NOT NULL)"
        End If
        ' The target type and path are forwarded, so the cleanup can run against another database.
        Return _DataBase._ExecuteData(_Var_TypeDataBase, _StrPath, False)
    End Function

    ''' <summary>
    ''' Runs against the Transfer database at _strPath and removes rows whose person id is not in
    ''' Tb22.Col170. Col189 is compared as stored, since _Insert with a named target writes plain
    ''' values.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql &= " Delete From Tb23"
        ' Col189 holds the person id of each row, and Tb22.Col170 is the list of person ids it is
        ' checked against.
        _DataBase._StrSql &= " Where Col189"
        _DataBase._StrSql &= " not in ( Select Col170 From "
        _DataBase._StrSql &= "Tb22)"
        ' This always runs with the Transfer type and the given path, so the current database
        ' plays no part. Rows with a null Col189 make NOT IN yield unknown, so they are kept.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.Transfer, _strPath, False)
    End Function
#End Region

#Region "Insert All"
    ''' <summary>
    ''' Copies every row of header _Nserial_Select with form type _var_Type_For_Form into new rows
    ''' under header _Nserial_Insert; a select id of -1 copies rows of that form type from all
    ''' headers. In the encrypted form the copied columns keep their stored bytes, and only the new
    ''' literals are encrypted here.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _var_Type_For_Form As ClsGlobal._Type_For_Form = ClsGlobal._Type_For_Form._Form580, Optional ByVal _For_insert_From_Moafiat_To_Form580 As Boolean = False) As Boolean
        ' Col817 is removed from the generated header list so it can be re-added last, where the
        ' new header id is supplied. The removal matches "Col817,", so it only takes effect when
        ' Col817 is followed by a comma in that list.
        Dim st As String = ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header, False).Replace("Col817,", "")
        ' The insert names st and then Col817. The select below must produce its values in exactly
        ' that order.
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb23 ( "
        _DataBase._StrSql &= st & ",Col817 )"
        ' Positional copy. The column list is st followed by Col817, but in the
        ' _For_insert_From_Moafiat_To_Form580 case ",Col2173" is dropped from the select list and
        ' a literal 1 is pushed in before the new header id. The values only land in the right
        ' columns if Col2173 is the last item of st. Example: insert columns (A, B, Col2173,
        ' Col817) take select values (A, B, 1, _Nserial_Insert).
        _DataBase._StrSql += " Select " + IIf(_For_insert_From_Moafiat_To_Form580, st.Replace(",Col2173", ""), st) + ","
        ' The storage form follows the current database, because no target is accepted. The copied
        ' columns are selected unchanged in both forms.
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' The literal 1 and the new header id are encrypted from their nvarchar form, so
            ' reading them back with convert(nvarchar) after decryption yields the same text as
            ' the other values.
            If _For_insert_From_Moafiat_To_Form580 Then _DataBase._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & 1 & ")) ,"
            ' _Nserial_Insert is written into the SQL as a literal rather than bound as a
            ' parameter.
            _DataBase._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & "))  From "
            _DataBase._StrSql &= "Tb23"
            ' Only -1 skips the header filter. Any other value, 0 included, is matched against
            ' Col817.
            If _Nserial_Select <> -1 Then
                _DataBase._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col817", "ID_TbH580", ClsGlobal._TypeItem._Select_Condition, False, "", False)

                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_Nserial_Select)
            End If
            ' The form type filter always applies. The Col817 condition precedes it only when a
            ' header id was given, hence the " and " versus " where " choice.
            _DataBase._StrSql &= If(_Nserial_Select <> -1, " and ", " where ") & ClsGlobal._GetString_DecryptByPassPhrase("Col2173", "Type_For_Form_TbOne", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
            _DataBase._lstParameterValue.Add(_var_Type_For_Form)
        Else
            ' In the plain form the literal 1 and the new header id are written as bare numbers.
            If _For_insert_From_Moafiat_To_Form580 Then _DataBase._StrSql &= 1 & ","
            _DataBase._StrSql &= _Nserial_Insert & " From "
            _DataBase._StrSql &= "Tb23"
            If _Nserial_Select <> -1 Then
                _DataBase._StrSql &= " where Col817=@ID_TbH580"
                _DataBase._lstParameterName.Add("@ID_TbH580")
                _DataBase._lstParameterValue.Add(_Nserial_Select)
            End If
            _DataBase._StrSql &= If(_Nserial_Select <> -1, " and ", " where ") & "Col2173=@Type_For_Form_TbOne"
            _DataBase._lstParameterName.Add("@Type_For_Form_TbOne")
            _DataBase._lstParameterValue.Add(_var_Type_For_Form)
        End If
        ' Like _Update, this copy always runs on the current database.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
    ''' <summary>
    ''' Copies a person's rows that have no header (Col817 null) into new rows under header
    ''' _Nserial_Insert. With -1 there is no filter at all, so every row of Tb23, header rows
    ''' included, is copied.
    ''' </summary>
    Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        ' Like _Insert_All, this copies with a single INSERT ... SELECT on Tb23, so rows are
        ' copied inside the database and never pass through the parameter lists.
        Dim _DataBase As New ClsDataBase
        _DataBase._StrSql = "Insert Into Tb23 ( "
        ' Here ",Col817" is removed from both generated lists and then re-added last, so the new
        ' header id is the final select value. The match needs a comma before Col817.
        _DataBase._StrSql &= ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._Insert_Header, False).Replace(",Col817", "") & ",Col817 )"
        ' The select list comes from the _insert_Value variant of _GetSqlCommand, also with
        ' ",Col817" removed. Because the copy is positional, this list and the header list must
        ' name their columns in the same order.
        _DataBase._StrSql &= " Select " & ClsTbOne._GetSqlCommand(ClsGlobal._Type_Value_Return._insert_Value, False).Replace(",Col817", "")
        If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss Then
            ' As in _Insert_All, the new header id is encrypted from its text form and becomes the
            ' last value, matching Col817 at the end of the column list.
            _DataBase._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            _DataBase._StrSql &= "Tb23"
            ' Only -1 skips both filters. Any other value selects that person's rows.
            If _Nserial_Select <> -1 Then
                _DataBase._StrSql &= " where " & ClsGlobal._GetString_DecryptByPassPhrase("Col189", "Id_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                ' Rows that already belong to a header are excluded, so only the person's own rows
                ' are copied.
                _DataBase._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col817)) is null "
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            ' In the plain form the new header id is written as a bare number after the copied
            ' columns.
            _DataBase._StrSql &= "," & _Nserial_Insert & " From "
            _DataBase._StrSql &= "Tb23"
            If _Nserial_Select <> -1 Then
                _DataBase._StrSql &= " where Col189=@Id_TbPrs"
                _DataBase._StrSql &= " and Col817 is null "
                _DataBase._lstParameterName.Add("@Id_TbPrs")
                _DataBase._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        ' The copy always runs on the current database, with no target type or path.
        Return _DataBase._ExecuteData(ClsGlobal._TypeDataBase.None, "", False)
    End Function
#End Region

End Class
