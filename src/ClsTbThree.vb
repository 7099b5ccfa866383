''' <summary>
''' Describes one database table twice over: as an in-memory DataTable schema and as a set of SQL
''' text fragments. Each field has a logical name (the *_TbThree constants) and a physical name (the
''' ColNNN constants). The constructor builds the DataTable columns under the logical names. The
''' shared functions translate between the two kinds of name and build comma-separated column lists
''' for INSERT and SELECT statements, optionally aliasing physical columns to logical names,
''' coalescing and casting the day, month and year counts, or passing each column through
''' ClsGlobal._GetString_DecryptByPassPhrase. The nested InfoTable holds one row's values plus
''' per-field update flags, and the shared functions keep no state, so they can be called in any
''' order without an instance.
''' </summary>
Public Class ClsTbThree
    Inherits DataTable

    ''' <summary>
    ''' The constructor is the only caller of _BuildTable in this class, so every new instance
    ''' starts with its table name set and all sixteen columns present.
    ''' </summary>
    Public Sub New()
        ' _BuildTable is public and adds columns by name, so calling it again on a built instance
        ' asks Columns.Add for names that already exist, which DataColumnCollection rejects with a
        ' DuplicateNameException; treat it as one-time setup.
        _BuildTable()
    End Sub

#Region "Field Table"

    'tableName
    Public Const _TablesName As String = "Tb25"

    'FildesName
    Public Const _Sharhe As String = "Sharhe_TbThree"
    ''' <summary>
    ''' Logical names are the column names the DataTable uses and the aliases the SELECT lists emit;
    ''' each constant down to _ID_TbThree pairs with the _Col_ constant of the same suffix below.
    ''' </summary>
    Public Const _StartDate As String = "StartDate_TbThree"
    Public Const _EndDate As String = "EndDate_TbThree"
    Public Const _Days As String = "Days_TbThree"
    Public Const _Months As String = "Months_TbThree"
    Public Const _Years As String = "Years_TbThree"
    Public Const _Id_TbPrs As String = "Id_TbPrs_TbThree"
    Public Const _ID_TbThree As String = "ID_TbThree"
    ''' <summary>
    ''' Unlike the names above, these three have no _Col_ partner, so nothing in this class can
    ''' translate them to a database column.
    ''' </summary>
    Public Const _SumDays As String = "SumDays"
    Public Const _SumMonths As String = "SumMonths"
    Public Const _SumYears As String = "SumYears"

    ''' <summary>
    ''' Second group of logical names; each pairs with a _Col_ constant in the second physical
    ''' group, and all five appear in every SELECT list.
    ''' </summary>
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbThree_Transfer As String = "ID_TbThree_Transfer"
    Public Const _AccetedInSanavat_TbThree As String = "AccetedInSanavat_TbThree"
    Public Const _Type_For_Form_TbThree As String = "Type_For_Form_TbThree"

    'ColumnsName

    Public Const _Col_Sharhe As String = "Col187"
    ''' <summary>
    ''' Physical names are emitted by _GetString_Value with a nonzero index, by _AddColumns and by
    ''' the insert and source lists, so a renamed database column is changed here, plus in the
    ''' spelled-out literals of _GetString_Value's aliased branch.
    ''' </summary>
    Public Const _Col_StartDate As String = "Col188"
    Public Const _Col_EndDate As String = "Col189"
    Public Const _Col_Days As String = "Col190"
    Public Const _Col_Months As String = "Col191"
    Public Const _Col_Years As String = "Col192"
    Public Const _Col_Id_TbPrs As String = "Col193"
    Public Const _Col_ID_TbThree As String = "Col194"

    ''' <summary>
    ''' Physical names of the second group, paired one to one with the logical constants declared
    ''' just after the Sum names.
    ''' </summary>
    Public Const _Col_ID_TbH580 As String = "Col815"
    Public Const _Col_ID_TbUser As String = "Col836"
    Public Const _Col_ID_TbThree_Transfer As String = "Col848"
    Public Const _Col_AccetedInSanavat_TbThree As String = "Col887"
    Public Const _Col_Type_For_Form_TbThree As String = "Col2175"

