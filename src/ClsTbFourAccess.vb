''' <summary>
''' Builds parameterized SQL for table Tb26 from ClsTbFour.InfoTable values and runs it to search,
''' insert, update, delete or bulk-copy rows. Every method fills a new ClsDataBase with statement
''' text in _StrSql and matching entries in _lstParameterName and _lstParameterValue, then calls
''' _ReadData, _InsertData or _ExecuteData on it. Most methods emit one of two forms of the same
''' statement. When the current database is Network or Local_SqlExperss, and no explicit target is
''' passed where the method accepts one, columns go through the _GetString_DecryptByPassPhrase and
''' _GetString_EncryptByPassPhrase helpers or inline DecryptByPassPhrase calls keyed with
''' ClsDataBase._Keys. Otherwise columns are compared and written as plain values. In _Search,
''' _Insert and _Update a field takes part only when it is non-zero or non-empty, or, for writes,
''' when its _Update_ flag is _Updated._Yes, so zero and empty double as "not given".
''' </summary>
Public Class ClsTbFourAccess
    ''' <summary>
    ''' Returns a ClsTbFour filled by _ReadData from the rows of Tb26 that match _info. Every
    ''' non-zero number and non-empty string in _info adds one condition, and all conditions are
    ''' joined by " and ". An InfoTable with no fields set, a _Selection outside the two handled
    ''' cases and a missing or empty _lst therefore select every row. _Var_TypeDataBase and _StrPath
    ''' pick the SQL form and are also passed on unchanged to _ReadData, so the form is chosen for
    ''' the same target that is read.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbFour.InfoTable, Optional ByVal _lst As List(Of Long) = Nothing, Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbFour
        Dim db As New ClsDataBase
        ' strSearchParam collects the WHERE body without the keyword. HaveCondition turns true
        ' after the first condition and serves two purposes: it prefixes each later condition with
        ' " and ", and at the end it decides whether any WHERE is emitted at all.
        Dim strSearchParam As String = String.Empty
        Dim HaveCondition As Boolean = False
        With _info
            ' The decrypting form is used only when no target is passed and the current database
            ' is Network or Local_SqlExperss. Passing any target, for example one that reads from
            ' _StrPath, forces the plain form whatever the current database is.
            If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

                ' The inner select list comes from ClsTbFour._GetSqlCommand with the decrypting
                ' source option. This query is later wrapped as a derived table, so the column
                ' names it exposes are the ones that the outer select list and the ORDER BY must
                ' use.
                db._StrSql = " Select " & ClsTbFour._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & _
                " From Tb26"

                ' As the first filter this block sets HaveCondition without checking for a
                ' separator. A _Bedhi of 0 means no filter, so rows whose Col206 holds 0 cannot be
                ' singled out by this method.
                If ._Bedhi <> 0 Then
                    HaveCondition = True
                    ' The condition text comes from _GetString_DecryptByPassPhrase, given the
                    ' column Col206 and the name bedhi_TbFour. The next line registers
                    ' @bedhi_TbFour, so the name passed to the helper and the registered name must
                    ' stay identical, or the statement will refer to a parameter that has no
                    ' value.
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col206", "bedhi_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@bedhi_TbFour")
                    ' Names and values are always appended as a pair, which keeps index i of
                    ' _lstParameterName and index i of _lstParameterValue describing the same
                    ' parameter.
                    db._lstParameterValue.Add(._Bedhi)
                End If
                If ._MabKsr <> String.Empty Then
                    ' Every later filter uses this separator rule. With only _Bedhi and _MabKsr
                    ' set, the body becomes the Col206 condition, then " and ", then the Col207
                    ' condition. With only _MabKsr set, no separator is written.
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col207", "MabKsr_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@MabKsr_TbFour")
                    db._lstParameterValue.Add(._MabKsr)
                End If
                ' Numeric filters such as _Days treat 0 as not given, in the same way that string
                ' filters treat String.Empty.
                If ._Days <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col198", "Day_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@Day_TbFour")
                    db._lstParameterValue.Add(._Days)
                End If
                ' String filters use VB string inequality, under which Nothing equals
                ' String.Empty, so a field left as Nothing is skipped just like an empty one.
                If ._EndDate <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col197", "DtEnd_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@DtEnd_TbFour")
                    db._lstParameterValue.Add(._EndDate)
                End If

                ' _Id_TbPrs filters on Col208. _Delete_Prs and _Insert_All_Version match the same
                ' column under the same parameter name @Id_TbPrs_TbFour.
                If ._Id_TbPrs <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col208", "Id_TbPrs_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@Id_TbPrs_TbFour")
                    db._lstParameterValue.Add(._Id_TbPrs)
                End If
                ' _ID_TbFour_Transfer filters on Col849; like the other id fields, it is skipped
                ' when it is 0.
                If ._ID_TbFour_Transfer <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col849", "ID_TbFour_Transfer", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@ID_TbFour_Transfer")
                    db._lstParameterValue.Add(._ID_TbFour_Transfer)
                End If
                If ._Months <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col199", "Month_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@Month_TbFour")
                    db._lstParameterValue.Add(._Months)
                End If

                ' _Sharhe is bound here exactly as given, while _Insert and _Update store it after
                ' passing it through _FixFarsi_Hokm. A caller searching on Col195 therefore has to
                ' pass text in the same form that was stored.
                If ._Sharhe <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col195", "Sharh_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@Sharh_TbFour")
                    db._lstParameterValue.Add(._Sharhe)
                End If
                If ._StartDate <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col196", "DtStart_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@DtStart_TbFour")
                    db._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col200", "Year_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@Year_TbFour")
                    db._lstParameterValue.Add(._Years)
                End If

                ' _Type_For_Form_TbFour filters on Col2291. _Delete_TBH580 and _Insert_All use the
                ' same column to separate rows by form type.
                If ._Type_For_Form_TbFour <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col2291", "Type_For_Form_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@Type_For_Form_TbFour")
                    db._lstParameterValue.Add(._Type_For_Form_TbFour)
                End If

                If ._DayToDay <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col201", "DayToDay_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@DayToDay_TbFour")
                    db._lstParameterValue.Add(._DayToDay)
                End If
                If ._DtMadrak <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col202", "DtMadrak_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@DtMadrak_TbFour")
                    db._lstParameterValue.Add(._DtMadrak)
                End If
                If ._DtVariz <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col204", "DtVariz_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@DtVariz_TbFour")
                    db._lstParameterValue.Add(._DtVariz)
                End If
                If ._SnMadrak <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col203", "SnMadrak_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@SnMadrak_TbFour")
                    db._lstParameterValue.Add(._SnMadrak)
                End If
                If ._Tozih <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col205", "Tozih_TbFour", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@Tozih_TbFour")
                    db._lstParameterValue.Add(._Tozih)
                End If

                ' _ID_TbH580 filters on Col814. Combining it with _Selection._By_Prs also adds a
                ' Col814 IS NULL test, and no row can meet that together with an equality match.
                If ._ID_TbH580 <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col814", "ID_TbH580", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@ID_TbH580")
                    db._lstParameterValue.Add(._ID_TbH580)
                End If
                ' _ID_TbUser filters on Col834. It is the last field-based filter before the
                ' Col814 tests that follow.
                If ._ID_TbUser <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= _GetString_DecryptByPassPhrase("Col834", "ID_TbUser", _TypeItem._Select_Condition)
                    db._lstParameterName.Add("@ID_TbUser")
                    db._lstParameterValue.Add(._ID_TbUser)
                End If

                ' _Selection tests only whether Col814, decrypted to nvarchar, holds a value.
                ' _By_Header keeps rows where it does, _By_Prs keeps rows where it does not, and
                ' any other _Selection value adds nothing. The passphrase is spliced into the SQL
                ' text as a literal from ClsDataBase._Keys rather than bound as a parameter.
                Select Case ._Selection
                    Case _Selection._By_Header
                        If HaveCondition = True Then
                            strSearchParam &= " and "
                        End If
                        HaveCondition = True
                        strSearchParam &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col814)) IS Not NULL "
                    Case _Selection._By_Prs
                        If HaveCondition = True Then
                            strSearchParam &= " and "
                        End If
                        HaveCondition = True
                        strSearchParam &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col814)) IS  NULL "
                End Select

                ' When _lst has items, Col814 is restricted to them by an IN list written straight
                ' into the SQL text. For _lst = {4, 9, 12}, the text appended after the decrypted
                ' Col814 expression is "in ( 4,9,12)". Because the items are Long, only digits and
                ' a minus sign can reach the statement. A Nothing or empty list adds no condition.
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If HaveCondition = True Then
                            strSearchParam &= " And "
                        End If
                        HaveCondition = True
                        strSearchParam &= " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col814)) in ( " & _lst(0)
                        ' Element 0 is written before the loop without a leading comma, so the
                        ' loop starts at 1 and puts a comma before each later element. With a
                        ' single element the loop body never runs.
                        For i As Integer = 1 To _lst.Count - 1
                            strSearchParam &= "," & _lst(i)
                        Next
                        strSearchParam &= ")"
                    End If
                End If


            Else
                ' In the plain form the select list uses the caption source option, and each
                ' column is compared directly. Parameters here are named after the column, such as
                ' @Col206, instead of the field-style names used in the decrypting form. A name
                ' change in one branch must be matched by that branch's own Add call.
                db._StrSql = " Select " & ClsTbFour._GetSqlCommand(_Type_Value_Return._Select_Source_By_Caption) & _
                " From Tb26"

                If ._Bedhi <> 0 Then
                    HaveCondition = True
                    ' Each plain condition is a simple equality such as Col206=@Col206, so a row
                    ' matches only when its stored value equals the bound value exactly.
                    strSearchParam &= "Col206=@Col206"
                    db._lstParameterName.Add("@Col206")
                    db._lstParameterValue.Add(._Bedhi)
                End If
                If ._MabKsr <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col207=@Col207"
                    db._lstParameterName.Add("@Col207")
                    db._lstParameterValue.Add(._MabKsr)
                End If
                If ._Days <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col198=@Col198"
                    db._lstParameterName.Add("@Col198")
                    db._lstParameterValue.Add(._Days)
                End If
                If ._EndDate <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col197=@Col197"
                    db._lstParameterName.Add("@Col197")
                    db._lstParameterValue.Add(._EndDate)
                End If


                If ._Id_TbPrs <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col208=@Col208"
                    db._lstParameterName.Add("@Col208")
                    db._lstParameterValue.Add(._Id_TbPrs)
                End If
                If ._ID_TbFour_Transfer <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col849=@Col849"
                    db._lstParameterName.Add("@Col849")
                    db._lstParameterValue.Add(._ID_TbFour_Transfer)
                End If
                If ._Months <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col199=@Col199"
                    db._lstParameterName.Add("@Col199")
                    db._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col195=@Col195"
                    db._lstParameterName.Add("@Col195")
                    db._lstParameterValue.Add(._Sharhe)
                End If
                If ._StartDate <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col196=@Col196"
                    db._lstParameterName.Add("@Col196")
                    db._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col200=@Col200"
                    db._lstParameterName.Add("@Col200")
                    db._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbFour <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col2291=@Col2291"
                    db._lstParameterName.Add("@Col2291")
                    db._lstParameterValue.Add(._Type_For_Form_TbFour)
                End If
                If ._DayToDay <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col201=@Col201"
                    db._lstParameterName.Add("@Col201")
                    db._lstParameterValue.Add(._DayToDay)
                End If
                If ._DtMadrak <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col202=@Col202"
                    db._lstParameterName.Add("@Col202")
                    db._lstParameterValue.Add(._DtMadrak)
                End If
                If ._DtVariz <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col204=@Col204"
                    db._lstParameterName.Add("@Col204")
                    db._lstParameterValue.Add(._DtVariz)
                End If
                If ._SnMadrak <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col203=@Col203"
                    db._lstParameterName.Add("@Col203")
                    db._lstParameterValue.Add(._SnMadrak)
                End If
                If ._Tozih <> String.Empty Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col205=@Col205"
                    db._lstParameterName.Add("@Col205")
                    db._lstParameterValue.Add(._Tozih)
                End If

                If ._ID_TbH580 <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    ' In this form, both the Col814 equality and the IN list below compare the
                    ' column as stored, with no conversion written into the statement.
                    strSearchParam &= "Col814=@Col814"
                    db._lstParameterName.Add("@Col814")
                    db._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._ID_TbUser <> 0 Then
                    If HaveCondition = True Then
                        strSearchParam &= " and "
                    End If
                    HaveCondition = True
                    strSearchParam &= "Col834=@Col834"
                    db._lstParameterName.Add("@Col834")
                    db._lstParameterValue.Add(._ID_TbUser)
                End If
                ' This applies the same _Selection rule as the decrypting form, but to the stored
                ' Col814 value: _By_Header needs a value, and _By_Prs needs NULL.
                Select Case ._Selection
                    Case _Selection._By_Header
                        If HaveCondition = True Then
                            strSearchParam &= " and "
                        End If
                        HaveCondition = True
                        strSearchParam &= "Col814 IS Not NULL "
                    Case _Selection._By_Prs
                        If HaveCondition = True Then
                            strSearchParam &= " and "
                        End If
                        HaveCondition = True
                        strSearchParam &= "Col814 IS  NULL "
                End Select
                If Not IsNothing(_lst) Then
                    If _lst.Count <> 0 Then
                        If HaveCondition = True Then
                            strSearchParam &= " And "
                        End If
                        HaveCondition = True
                        ' Here the IN list is qualified as Tb26.Col814. Tb26 is the only table
                        ' inside the inner query, so this names the same column that the
                        ' unqualified references in the other form use.
                        strSearchParam &= "Tb26.Col814 in ( " & _lst(0)
                        For i As Integer = 1 To _lst.Count - 1
                            strSearchParam &= "," & _lst(i)
                        Next
                        strSearchParam &= ")"
                    End If
                End If


            End If


            ' The Col209 filter is added after either branch with the same text, so the column is
            ' compared as stored in both forms. It is ANDed after whatever the branch added, and
            ' an _ID_TbFour of 0 leaves it out.
            If ._ID_TbFour <> 0 Then
                If HaveCondition = True Then
                    strSearchParam &= " and "
                End If
                HaveCondition = True
                strSearchParam &= "Col209=@ID_TbFour"
                db._lstParameterName.Add("@ID_TbFour")
                db._lstParameterValue.Add(._ID_TbFour)
            End If


        End With

        ' When there is no condition, the inner query gets no WHERE at all; emitting the keyword
        ' alone would leave an incomplete statement.
        If HaveCondition = True Then
            db._StrSql &= " Where " & strSearchParam
        End If
        ' The filtered query becomes a derived table named Tb26, and the outer select applies the
        ' header column list from ClsTbFour._GetSqlCommand to it. Filtering therefore happens
        ' before the outer list is applied, and that list can refer only to names the inner select
        ' exposes.
        db._StrSql = " select " & ClsTbFour._GetSqlCommand(_Type_Value_Return._Select_Header) & " from (" & db._StrSql & ") as  Tb26"
        ' Rows come back sorted ascending by DtStart_TbFour, a name the inner select must expose
        ' in both forms. Rows with equal values have no guaranteed order.
        db._StrSql &= " order by DtStart_TbFour"
        ' A new ClsTbFour is handed to _ReadData to be filled, along with the same target and path
        ' that chose the SQL form above.
        Return db._ReadData(New ClsTbFour, _Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Adds one row to Tb26 from _info and returns the Long produced by _InsertData. Only fields
    ''' that are set or flagged become columns, and any column left out receives no value from this
    ''' statement. _Var_TypeDatabase and _StrPath choose the SQL form and are forwarded to
    ''' _InsertData as the target of the insert.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbFour.InfoTable, Optional ByVal _Var_TypeDatabase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Long
        Dim db As New ClsDataBase
        db._StrSql = "Insert Into Tb26 ( "
        ' strStrSql holds the column list and strValues holds the value list. Both are extended in
        ' the same step with the same separator, so the nth column always receives the nth value.
        ' check does the job that HaveCondition does in _Search.
        Dim strStrSql As String = String.Empty
        Dim strValues As String = String.Empty
        Dim check As Boolean = False
        With _info
            ' The encrypting form follows the same rule as in _Search: no explicit target, and a
            ' current database of Network or Local_SqlExperss.
            If _Var_TypeDatabase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then
                ' A field is written when it is non-zero or when its _Update_ flag is
                ' _Updated._Yes; the flag is how a caller stores an explicit 0 or empty string.
                ' For example, _Days = 0 with _Update_Days not set to _Updated._Yes leaves Col198
                ' out of the statement entirely. As the first block, this one assigns strStrSql
                ' instead of appending to it.
                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    check = True
                    strStrSql = "Col198"
                    ' The value expression comes from _GetString_EncryptByPassPhrase, with the
                    ' parameter name passed twice and the insert item kind. The column name goes
                    ' only into strStrSql.
                    strValues &= _GetString_EncryptByPassPhrase("Day_TbFour", "Day_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Day_TbFour")
                    db._lstParameterValue.Add(._Days)
                End If
                If ._Bedhi <> 0 Or ._Update_Bedhi = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col206"
                    strValues &= _GetString_EncryptByPassPhrase("bedhi_TbFour", "bedhi_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@bedhi_TbFour")
                    db._lstParameterValue.Add(._Bedhi)
                End If
                If ._MabKsr <> String.Empty Or ._Update_MabKsr = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col207"
                    strValues &= _GetString_EncryptByPassPhrase("MabKsr_TbFour", "MabKsr_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@MabKsr_TbFour")
                    db._lstParameterValue.Add(._MabKsr)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col197"
                    strValues &= _GetString_EncryptByPassPhrase("DtEnd_TbFour", "DtEnd_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@DtEnd_TbFour")
                    db._lstParameterValue.Add(._EndDate)
                End If

                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col199"
                    strValues &= _GetString_EncryptByPassPhrase("Month_TbFour", "Month_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Month_TbFour")
                    db._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col195"
                    strValues &= _GetString_EncryptByPassPhrase("Sharh_TbFour", "Sharh_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Sharh_TbFour")
                    ' _Sharhe is passed through _FixFarsi_Hokm before binding. Both forms of
                    ' _Insert and of _Update do the same, so every write path in this class stores
                    ' Col195 in the form that function returns.
                    db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col196"
                    strValues &= _GetString_EncryptByPassPhrase("DtStart_TbFour", "DtStart_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@DtStart_TbFour")
                    db._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col200"
                    strValues &= _GetString_EncryptByPassPhrase("Year_TbFour", "Year_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Year_TbFour")
                    db._lstParameterValue.Add(._Years)
                End If
                If ._Type_For_Form_TbFour <> 0 Or ._Update_Type_For_Form_TbFour = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col2291"
                    strValues &= _GetString_EncryptByPassPhrase("Type_For_Form_TbFour", "Type_For_Form_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Type_For_Form_TbFour")
                    db._lstParameterValue.Add(._Type_For_Form_TbFour)
                End If
                ' _Id_TbPrs, _ID_TbFour_Transfer, _ID_TbH580 and _ID_TbUser have no _Update_ flag.
                ' They are written only when non-zero, so this method can never insert a 0 for
                ' them.
                If ._Id_TbPrs <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col208"
                    strValues &= _GetString_EncryptByPassPhrase("Id_TbPrs_TbFour", "Id_TbPrs_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Id_TbPrs_TbFour")
                    db._lstParameterValue.Add(._Id_TbPrs)
                End If
                If ._ID_TbFour_Transfer <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col849"
                    strValues &= _GetString_EncryptByPassPhrase("ID_TbFour_Transfer", "ID_TbFour_Transfer", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_TbFour_Transfer")
                    db._lstParameterValue.Add(._ID_TbFour_Transfer)
                End If
                If ._DayToDay <> 0 Or ._Update_DayToDay = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col201"
                    strValues &= _GetString_EncryptByPassPhrase("DayToDay_TbFour", "DayToDay_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@DayToDay_TbFour")
                    db._lstParameterValue.Add(._DayToDay)
                End If
                If ._DtMadrak <> String.Empty Or ._Update_DtMadrak = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col202"
                    strValues &= _GetString_EncryptByPassPhrase("DtMadrak_TbFour", "DtMadrak_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@DtMadrak_TbFour")
                    db._lstParameterValue.Add(._DtMadrak)
                End If
                If ._DtVariz <> String.Empty Or ._Update_DtVariz = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col204"
                    strValues &= _GetString_EncryptByPassPhrase("DtVariz_TbFour", "DtVariz_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@DtVariz_TbFour")
                    db._lstParameterValue.Add(._DtVariz)
                End If
                If ._SnMadrak <> String.Empty Or ._Update_SnMadrak = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col203"
                    strValues &= _GetString_EncryptByPassPhrase("SnMadrak_TbFour", "SnMadrak_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@SnMadrak_TbFour")
                    db._lstParameterValue.Add(._SnMadrak)
                End If
                If ._Tozih <> String.Empty Or ._Update_Tozih = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col205"
                    strValues &= _GetString_EncryptByPassPhrase("Tozih_TbFour", "Tozih_TbFour", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@Tozih_TbFour")
                    db._lstParameterValue.Add(._Tozih)
                End If

                ' Col814 receives _ID_TbH580 only when that value is non-zero. A row inserted with
                ' 0 gets no Col814 value from this statement, which is the state that _Search with
                ' _By_Prs and _Insert_All_Version select on.
                If ._ID_TbH580 <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col814"
                    strValues &= _GetString_EncryptByPassPhrase("ID_TbH580", "ID_TbH580", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_TbH580")
                    db._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._ID_TbUser <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col834"
                    strValues &= _GetString_EncryptByPassPhrase("ID_TbUser", "ID_TbUser", _TypeItem._Insert_Value)
                    db._lstParameterName.Add("@ID_TbUser")
                    db._lstParameterValue.Add(._ID_TbUser)
                End If

            Else

                ' In the plain form, values are bound directly under the same parameter names as
                ' the encrypting form. With only _Days = 3 and _StartDate set, the finished
                ' statement is Insert Into Tb26 ( Col198,Col196 ) Values (
                ' @Day_TbFour,@DtStart_TbFour), with 3 and the date string bound in that order.
                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    check = True
                    strStrSql = "Col198"
                    strValues &= "@Day_TbFour"
                    db._lstParameterName.Add("@Day_TbFour")
                    db._lstParameterValue.Add(._Days)
                End If
                If ._Bedhi <> 0 Or ._Update_Bedhi = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col206"
                    strValues &= "@bedhi_TbFour"
                    db._lstParameterName.Add("@bedhi_TbFour")
                    db._lstParameterValue.Add(._Bedhi)
                End If
                If ._MabKsr <> String.Empty Or ._Update_MabKsr = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col207"
                    strValues &= "@MabKsr_TbFour"
                    db._lstParameterName.Add("@MabKsr_TbFour")
                    db._lstParameterValue.Add(._MabKsr)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col197"
                    strValues &= "@DtEnd_TbFour"
                    db._lstParameterName.Add("@DtEnd_TbFour")
                    db._lstParameterValue.Add(._EndDate)
                End If
                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col199"
                    strValues &= "@Month_TbFour"
                    db._lstParameterName.Add("@Month_TbFour")
                    db._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col195"
                    strValues &= "@Sharh_TbFour"
                    db._lstParameterName.Add("@Sharh_TbFour")
                    db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col196"
                    strValues &= "@DtStart_TbFour"
                    db._lstParameterName.Add("@DtStart_TbFour")
                    db._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col200"
                    strValues &= "@Year_TbFour"
                    db._lstParameterName.Add("@Year_TbFour")
                    db._lstParameterValue.Add(._Years)
                End If

                If ._Type_For_Form_TbFour <> 0 Or ._Update_Type_For_Form_TbFour = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col2291"
                    strValues &= "@Type_For_Form_TbFour"
                    db._lstParameterName.Add("@Type_For_Form_TbFour")
                    db._lstParameterValue.Add(._Type_For_Form_TbFour)
                End If
                If ._Id_TbPrs <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col208"
                    strValues &= "@Id_TbPrs_TbFour"
                    db._lstParameterName.Add("@Id_TbPrs_TbFour")
                    db._lstParameterValue.Add(._Id_TbPrs)
                End If
                If ._ID_TbFour_Transfer <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col849"
                    strValues &= "@ID_TbFour_Transfer"
                    db._lstParameterName.Add("@ID_TbFour_Transfer")
                    db._lstParameterValue.Add(._ID_TbFour_Transfer)
                End If
                If ._DayToDay <> 0 Or ._Update_DayToDay = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col201"
                    strValues &= "@DayToDay_TbFour"
                    db._lstParameterName.Add("@DayToDay_TbFour")
                    db._lstParameterValue.Add(._DayToDay)
                End If
                If ._DtMadrak <> String.Empty Or ._Update_DtMadrak = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col202"
                    strValues &= "@DtMadrak_TbFour"
                    db._lstParameterName.Add("@DtMadrak_TbFour")
                    db._lstParameterValue.Add(._DtMadrak)
                End If
                If ._DtVariz <> String.Empty Or ._Update_DtVariz = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col204"
                    strValues &= "@DtVariz_TbFour"
                    db._lstParameterName.Add("@DtVariz_TbFour")
                    db._lstParameterValue.Add(._DtVariz)
                End If
                If ._SnMadrak <> String.Empty Or ._Update_SnMadrak = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col203"
                    strValues &= "@SnMadrak_TbFour"
                    db._lstParameterName.Add("@SnMadrak_TbFour")
                    db._lstParameterValue.Add(._SnMadrak)
                End If
                If ._Tozih <> String.Empty Or ._Update_Tozih = _Updated._Yes Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col205"
                    strValues &= "@Tozih_TbFour"
                    db._lstParameterName.Add("@Tozih_TbFour")
                    db._lstParameterValue.Add(._Tozih)
                End If

                If ._ID_TbH580 <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col814"
                    strValues &= "@ID_TbH580"
                    db._lstParameterName.Add("@ID_TbH580")
                    db._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._ID_TbUser <> 0 Then
                    If check = True Then
                        strStrSql &= ","
                        strValues &= ","
                    End If
                    check = True
                    strStrSql &= "Col834"
                    strValues &= "@ID_TbUser"
                    db._lstParameterName.Add("@ID_TbUser")
                    db._lstParameterValue.Add(._ID_TbUser)
                End If
                ' Only a Send target also writes Col209 from _ID_TbFour, so the row keeps the id
                ' it already carries; every other target leaves Col209 out of the insert. Send is
                ' never None, so this can only happen in the plain branch, which is where it sits.
                If _Var_TypeDatabase = _TypeDataBase.Send Then
                    If ._ID_TbFour <> 0 Then
                        If check = True Then
                            strStrSql &= ","
                            strValues &= ","
                        End If
                        check = True
                        strStrSql &= "Col209"
                        strValues &= "@ID_TbFour"
                        db._lstParameterName.Add("@ID_TbFour")
                        db._lstParameterValue.Add(._ID_TbFour)
                    End If
                End If
            End If


        End With

        ' The column and value lists are closed into a full statement only when at least one
        ' column was collected.
        If check = True Then
            db._StrSql &= strStrSql & " ) Values ( " & strValues & ")"
        End If
        ' _InsertData receives the same target and path that picked the SQL form, and its Long
        ' result is returned unchanged.
        Return db._InsertData(_Var_TypeDatabase, _StrPath)
    End Function
    ''' <summary>
    ''' Rewrites selected columns of the Tb26 row whose Col209 equals _info._ID_TbFour. Unlike
    ''' _Search and _Insert, this method takes no target parameter: the form depends on the current
    ''' database alone, and _ExecuteData runs on its default target. Each field is included by the
    ''' same rule as in _Insert.
    ''' </summary>
    Public Function _Update(ByVal _info As ClsTbFour.InfoTable) As Boolean
        Dim db As New ClsDataBase
        ' SET items are appended straight onto _StrSql, and check decides whether a comma comes
        ' first.
        db._StrSql = "Update Tb26 Set "
        Dim check As Boolean = False
        With _info

            ' The test reads only _Current_DataBase, so a caller cannot ask for the plain form
            ' while the current database is Network or Local_SqlExperss.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    check = True
                    ' The assignment text for Col198 comes from _GetString_EncryptByPassPhrase
                    ' with the update item kind. It is bound to @Day_TbFour, which is registered
                    ' on the next line.
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col198", "Day_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@Day_TbFour")
                    db._lstParameterValue.Add(._Days)
                End If
                If ._Bedhi <> 0 Or ._Update_Bedhi = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col206", "bedhi_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@bedhi_TbFour")
                    db._lstParameterValue.Add(._Bedhi)
                End If
                If ._MabKsr <> String.Empty Or ._Update_MabKsr = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col207", "MabKsr_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@MabKsr_TbFour")
                    db._lstParameterValue.Add(._MabKsr)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col197", "DtEnd_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@DtEnd_TbFour")
                    db._lstParameterValue.Add(._EndDate)
                End If
                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col199", "Month_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@Month_TbFour")
                    db._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col195", "Sharh_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@Sharh_TbFour")
                    db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col196", "DtStart_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@DtStart_TbFour")
                    db._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col200", "Year_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@Year_TbFour")
                    db._lstParameterValue.Add(._Years)
                End If

                If ._Type_For_Form_TbFour <> 0 Or ._Update_Type_For_Form_TbFour = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col2291", "Type_For_Form_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@Type_For_Form_TbFour")
                    db._lstParameterValue.Add(._Type_For_Form_TbFour)
                End If
                ' As in _Insert, the id fields have no _Update_ flag, so this method cannot set
                ' them to 0. A 0 leaves the stored value as it is.
                If ._Id_TbPrs <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col208", "Id_TbPrs_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@Id_TbPrs_TbFour")
                    db._lstParameterValue.Add(._Id_TbPrs)
                End If
                If ._ID_TbFour_Transfer <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col849", "ID_TbFour_Transfer", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@ID_TbFour_Transfer")
                    db._lstParameterValue.Add(._ID_TbFour_Transfer)
                End If
                If ._DayToDay <> 0 Or ._Update_DayToDay = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col201", "DayToDay_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@DayToDay_TbFour")
                    db._lstParameterValue.Add(._DayToDay)
                End If
                If ._DtMadrak <> String.Empty Or ._Update_DtMadrak = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col202", "DtMadrak_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@DtMadrak_TbFour")
                    db._lstParameterValue.Add(._DtMadrak)
                End If
                If ._DtVariz <> String.Empty Or ._Update_DtVariz = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col204", "DtVariz_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@DtVariz_TbFour")
                    db._lstParameterValue.Add(._DtVariz)
                End If
                If ._SnMadrak <> String.Empty Or ._Update_SnMadrak = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col203", "SnMadrak_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@SnMadrak_TbFour")
                    db._lstParameterValue.Add(._SnMadrak)
                End If
                If ._Tozih <> String.Empty Or ._Update_Tozih = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col205", "Tozih_TbFour", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@Tozih_TbFour")
                    db._lstParameterValue.Add(._Tozih)
                End If

                If ._ID_TbH580 <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col814", "ID_TbH580", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@ID_TbH580")
                    db._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._ID_TbUser <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= _GetString_EncryptByPassPhrase("Col834", "ID_TbUser", _TypeItem._Update_Value)
                    db._lstParameterName.Add("@ID_TbUser")
                    db._lstParameterValue.Add(._ID_TbUser)
                End If

            Else

                ' In the plain form, each item is a direct assignment such as Col198=@Day_TbFour,
                ' using the same parameter names as the encrypting form. With _Days = 5 and _Years
                ' = 2 set, the statement becomes Update Tb26 Set
                ' Col198=@Day_TbFour,Col200=@Year_TbFour Where Col209=@ID_TbFour.
                If ._Days <> 0 Or ._Update_Days = _Updated._Yes Then
                    check = True
                    db._StrSql &= "Col198=@Day_TbFour"
                    db._lstParameterName.Add("@Day_TbFour")
                    db._lstParameterValue.Add(._Days)
                End If
                If ._Bedhi <> 0 Or ._Update_Bedhi = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col206=@bedhi_TbFour"
                    db._lstParameterName.Add("@bedhi_TbFour")
                    db._lstParameterValue.Add(._Bedhi)
                End If
                If ._MabKsr <> String.Empty Or ._Update_MabKsr = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col207=@MabKsr_TbFour"
                    db._lstParameterName.Add("@MabKsr_TbFour")
                    db._lstParameterValue.Add(._MabKsr)
                End If
                If ._EndDate <> String.Empty Or ._Update_EndDate = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col197=@DtEnd_TbFour"
                    db._lstParameterName.Add("@DtEnd_TbFour")
                    db._lstParameterValue.Add(._EndDate)
                End If
                If ._Months <> 0 Or ._Update_Months = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col199=@Month_TbFour"
                    db._lstParameterName.Add("@Month_TbFour")
                    db._lstParameterValue.Add(._Months)
                End If
                If ._Sharhe <> String.Empty Or ._Update_Sharhe = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col195=@Sharh_TbFour"
                    db._lstParameterName.Add("@Sharh_TbFour")
                    db._lstParameterValue.Add(_FixFarsi_Hokm(._Sharhe))
                End If
                If ._StartDate <> String.Empty Or ._Update_StartDate = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col196=@DtStart_TbFour"
                    db._lstParameterName.Add("@DtStart_TbFour")
                    db._lstParameterValue.Add(._StartDate)
                End If
                If ._Years <> 0 Or ._Update_Years = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col200=@Year_TbFour"
                    db._lstParameterName.Add("@Year_TbFour")
                    db._lstParameterValue.Add(._Years)
                End If

                If ._Type_For_Form_TbFour <> 0 Or ._Update_Type_For_Form_TbFour = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col2291=@Type_For_Form_TbFour"
                    db._lstParameterName.Add("@Type_For_Form_TbFour")
                    db._lstParameterValue.Add(._Type_For_Form_TbFour)
                End If
                If ._Id_TbPrs <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col208=@Id_TbPrs_TbFour"
                    db._lstParameterName.Add("@Id_TbPrs_TbFour")
                    db._lstParameterValue.Add(._Id_TbPrs)
                End If
                If ._ID_TbFour_Transfer <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col849=@ID_TbFour_Transfer"
                    db._lstParameterName.Add("@ID_TbFour_Transfer")
                    db._lstParameterValue.Add(._ID_TbFour_Transfer)
                End If
                If ._DayToDay <> 0 Or ._Update_DayToDay = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col201=@DayToDay_TbFour"
                    db._lstParameterName.Add("@DayToDay_TbFour")
                    db._lstParameterValue.Add(._DayToDay)
                End If
                If ._DtMadrak <> String.Empty Or ._Update_DtMadrak = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col202=@DtMadrak_TbFour"
                    db._lstParameterName.Add("@DtMadrak_TbFour")
                    db._lstParameterValue.Add(._DtMadrak)
                End If
                If ._DtVariz <> String.Empty Or ._Update_DtVariz = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col204=@DtVariz_TbFour"
                    db._lstParameterName.Add("@DtVariz_TbFour")
                    db._lstParameterValue.Add(._DtVariz)
                End If
                If ._SnMadrak <> String.Empty Or ._Update_SnMadrak = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col203=@SnMadrak_TbFour"
                    db._lstParameterName.Add("@SnMadrak_TbFour")
                    db._lstParameterValue.Add(._SnMadrak)
                End If
                If ._Tozih <> String.Empty Or ._Update_Tozih = _Updated._Yes Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col205=@Tozih_TbFour"
                    db._lstParameterName.Add("@Tozih_TbFour")
                    db._lstParameterValue.Add(._Tozih)
                End If

                If ._ID_TbH580 <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col814=@ID_TbH580"
                    db._lstParameterName.Add("@ID_TbH580")
                    db._lstParameterValue.Add(._ID_TbH580)
                End If
                If ._ID_TbUser <> 0 Then
                    If check = True Then
                        db._StrSql &= ","
                    End If
                    check = True
                    db._StrSql &= "Col834=@ID_TbUser"
                    db._lstParameterName.Add("@ID_TbUser")
                    db._lstParameterValue.Add(._ID_TbUser)
                End If
            End If



        End With

        ' The key condition and its parameter are added only after at least one assignment, and
        ' @ID_TbFour is registered last, after every SET parameter. Col209 is compared as stored
        ' in both forms. The statement is executed only inside this block.
        If check = True Then
            db._StrSql &= " Where Col209=@ID_TbFour"
            db._lstParameterName.Add("@ID_TbFour")
            db._lstParameterValue.Add(_info._ID_TbFour)
            Return db._ExecuteData
        End If

    End Function
    ''' <summary>
    ''' Removes the rows whose Col209 equals nserial. The condition has a single form for every
    ''' database because Col209 is compared as stored, and the statement runs on the default target.
    ''' </summary>
    Public Function _Delete(ByVal nserial As Long) As Boolean
        Dim db As New ClsDataBase
        db._StrSql &= " Delete From Tb26"
        db._StrSql &= " Where Col209=@ID_TbFour"
        db._lstParameterName.Add("@ID_TbFour")
        db._lstParameterValue.Add(nserial)
        Return db._ExecuteData
    End Function
    ''' <summary>
    ''' Removes every Tb26 row, in the Transfer database at _strPath, whose Col208 is not among the
    ''' Col170 values of Tb22 in that same database.
    ''' </summary>
    Public Function _Delete_All_Transfer(ByVal _strPath As String) As Boolean
        Dim db As New ClsDataBase
        db._StrSql &= " Delete From Tb26"

        ' Col208 is compared as stored, since _Insert with a named target writes plain values.
        db._StrSql &= " Where Col208"

        ' Under standard SQL NOT IN rules, if the subquery returns any NULL Col170 the test is
        ' never true and no row is removed. A row whose Col208 is NULL is never removed either.
        db._StrSql &= " not in ( Select Col170 From "

        db._StrSql &= "Tb22)"

        ' The Transfer target and _strPath are passed to _ExecuteData here, unlike _Delete, which
        ' uses the default target.
        Return db._ExecuteData(_TypeDataBase.Transfer, _strPath)
    End Function
    ''' <summary>
    ''' Removes every Tb26 row whose Col208 equals nserial. Col208 is decrypted for the comparison
    ''' when the current database is Network or Local_SqlExperss.
    ''' </summary>
    Public Function _Delete_Prs(ByVal nserial As Long) As Boolean
        Dim db As New ClsDataBase
        db._StrSql &= " Delete From Tb26"
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            db._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col208", "Id_TbPrs_TbFour", _TypeItem._Select_Condition)
        Else
            db._StrSql &= " Where Col208=@Id_TbPrs_TbFour"
        End If
        ' Both forms use the name @Id_TbPrs_TbFour, so a single registration after the branch
        ' serves either one.
        db._lstParameterName.Add("@Id_TbPrs_TbFour")
        db._lstParameterValue.Add(nserial)
        Return db._ExecuteData
    End Function
    ''' <summary>
    ''' Removes rows whose Col814 equals nserial and whose Col2291 equals the given form type. Both
    ''' conditions must hold, so rows with the same Col814 under a different form type are kept.
    ''' </summary>
    Public Function _Delete_TBH580(ByVal nserial As Long, ByVal _Var_Type_For_Form As _Type_For_Form) As Boolean
        Dim db As New ClsDataBase
        db._StrSql &= " Delete From Tb26"
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            db._StrSql &= " Where " & _GetString_DecryptByPassPhrase("Col814", "ID_TbH580", _TypeItem._Select_Condition)
            db._StrSql &= " and " & _GetString_DecryptByPassPhrase("Col2291", "Type_For_Form_TbFour", _TypeItem._Select_Condition)
        Else
            db._StrSql &= " Where Col814=@ID_TbH580"
            db._StrSql &= " and Col2291=@Type_For_Form_TbFour"
        End If

        ' Both names are added before both values, yet the order still pairs index 0 with nserial
        ' and index 1 with _Var_Type_For_Form. The enum is added to the value list as the enum
        ' value itself.
        db._lstParameterName.Add("@ID_TbH580")
        db._lstParameterName.Add("@Type_For_Form_TbFour")

        db._lstParameterValue.Add(nserial)
        db._lstParameterValue.Add(_Var_Type_For_Form)
        Return db._ExecuteData
    End Function
    ''' <summary>
    ''' Removes rows whose Col814 holds a value that no longer appears in Col744 of Tb69; rows with
    ''' no Col814 value are kept. The target and path choose the form and are also passed to
    ''' _ExecuteData.
    ''' </summary>
    Public Function _Delete_Version(Optional ByVal _Var_TypeDataBase As _TypeDataBase = _TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        Dim db As New ClsDataBase
        db._StrSql &= " Delete From Tb26"
        If _Var_TypeDataBase = _TypeDataBase.None And (_Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss) Then

            ' The decrypted Col814 text is compared against Col744 as stored, and the parentheses
            ' keep both tests together after WHERE. If Col744 returns any NULL, NOT IN is never
            ' true and nothing is removed.
            db._StrSql &= " Where " & " (convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col814)) not in "
            db._StrSql &= " (Select Col744 From Tb69 ) "
            db._StrSql &= "  And convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col814)) Is NOT NULL)"

        Else
            ' In the plain form, the same two tests are applied to Col814 as stored.
            db._StrSql &= " Where (Col814"
            db._StrSql &= " Not in(Select Col744 From Tb69"
            db._StrSql &= " ) And Col814  Is  NOT NULL)"
        End If
        Return db._ExecuteData(_Var_TypeDataBase, _StrPath)
    End Function
    ''' <summary>
    ''' Copies rows of Tb26 into new rows whose Col814 is _Nserial_Insert, using an INSERT ...
    ''' SELECT from the same table. The source rows are those of form type _var_Type_For_Form,
    ''' further limited to Col814 = _Nserial_Select unless that value is -1. When
    ''' _For_insert_From_Moafiat_To_Form580 is True, the copies get the literal 1 in Col2291 instead
    ''' of the source row's value. The form depends only on the current database.
    ''' </summary>
    Public Function _Insert_All(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long, Optional ByVal _var_Type_For_Form As _Type_For_Form = _Type_For_Form._Form580, Optional ByVal _For_insert_From_Moafiat_To_Form580 As Boolean = False) As Boolean
        Dim db As New ClsDataBase
        ' This is the header column list with "Col814," removed, so that Col814 can be placed
        ' last, where the new value goes. The pattern includes the trailing comma, so Col814 must
        ' not be the final entry of the header, or it would stay in the list and appear twice.
        Dim _Str_Insert_Header As String = ClsTbFour._GetSqlCommand(_Type_Value_Return._Insert_Header).Replace("Col814,", "")
        db._StrSql = "Insert Into Tb26 ( "
        ' The insert list ends with Col814, which lines up with the new value that ends the select
        ' list.
        db._StrSql &= _Str_Insert_Header & ",Col814 )"
        ' Normally the select list repeats the insert list, so every other column is copied into
        ' itself. With the flag set, ",Col2291" is removed and the literal 1 is added just before
        ' the new Col814 value, so the columns line up only if Col2291 is the last header entry.
        ' For a header of Col195,Col2291, the insert list is Col195,Col2291,Col814 and the select
        ' list is Col195, then 1, then the new value.
        db._StrSql &= " Select " & IIf(_For_insert_From_Moafiat_To_Form580 = True, _Str_Insert_Header.Replace(",Col2291", ""), _Str_Insert_Header) & ","
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            If _For_insert_From_Moafiat_To_Form580 = True Then
                ' In the encrypting form, the literal 1 and the new id are converted to nvarchar
                ' and encrypted with ClsDataBase._Keys inside the statement itself.
                db._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & 1 & ")) ,"
            End If
            ' _Nserial_Insert is written into the SQL text as a Long, not bound as a parameter.
            db._StrSql &= "EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            db._StrSql &= "Tb26"
            ' A value of -1 means there is no Col814 filter, so every row of the requested form
            ' type is copied. Otherwise only rows whose Col814 equals _Nserial_Select are used as
            ' sources.
            If _Nserial_Select <> -1 Then
                db._StrSql &= " where " & _GetString_DecryptByPassPhrase("Col814", "ID_TbH580", _TypeItem._Select_Condition)
                db._lstParameterName.Add("@ID_TbH580")
                db._lstParameterValue.Add(_Nserial_Select)
            End If
            ' The form-type condition is always present. It starts the WHERE when _Nserial_Select
            ' is -1 and is joined with " and " otherwise. With _Nserial_Select = 7 the text reads
            ' where <Col814 test> and <Col2291 test>; with -1 it reads where <Col2291 test>.
            db._StrSql &= If(_Nserial_Select <> -1, " and ", " where ") & _GetString_DecryptByPassPhrase("Col2291", "Type_For_Form_TbFour", _TypeItem._Select_Condition)
            db._lstParameterName.Add("@Type_For_Form_TbFour")
            db._lstParameterValue.Add(_var_Type_For_Form)
        Else
            If _For_insert_From_Moafiat_To_Form580 = True Then
                ' In the plain form, the literal 1 and _Nserial_Insert are written straight into
                ' the select list. For _Nserial_Insert = 42, the list ends with 1,42 when the flag
                ' is set and with 42 otherwise.
                db._StrSql &= 1 & ","
            End If
            db._StrSql &= _Nserial_Insert & " From "
            db._StrSql &= "Tb26"
            If _Nserial_Select <> -1 Then
                db._StrSql &= " where " & "Col814=@ID_TbH580"
                db._lstParameterName.Add("@ID_TbH580")
                db._lstParameterValue.Add(_Nserial_Select)
            End If
            db._StrSql &= If(_Nserial_Select <> -1, " and ", " where ") & "Col2291=@Type_For_Form_TbFour"
            db._lstParameterName.Add("@Type_For_Form_TbFour")
            db._lstParameterValue.Add(_var_Type_For_Form)
        End If
        Return db._ExecuteData
    End Function

    ''' <summary>
    ''' Copies the rows whose Col208 equals _Nserial_Select and whose Col814 is empty into new rows
    ''' whose Col814 is _Nserial_Insert; the source rows are not changed. With _Nserial_Select of
    ''' -1, no WHERE is written, so every row of Tb26 is copied, including rows that already carry a
    ''' Col814 value.
    ''' </summary>
    Public Function _Insert_All_Version(ByVal _Nserial_Select As Long, ByVal _Nserial_Insert As Long) As Boolean
        Dim db As New ClsDataBase
        db._StrSql = "Insert Into Tb26 ( "
        ' Here Col814 is removed together with its leading comma, so it must not be the first
        ' header entry. _Insert_All removes it together with the trailing comma instead.
        db._StrSql &= ClsTbFour._GetSqlCommand(_Type_Value_Return._Insert_Header).Replace(",Col814", "") & ",Col814 )"
        ' The select list comes from the value option of _GetSqlCommand rather than the header,
        ' minus ",Col814". It must name the same columns in the same order as the insert list, so
        ' that each value lands in its own column.
        db._StrSql &= " Select " & ClsTbFour._GetSqlCommand(_Type_Value_Return._insert_Value).Replace(",Col814", "")
        If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            ' The new Col814 value is encrypted in place with ClsDataBase._Keys and appended after
            ' the copied columns.
            db._StrSql &= ",EncryptByPassPhrase('" & ClsDataBase._Keys & "',convert(nvarchar(max)," & _Nserial_Insert & ")) From "
            db._StrSql &= "Tb26"
            If _Nserial_Select <> -1 Then
                db._StrSql &= " where " & _GetString_DecryptByPassPhrase("Col208", "Id_TbPrs_TbFour", _TypeItem._Select_Condition)
                ' Only rows whose decrypted Col814 is NULL are copied, so rows already tied to a
                ' Col814 value are not duplicated by this call.
                db._StrSql &= " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col814)) is null "
                db._lstParameterName.Add("@Id_TbPrs_TbFour")
                db._lstParameterValue.Add(_Nserial_Select)
            End If
        Else
            ' In the plain form, the new id follows the copied columns as a bare number, and the
            ' filter below compares Col208 and Col814 as stored.
            db._StrSql &= "," & _Nserial_Insert & " From "
            db._StrSql &= "Tb26"
            If _Nserial_Select <> -1 Then
                db._StrSql &= " where " & "Col208=@Id_TbPrs_TbFour"
                db._StrSql &= " and Col814 is null "
                db._lstParameterName.Add("@Id_TbPrs_TbFour")
                db._lstParameterValue.Add(_Nserial_Select)
            End If
        End If
        Return db._ExecuteData
    End Function

End Class