#End Region


    'BuildTable
    Public Sub _BuildTable()
        'Table Name
        TableName = _TablesName

        'Create colums of Table 
        Columns.Add(_Sharhe)
        ' Columns.Add with only a name creates a String column, so every value here, counts and
        ' identifiers included, is held as text. Rows loaded by column name line up only if their
        ' names are the logical ones, as _Select_Source_By_Caption emits them.
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        Columns.Add(_Days)
        Columns.Add(_Months)
        Columns.Add(_Years)
        Columns.Add(_Id_TbPrs)
        Columns.Add(_ID_TbThree)
        ' The Sum columns exist only in this DataTable: no ColNNN counterpart, no mapping in
        ' _AddColumns, and no list from _GetSqlCommand inserts or selects them. Their order here
        ' (years, days, months) matters only to code that reads columns by index.
        Columns.Add(_SumYears)
        Columns.Add(_SumDays)
        Columns.Add(_SumMonths)
        ' From here on come the second-group fields, each with a physical name and a case in
        ' _AddColumns.
        Columns.Add(_ID_TbH580)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbThree_Transfer)
        Columns.Add(_AccetedInSanavat_TbThree)
        Columns.Add(_Type_For_Form_TbThree)
    End Sub


#Region "GetString"
    'Return String Column Or Field
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_TbThree, _
                                           Optional ByVal _Var_Index As Integer = 0) As String
        ' Index 0 returns a ready-made select item of the form physical as logical; for example
        ' _Days_TbThree gives "Col190 as Days_TbThree". Any other index, positive or negative,
        ' returns only the physical name, here "Col190", so the index acts purely as a switch
        ' between the two forms.
        If _Var_Index = 0 Then
            ' The aliased strings are literals, not built from the _Col_ and logical constants, so
            ' a change to either constant has to be repeated here by hand to keep both branches
            ' naming the same column.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbThree._Days_TbThree
                    Return "Col190 as Days_TbThree"
                Case ClsGlobal._Columns_TbThree._EndDate_TbThree
                    Return "Col189 as EndDate_TbThree"
                Case ClsGlobal._Columns_TbThree._Months_TbThree
                    Return "Col191 as Months_TbThree"
                Case ClsGlobal._Columns_TbThree._Sharhe_TbThree
                    Return "Col187 as Sharhe_TbThree"
                Case ClsGlobal._Columns_TbThree._StartDate_TbThree
                    Return "Col188 as StartDate_TbThree"
                Case ClsGlobal._Columns_TbThree._Years_TbThree
                    Return "Col192 as Years_TbThree"
                Case ClsGlobal._Columns_TbThree._AccetedInSanavat_TbThree
                    Return "Col887 as AccetedInSanavat_TbThree"
                Case ClsGlobal._Columns_TbThree._Type_For_Form_TbThree
                    Return "Col2175 as Type_For_Form_TbThree"
            End Select
        Else
            ' Only these eight fields are resolved in either branch; any other value of
            ' ClsGlobal._Columns_TbThree falls through to the final Return.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbThree._Days_TbThree
                    Return _Col_Days
                Case ClsGlobal._Columns_TbThree._EndDate_TbThree
                    Return _Col_EndDate
                Case ClsGlobal._Columns_TbThree._Months_TbThree
                    Return _Col_Months
                Case ClsGlobal._Columns_TbThree._Sharhe_TbThree
                    Return _Col_Sharhe
                Case ClsGlobal._Columns_TbThree._StartDate_TbThree
                    Return _Col_StartDate
                Case ClsGlobal._Columns_TbThree._Years_TbThree
                    Return _Col_Years
                Case ClsGlobal._Columns_TbThree._AccetedInSanavat_TbThree
                    Return _Col_AccetedInSanavat_TbThree
                Case ClsGlobal._Columns_TbThree._Type_For_Form_TbThree
                    Return _Col_Type_For_Form_TbThree
            End Select
        End If
        ' Reached for an unhandled enum value; VB string concatenation treats the Nothing result
        ' as empty, but calling a method on it raises a NullReferenceException.
        Return Nothing
    End Function

    'Add Column Name Table
    Public Shared Function _AddColumns(ByVal _str As String) As String
        ' Translates a logical name into its physical one, so "Days_TbThree" becomes "Col190".
        ' Matching is by Select Case string comparison under the file's Option Compare setting,
        ' which with the default binary mode is case-sensitive. Thirteen names are mapped,
        ' including ID_TbThree and ID_TbThree_Transfer, which _GetString_Value does not cover.
        Select Case _str
            Case ClsTbThree._Days
                Return ClsTbThree._Col_Days
            Case ClsTbThree._EndDate
                Return ClsTbThree._Col_EndDate
            Case ClsTbThree._ID_TbThree
                Return ClsTbThree._Col_ID_TbThree
            Case ClsTbThree._ID_TbH580
                Return ClsTbThree._Col_ID_TbH580
            Case ClsTbThree._Id_TbPrs
                Return ClsTbThree._Col_Id_TbPrs
            Case ClsTbThree._Months
                Return ClsTbThree._Col_Months
            Case ClsTbThree._Sharhe
                Return ClsTbThree._Col_Sharhe
            Case ClsTbThree._StartDate
                Return ClsTbThree._Col_StartDate
            Case ClsTbThree._Years
                Return ClsTbThree._Col_Years
            Case ClsTbThree._ID_TbUser
                Return ClsTbThree._Col_ID_TbUser
            Case ClsTbThree._ID_TbThree_Transfer
                Return ClsTbThree._Col_ID_TbThree_Transfer
            Case ClsTbThree._AccetedInSanavat_TbThree
                Return ClsTbThree._Col_AccetedInSanavat_TbThree
            Case ClsTbThree._Type_For_Form_TbThree
                Return ClsTbThree._Col_Type_For_Form_TbThree
        End Select
        ' The three Sum names, Nothing and any unknown string all end here with Nothing, which
        ' contributes an empty name if a caller concatenates it into SQL.
        Return Nothing
    End Function

    'Get Command Sql Insert And Select Colums
    Public Shared Function _GetSqlCommand(
                                        ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return,
                                        Optional ByVal _Converted As Boolean = False) As String

        ' The text starts empty, and each case appends comma-terminated items and then a last item
        ' without a comma, so a list can go straight after SELECT or between parentheses.
        ' _Converted affects only the day, month and year items of the select cases.
        Dim _StrSQL As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' The insert column list holds eleven physical names in a fixed order and leaves out
            ' ID_TbThree and ID_TbThree_Transfer, so an insert built from it never writes those
            ' two. Any VALUES list paired with it must supply its values in exactly this order.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _StrSQL &= _Col_Sharhe & ","
                _StrSQL &= _Col_StartDate & ","
                _StrSQL &= _Col_EndDate & ","
                _StrSQL &= _Col_Days & ","
                _StrSQL &= _Col_Months & ","
                _StrSQL &= _Col_Years & ","
                _StrSQL &= _Col_Id_TbPrs & ","
                _StrSQL &= _Col_ID_TbH580 & ","
                _StrSQL &= _Col_ID_TbUser & ","
                _StrSQL &= _Col_AccetedInSanavat_TbThree & ","
                _StrSQL &= _Col_Type_For_Form_TbThree
                Return _StrSQL
            ' This case produces the same text as _Insert_Header, the eleven physical names rather
            ' than value placeholders, so either enum value yields the same column order for a
            ' caller to match.
            Case ClsGlobal._Type_Value_Return._insert_Value
                _StrSQL &= _Col_Sharhe & ","
                _StrSQL &= _Col_StartDate & ","
                _StrSQL &= _Col_EndDate & ","
                _StrSQL &= _Col_Days & ","
                _StrSQL &= _Col_Months & ","
                _StrSQL &= _Col_Years & ","
                _StrSQL &= _Col_Id_TbPrs & ","
                _StrSQL &= _Col_ID_TbH580 & ","
                _StrSQL &= _Col_ID_TbUser & ","
                _StrSQL &= _Col_AccetedInSanavat_TbThree & ","
                _StrSQL &= _Col_Type_For_Form_TbThree
                Return _StrSQL
            ' Qualifies logical names with the table name, for example Tb25.Sharhe_TbThree, so the
            ' query must expose logical names under Tb25, as a derived table aliased Tb25 over
            ' _Select_Source_By_Caption output would.
            Case ClsGlobal._Type_Value_Return._Select_Header
                'Sharhe_TbThree
                _StrSQL &= _TablesName & "." & _Sharhe & ","
                'StartDate_TbThree
                _StrSQL &= _TablesName & "." & _StartDate & ","
                'EndDate_TbThree
                _StrSQL &= _TablesName & "." & _EndDate & ","
                'Days_TbThree
                If _Converted = True Then
                    ' With _Converted, a NULL count becomes 0 and is cast to numeric(18, 0) under
                    ' its own name, as in CONVERT(numeric(18, 0),COALESCE(Tb25.Days_TbThree,0)) as
                    ' Days_TbThree. Without it the raw column passes through and NULL stays NULL.
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "COALESCE" & "(" & _TablesName & "." & _Days & ",0)) as " & _Days & ","
                Else
                    _StrSQL &= _TablesName & "." & _Days & ","
                End If
                'Months_TbThree
                If _Converted = True Then
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "COALESCE" & "(" & _TablesName & "." & _Months & ",0)) as " & _Months & ","
                Else
                    _StrSQL &= _TablesName & "." & _Months & ","
                End If
                'Years_TbThree
                If _Converted = True Then
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "COALESCE" & "(" & _TablesName & "." & _Years & ",0)) as " & _Years & ","
                Else
                    _StrSQL &= _TablesName & "." & _Years & ","
                End If
                'Id_TbPrs_TbThree
                _StrSQL &= _TablesName & "." & _Id_TbPrs & ","
                'ID_TbH580
                _StrSQL &= _TablesName & "." & _ID_TbH580 & ","
                'ID_TbUser
                _StrSQL &= _TablesName & "." & _ID_TbUser & ","
                'ID_TbThree_Transfer
                _StrSQL &= _TablesName & "." & _ID_TbThree_Transfer & ","
                'AccetedInSanavat_TbThree
                _StrSQL &= _TablesName & "." & _AccetedInSanavat_TbThree & ","
                'Type_For_Form_TbThree
                _StrSQL &= _TablesName & "." & _Type_For_Form_TbThree & ","
                'ID_TbThree
                _StrSQL += _TablesName & "." & _ID_TbThree
                ' Thirteen items ending with ID_TbThree; none of the Sum columns is selected.
                Return _StrSQL

            ' Same fields and order as _Select_Header, but each item except ID_TbThree comes from
            ' ClsGlobal._GetString_DecryptByPassPhrase, given the qualified logical name, the
            ' alias and _TypeItem._Select_Hedear. The separating comma is added here, not by the
            ' helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                'Sharhe_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sharhe,
                                                                    _Sharhe,
                                                                    ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'StartDate_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _StartDate,
                                                                   _StartDate,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'EndDate_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _EndDate,
                                                                   _EndDate,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'Days_TbThree
                If _Converted = True Then
                    ' For the counts, the converted form passes True with the type "long" and the
                    ' unconverted form passes False with an empty type, so the conversion is left
                    ' to the helper instead of being written here as CONVERT.
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Days,
                                                                       _Days,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Days,
                                                                       _Days,
                                                                       ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                End If

                'Months_TbThree
                If _Converted = True Then
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Months,
                                                                       _Months,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Months,
                                                                       _Months,
                                                                       ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                End If
                'Years_TbThree
                If _Converted = True Then
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Years,
                                                                       _Years,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Years,
                                                                       _Years,
                                                                       ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                End If
                'Id_TbPrs_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Id_TbPrs,
                                                                   _Id_TbPrs,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbH580
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbH580,
                                                                    _ID_TbH580,
                                                                    ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbUser
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser,
                                                                    _ID_TbUser,
                                                                    ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbThree_Transfer
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbThree_Transfer,
                                                                    _ID_TbThree_Transfer,
                                                                    ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'AccetedInSanavat_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _AccetedInSanavat_TbThree,
                                                                    _AccetedInSanavat_TbThree,
                                                                    ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'Type_For_Form_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_For_Form_TbThree,
                                                                    _Type_For_Form_TbThree,
                                                                    ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbThree
                _StrSQL &= _TablesName & "." & _ID_TbThree
                ' ID_TbThree is appended plain, bypassing the helper and without an alias.
                Return _StrSQL

            ' Selects the physical columns, qualified by the table name, with no aliases, so the
            ' result keeps its ColNNN names and does not match the DataTable's logical column
            ' names by name.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                'Sharhe_TbThree
                _StrSQL &= _TablesName & "." & _Col_Sharhe & ","
                'StartDate_TbThree
                _StrSQL &= _TablesName & "." & _Col_StartDate & ","
                'EndDate_TbThree
                _StrSQL &= _TablesName & "." & _Col_EndDate & ","
                'Days_TbThree
                If _Converted = True Then
                    ' When converted, the count is coalesced and cast but aliased back to its
                    ' physical name, as in CONVERT(numeric(18, 0),COALESCE(Tb25.Col190,0)) as
                    ' Col190, so the result column is named the same in both modes.
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "COALESCE" & "(" & _TablesName & "." & _Col_Days & ",0)) as " & _Col_Days & ","
                Else
                    _StrSQL &= _TablesName & "." & _Col_Days & ","
                End If
                'Months_TbThree
                If _Converted = True Then
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "COALESCE" & "(" & _TablesName & "." & _Col_Months & ",0)) as " & _Col_Months & ","
                Else
                    _StrSQL &= _TablesName & "." & _Col_Months & ","
                End If
                'Years_TbThree
                If _Converted = True Then
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "COALESCE" & "(" & _TablesName & "." & _Col_Years & ",0)) as " & _Col_Years & ","
                Else
                    _StrSQL &= _TablesName & "." & _Col_Years & ","
                End If

                '_Col_Id_TbPrs
                _StrSQL &= _TablesName & "." & _Col_Id_TbPrs & ","
                '_Col_ID_TbH580
                _StrSQL &= _TablesName & "." & _Col_ID_TbH580 & ","
                '_Col_ID_TbUser
                _StrSQL &= _TablesName & "." & _Col_ID_TbUser & ","
                '_Col_ID_TbThree_Transfer
                _StrSQL &= _TablesName & "." & _Col_ID_TbThree_Transfer & ","
                '_Col_AccetedInSanavat_TbThree
                _StrSQL &= _TablesName & "." & _Col_AccetedInSanavat_TbThree & ","
                '_Col_Type_For_Form_TbThree
                _StrSQL &= _TablesName & "." & _Col_Type_For_Form_TbThree & ","

                'ID_TbThree
                _StrSQL &= _TablesName & "." & _Col_ID_TbThree
                Return _StrSQL

            ' Reads physical columns and aliases each to its logical name, for example Tb25.Col187
            ' as Sharhe_TbThree, so the result lines up with the DataTable's column names and with
            ' the names _Select_Header qualifies.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                'Sharhe_TbThree
                _StrSQL &= _TablesName & "." & _Col_Sharhe & " as " & _Sharhe & ","
                'StartDate_TbThree
                _StrSQL &= _TablesName & "." & _Col_StartDate & " as " & _StartDate & ","
                'EndDate_TbThree
                _StrSQL &= _TablesName & "." & _Col_EndDate & " as " & _EndDate & ","
                'Days_TbThree
                If _Converted = True Then
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "Coalesce" & "(" & _TablesName & "." & _Col_Days & ",0)) as " & _Days & ","
                Else
                    ' The counts here are coalesced even without _Converted, so a NULL Days comes
                    ' back as 0 in both modes and _Converted only adds the cast to numeric(18, 0).
                    _StrSQL &= "Coalesce" & "(" & _TablesName & "." & _Col_Days & ",0)" & " as " & _Days & ","
                End If

                'Months_TbThree
                If _Converted = True Then
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "Coalesce" & "(" & _TablesName & "." & _Col_Months & ",0)) as " & _Months & ","
                Else
                    _StrSQL &= "Coalesce" & "(" & _TablesName & "." & _Col_Months & ",0)" & " as " & _Months & ","
                End If
                'Years_TbThree
                If _Converted = True Then
                    ' The space before ",0" sits inside the SQL text and does not change the
                    ' expression.
                    _StrSQL &= "CONVERT(numeric(18, 0)," & "Coalesce" & "(" & _TablesName & "." & _Col_Years & " ,0)) as " & _Years & ","
                Else
                    _StrSQL &= "Coalesce" & "(" & _TablesName & "." & _Col_Years & " ,0)" & " as " & _Years & ","
                End If

                'Id_TbPrs_TbThree
                _StrSQL &= _TablesName & "." & _Col_Id_TbPrs & " as " & _Id_TbPrs & ","
                'ID_TbH580
                _StrSQL &= _TablesName & "." & _Col_ID_TbH580 & " as " & _ID_TbH580 & ","
                'ID_TbUser
                _StrSQL &= _TablesName & "." & _Col_ID_TbUser & " as " & _ID_TbUser & ","
                'ID_TbThree_Transfer
                _StrSQL &= _TablesName & "." & _Col_ID_TbThree_Transfer & " as " & _ID_TbThree_Transfer & ","
                'AccetedInSanavat_TbThree
                _StrSQL &= _TablesName & "." & _Col_AccetedInSanavat_TbThree & " as " & _AccetedInSanavat_TbThree & ","
                'Type_For_Form_TbThree
                _StrSQL &= _TablesName & "." & _Col_Type_For_Form_TbThree & " as " & _Type_For_Form_TbThree & ","
                'ID_TbThree
                _StrSQL &= _TablesName & "." & _Col_ID_TbThree & " as " & _ID_TbThree

                ' Thirteen aliased items, with ID_TbThree last and no trailing comma.
                Return _StrSQL

            ' Physical source columns with logical aliases, each built by the helper, matching
            ' _Select_Source_By_Caption field for field.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                'Sharhe_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sharhe,
                                                                    _Sharhe,
                                                                    ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'StartDate_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_StartDate,
                                                                   _StartDate,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'EndDate_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_EndDate,
                                                                   _EndDate,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'Days_TbThree
                If _Converted = True Then
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Days,
                                                                       _Days,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    ' Unlike the unconverted counts of _Select_Header_By_DecryptByPassPhrase, this
                    ' branch passes True with an empty type string, so the flag is set in both
                    ' branches and only the type argument tells them apart.
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Days,
                                                                       _Days,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                End If
                'Months_TbThree
                If _Converted = True Then
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Months,
                                                                       _Months,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Months,
                                                                       _Months,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                End If
                'Years_TbThree
                If _Converted = True Then
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Years,
                                                                       _Years,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Years,
                                                                       _Years,
                                                                       ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                End If
                'Id_TbPrs_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Id_TbPrs,
                                                                   _Id_TbPrs,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbH580
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbH580,
                                                                   _ID_TbH580,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbUser
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser,
                                                                   _ID_TbUser,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbThree_Transfer
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbThree_Transfer,
                                                                   _ID_TbThree_Transfer,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'AccetedInSanavat_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_AccetedInSanavat_TbThree,
                                                                   _AccetedInSanavat_TbThree,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'Type_For_Form_TbThree
                _StrSQL &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_For_Form_TbThree,
                                                                   _Type_For_Form_TbThree,
                                                                   ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                'ID_TbThree
                _StrSQL &= _TablesName & "." & _Col_ID_TbThree & " as ID_TbThree"
                ' The ID_TbThree alias is a literal rather than the _ID_TbThree constant, and like
                ' the header variant it bypasses the helper.
                Return _StrSQL
        End Select
        ' Reached only for a _Type_Value_Return value with no case above, and returns the
        ' still-empty string, not Nothing as the other two functions do.
        Return _StrSQL
    End Function

#End Region


    'Inner Class For save Info Row Table
    Public Class InfoTable
        ''' <summary>
        ''' Field holder for one row with typed values, unlike the DataTable's String columns; the
        ''' dates stay strings, in whatever format the caller stores.
        ''' </summary>
        Public _Sharhe As String = String.Empty
        Public _StartDate As String = String.Empty
        Public _EndDate As String = String.Empty
        ''' <summary>
        ''' Counts default to 0, so an unset count cannot be told apart from a real zero.
        ''' </summary>
        Public _Days As Int32 = 0
        Public _Months As Int32 = 0
        Public _Years As Int32 = 0

        ''' <summary>
        ''' Identifiers are Int64 and default to 0, the same default as the other numeric fields.
        ''' </summary>
        Public _Id_TbPrs As Int64 = 0
        Public _ID_TbThree As Int64 = 0

        Public _ID_TbH580 As Int64 = 0
        Public _ID_TbUser As Int64 = 0
        Public _ID_TbThree_Transfer As Int64 = 0
        ''' <summary>
        ''' Defaults to _By_Prs; nothing in this class reads it.
        ''' </summary>
        Public _selection As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs

        ''' <summary>
        ''' Both are stored as Int64 and default to 0, although the DataTable column for each holds
        ''' text.
        ''' </summary>
        Public _AccetedInSanavat_TbThree As Int64 = 0
        Public _Type_For_Form_TbThree As Int64 = 0

        ''' <summary>
        ''' _Selected defaults to _None and every _Update_ flag to _No. The eight flags cover
        ''' exactly the eight fields that _GetString_Value resolves, so each flagged field has a
        ''' physical name available from it with a nonzero index; the identifier fields have no
        ''' flag.
        ''' </summary>
        Public _Selected As ClsGlobal._Select_Date = ClsGlobal._Select_Date._None
        Public _Update_Sharhe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_StartDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_EndDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Days As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Months As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Years As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_AccetedInSanavat_TbThree As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type_For_Form_TbThree As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

End Class
