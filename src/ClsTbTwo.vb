''' <summary>
''' Describes one database table as an in-memory DataTable whose columns carry readable names, while
''' the stored table uses numbered physical columns. Shared helpers translate between the two naming
''' schemes and assemble comma-separated column lists for SQL statements. Each readable-name
''' constant in the first group pairs with a physical-name constant in the second, and _AddColumns,
''' _GetString_Value and _GetSqlCommand are all built from those pairs. A new column therefore needs
''' a constant in each group plus a case in each helper. _GetSqlCommand picks its list by
''' _Type_Value_Return, and in its select modes it aliases physical columns back to readable names
''' so query results line up with the columns _BuildTable creates; InfoTable is a separate holder
''' with a typed field per column and a change flag per editable field.
''' </summary>
Public Class ClsTbTwo
    Inherits DataTable
    ''' <summary>
    ''' The DataTable takes this name, and every select list that _GetSqlCommand builds uses it as
    ''' the table qualifier, e.g. "Tb24.Days_TbTwo".
    ''' </summary>
    Public Const _TablesName As String = "Tb24"
    ''' <summary>
    ''' These readable column names serve as DataTable column names and as aliases in select lists.
    ''' The first eight each have a physical counterpart in the _Col_ group below.
    ''' </summary>
    Public Const _Sharhe As String = "Sharhe_TbTwo"
    Public Const _StartDate As String = "StartDate_TbTwo"
    Public Const _EndDate As String = "EndDate_TbTwo"
    Public Const _Days As String = "Days_TbTwo"
    Public Const _Months As String = "Months_TbTwo"
    Public Const _Years As String = "Years_TbTwo"
    Public Const _Id_TbPrs As String = "Id_TbPrs_TbTwo"
    Public Const _ID_TbTwo As String = "ID_TbTwo"
    ''' <summary>
    ''' The three Sum names exist only as DataTable columns. They have no physical counterpart,
    ''' _AddColumns returns Nothing for them, and no SQL list built in this class includes them.
    ''' </summary>
    Public Const _SumDays As String = "SumDays"
    Public Const _SumMonths As String = "SumMonths"
    Public Const _SumYears As String = "SumYears"
    ''' <summary>
    ''' These readable names have physical columns in the second group. ID_TbTwo_Transfer appears in
    ''' select lists but not in insert lists.
    ''' </summary>
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbTwo_Transfer As String = "ID_TbTwo_Transfer"
    Public Const _AccetedInSanavat_TbTwo As String = "AccetedInSanavat_TbTwo"
    Public Const _Type_For_Form_TbTwo As String = "Type_For_Form_TbTwo"


    ''' <summary>
    ''' These are the physical column names in the stored table. Each pairs with exactly one
    ''' readable name above, and no code here relies on the numbers being in any order.
    ''' </summary>
    Public Const _Col_Sharhe As String = "Col179"
    Public Const _Col_StartDate As String = "Col180"
    Public Const _Col_EndDate As String = "Col181"
    Public Const _Col_Days As String = "Col182"
    Public Const _Col_Months As String = "Col183"
    Public Const _Col_Years As String = "Col184"
    Public Const _Col_Id_TbPrs As String = "Col185"
    Public Const _Col_ID_TbTwo As String = "Col186"

    Public Const _Col_ID_TbH580 As String = "Col816"
    Public Const _Col_ID_TbUser As String = "Col837"
    Public Const _Col_ID_TbTwo_Transfer As String = "Col847"
    Public Const _Col_AccetedInSanavat_TbTwo As String = "Col2160"
    Public Const _Col_Type_For_Form_TbTwo As String = "Col2174"
    ''' <summary>
    ''' The columns are added at construction, so a new instance is ready to receive rows under the
    ''' readable names.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' This adds sixteen columns, all typed String, because DataColumnCollection.Add(String) uses
    ''' String as the data type. The order here, with SumYears before SumDays, differs from the
    ''' order of the SQL lists, so code filling rows should use column names rather than positions.
    ''' Calling this a second time on the same instance throws DuplicateNameException because the
    ''' names already exist.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_Sharhe)
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        Columns.Add(_Days)
        Columns.Add(_Months)
        Columns.Add(_Years)
        Columns.Add(_Id_TbPrs)
        Columns.Add(_ID_TbTwo)
        Columns.Add(_SumYears)
        Columns.Add(_SumDays)
        Columns.Add(_SumMonths)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbH580)
        Columns.Add(_ID_TbTwo_Transfer)
        Columns.Add(_AccetedInSanavat_TbTwo)
        Columns.Add(_Type_For_Form_TbTwo)
    End Sub
    ''' <summary>
    ''' Returns the SQL fragment for one of eight columns. With _Var_Index 0 the result is the
    ''' physical name aliased to the readable one, e.g. _Days_TbTwo gives "Col182 as Days_TbTwo";
    ''' with any other index it is just "Col182".
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As _Columns_TbTwo, Optional ByVal _Var_Index As Integer = 0) As String
        ' Only an index of exactly 0 selects the aliased form. Every other value, including
        ' negatives, takes the bare-name branch.
        If _Var_Index = 0 Then
            Select Case _Var_Str
                Case _Columns_TbTwo._Days_TbTwo
                    Return _Col_Days + " as " + _Days
                Case _Columns_TbTwo._EndDate_TbTwo
                    Return _Col_EndDate + " as " + _EndDate
                Case _Columns_TbTwo._Months_TbTwo
                    Return _Col_Months + " as " + _Months
                Case _Columns_TbTwo._Sharhe_TbTwo
                    Return _Col_Sharhe + " as " + _Sharhe
                Case _Columns_TbTwo._StartDate_TbTwo
                    Return _Col_StartDate + " as " + _StartDate
                Case _Columns_TbTwo._Years_TbTwo
                    Return _Col_Years + " as " + _Years
                Case _Columns_TbTwo._AccetedInSanavat_TbTwo
                    Return _Col_AccetedInSanavat_TbTwo + " as " + _AccetedInSanavat_TbTwo
                Case _Columns_TbTwo._Type_For_Form_TbTwo
                    Return _Col_Type_For_Form_TbTwo + " as " + _Type_For_Form_TbTwo
            End Select
        Else
            Select Case _Var_Str
                Case _Columns_TbTwo._Days_TbTwo
                    Return _Col_Days
                Case _Columns_TbTwo._EndDate_TbTwo
                    Return _Col_EndDate
                Case _Columns_TbTwo._Months_TbTwo
                    Return _Col_Months
                Case _Columns_TbTwo._Sharhe_TbTwo
                    Return _Col_Sharhe
                Case _Columns_TbTwo._StartDate_TbTwo
                    Return _Col_StartDate
                Case _Columns_TbTwo._Years_TbTwo
                    Return _Col_Years
                Case _Columns_TbTwo._AccetedInSanavat_TbTwo
                    Return _Col_AccetedInSanavat_TbTwo
                Case _Columns_TbTwo._Type_For_Form_TbTwo
                    Return _Col_Type_For_Form_TbTwo
            End Select

        End If
        ' This line is reached for any enum member not listed in the matching Select Case, such as
        ' the identifier columns. Callers then get Nothing rather than an exception and must check
        ' for it.
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps a readable column name to its physical column, e.g. "EndDate_TbTwo" to "Col181". It
    ''' covers thirteen names, including the identifiers. The three Sum names and any unknown string
    ''' fall through to Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _Days
                Return _Col_Days
            Case _EndDate
                Return _Col_EndDate
            Case _ID_TbTwo
                Return _Col_ID_TbTwo
            Case _ID_TbH580
                Return _Col_ID_TbH580
            Case _Id_TbPrs
                Return _Col_Id_TbPrs
            Case _Months
                Return _Col_Months
            Case _Sharhe
                Return _Col_Sharhe
            Case _StartDate
                Return _Col_StartDate
            Case _Years
                Return _Col_Years
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbTwo_Transfer
                Return _Col_ID_TbTwo_Transfer
            Case _AccetedInSanavat_TbTwo
                Return _Col_AccetedInSanavat_TbTwo
            Case _Type_For_Form_TbTwo
                Return _Col_Type_For_Form_TbTwo
        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds a comma-separated column list for the requested mode, with no trailing comma, so the
    ''' caller can place it directly inside a statement. A mode with no case here yields an empty
    ''' string. _Converted affects only the select modes, and within them only the Days, Months and
    ''' Years columns.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return, Optional ByVal _Converted As Boolean = False) As String
        Dim _Sql_Command As String = String.Empty
        Select Case _Var_Type_Value_Return_Select

            ' The insert list names eleven physical columns and leaves out ID_TbTwo and
            ' ID_TbTwo_Transfer. Values supplied with it must follow exactly this order: Sharhe,
            ' StartDate, EndDate, Days, Months, Years, Id_TbPrs, ID_TbH580, ID_TbUser,
            ' AccetedInSanavat, Type_For_Form.
            Case _Type_Value_Return._Insert_Header
                _Sql_Command += _Col_Sharhe + ","
                _Sql_Command += _Col_StartDate + ","
                _Sql_Command += _Col_EndDate + ","
                _Sql_Command += _Col_Days + ","
                _Sql_Command += _Col_Months + ","
                _Sql_Command += _Col_Years + ","
                _Sql_Command += _Col_Id_TbPrs + ","
                _Sql_Command += _Col_ID_TbH580 + ","
                _Sql_Command += _Col_ID_TbUser + ","
                _Sql_Command += _Col_AccetedInSanavat_TbTwo + ","
                _Sql_Command += _Col_Type_For_Form_TbTwo

            ' Produces the same eleven names in the same order as _Insert_Header, so the two lists
            ' line up only as long as both are edited together.
            Case _Type_Value_Return._insert_Value
                _Sql_Command += _Col_Sharhe + ","
                _Sql_Command += _Col_StartDate + ","
                _Sql_Command += _Col_EndDate + ","
                _Sql_Command += _Col_Days + ","
                _Sql_Command += _Col_Months + ","
                _Sql_Command += _Col_Years + ","
                _Sql_Command += _Col_Id_TbPrs + ","
                _Sql_Command += _Col_ID_TbH580 + ","
                _Sql_Command += _Col_ID_TbUser + ","
                _Sql_Command += _Col_AccetedInSanavat_TbTwo + ","
                _Sql_Command += _Col_Type_For_Form_TbTwo
            ' Qualifies the readable names with the table name but adds no aliases, so the result
            ' columns keep the readable names.
            Case _Type_Value_Return._Select_Header
                _Sql_Command += _Tablesname + "." + _Sharhe + ","
                _Sql_Command += _Tablesname + "." + _StartDate + ","
                _Sql_Command += _Tablesname + "." + _EndDate + ","

                ' COALESCE turns a NULL count into 0, and CONVERT fixes the type as numeric(18,
                ' 0). The alias is needed because a computed expression otherwise has no column
                ' name. For Days this yields "CONVERT(numeric(18, 0),COALESCE(Tb24.Days_TbTwo,0))
                ' as Days_TbTwo".
                If _Converted = True Then
                    _Sql_Command += "CONVERT(numeric(18, 0),COALESCE(" + _Tablesname + "." + _Days + ",0)) as " + _Days + ","
                    _Sql_Command += "CONVERT(numeric(18, 0),COALESCE(" + _Tablesname + "." + _Months + ",0)) as " + _Months + ","
                    _Sql_Command += "CONVERT(numeric(18, 0),COALESCE(" + _Tablesname + "." + _Years + ",0)) as " + _Years + ","
                Else
                    _Sql_Command += _Tablesname + "." + _Days + ","
                    _Sql_Command += _Tablesname + "." + _Months + ","
                    _Sql_Command += _Tablesname + "." + _Years + ","
                End If
                _Sql_Command += _Tablesname + "." + _Id_TbPrs + ","
                _Sql_Command += _Tablesname + "." + _ID_TbH580 + ","
                _Sql_Command += _Tablesname + "." + _ID_TbUser + ","
                _Sql_Command += _Tablesname + "." + _ID_TbTwo_Transfer + ","
                _Sql_Command += _Tablesname + "." + _AccetedInSanavat_TbTwo + ","
                _Sql_Command += _Tablesname + "." + _Type_For_Form_TbTwo + ","
                ' The key column closes the list, with no trailing comma.
                _Sql_Command += _Tablesname + "." + _ID_TbTwo + ""

            ' Each field goes through _GetString_DecryptByPassPhrase with its readable name as the
            ' alias. The True, "long" pair is passed only for Days, Months and Years when
            ' _Converted is set. The key ID_TbTwo skips the wrapper and is read by its readable name.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Sharhe, _Sharhe, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _StartDate, _StartDate, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _EndDate, _EndDate, _TypeItem._Select_Hedear, False, "", False) + ","
                If _Converted = True Then
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Days, _Days, _TypeItem._Select_Hedear, True, "long", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Months, _Months, _TypeItem._Select_Hedear, True, "long", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Years, _Years, _TypeItem._Select_Hedear, True, "long", False) + ","
                Else
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Days, _Days, _TypeItem._Select_Hedear, False, "", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Months, _Months, _TypeItem._Select_Hedear, False, "", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Years, _Years, _TypeItem._Select_Hedear, False, "", False) + ","
                End If

                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Id_TbPrs, _Id_TbPrs, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _ID_TbH580, _ID_TbH580, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _ID_TbUser, _ID_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _ID_TbTwo_Transfer, _ID_TbTwo_Transfer, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _AccetedInSanavat_TbTwo, _AccetedInSanavat_TbTwo, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Type_For_Form_TbTwo, _Type_For_Form_TbTwo, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _Tablesname + "." + _ID_TbTwo + " as " + _ID_TbTwo + ""


            ' Uses physical names and keeps them as the result column names, so rows come back
            ' under Col names rather than the names _BuildTable creates.
            Case _Type_Value_Return._Select_Source_Without_Caption
                _Sql_Command += _Tablesname + "." + _Col_Sharhe + ","
                _Sql_Command += _Tablesname + "." + _Col_StartDate + ","
                _Sql_Command += _Tablesname + "." + _Col_EndDate + ","
                ' The converted expressions are aliased to the same physical name, e.g. "... as
                ' Col182", so the result column name stays the same whatever _Converted is.
                If _Converted = True Then
                    _Sql_Command += "CONVERT(numeric(18, 0),COALESCE(" + _Tablesname + "." + _Col_Days + ",0)) as " + _Col_Days + ","
                    _Sql_Command += "CONVERT(numeric(18, 0),COALESCE(" + _Tablesname + "." + _Col_Months + ",0)) as " + _Col_Months + ","
                    _Sql_Command += "CONVERT(numeric(18, 0),COALESCE(" + _Tablesname + "." + _Col_Years + ",0)) as " + _Col_Years + ","
                Else
                    _Sql_Command += _Tablesname + "." + _Col_Days + ","
                    _Sql_Command += _Tablesname + "." + _Col_Months + ","
                    _Sql_Command += _Tablesname + "." + _Col_Years + ","
                End If

                _Sql_Command += _Tablesname + "." + _Col_Id_TbPrs + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbH580 + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbTwo_Transfer + ","
                _Sql_Command += _Tablesname + "." + _Col_AccetedInSanavat_TbTwo + ","
                _Sql_Command += _Tablesname + "." + _Col_Type_For_Form_TbTwo + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbTwo

            ' Aliases every physical column to its readable name, so the result columns match this
            ' DataTable's columns by name. The Sum columns are not part of this list.
            Case _Type_Value_Return._Select_Source_By_Caption
                _Sql_Command += _Tablesname + "." + _Col_Sharhe + " as " + _Sharhe + ","
                _Sql_Command += _Tablesname + "." + _Col_StartDate + " as " + _StartDate + ","
                _Sql_Command += _Tablesname + "." + _Col_EndDate + " as " + _EndDate + ","
                If _Converted = True Then
                    _Sql_Command += "CONVERT(numeric(18, 0),Coalesce(" + _Tablesname + "." + _Col_Days + ",0)) as " + _Days + ","
                    _Sql_Command += "CONVERT(numeric(18, 0),Coalesce(" + _Tablesname + "." + _Col_Months + ",0)) as " + _Months + ","
                    _Sql_Command += "CONVERT(numeric(18, 0),Coalesce(" + _Tablesname + "." + _Col_Years + " ,0)) as " + _Years + ","
                Else
                    _Sql_Command += "Coalesce(" + _Tablesname + "." + _Col_Days + ",0) as " + _Days + ","
                    _Sql_Command += "Coalesce(" + _Tablesname + "." + _Col_Months + ",0) as " + _Months + ","
                    _Sql_Command += "Coalesce(" + _Tablesname + "." + _Col_Years + " ,0) as " + _Years + ","
                End If

                _Sql_Command += _Tablesname + "." + _Col_Id_TbPrs + " as " + _Id_TbPrs + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbH580 + " as " + _ID_TbH580 + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbUser + " as " + _ID_TbUser + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbTwo_Transfer + " as " + _ID_TbTwo_Transfer + ","
                _Sql_Command += _Tablesname + "." + _Col_AccetedInSanavat_TbTwo + " as " + _AccetedInSanavat_TbTwo + ","
                _Sql_Command += _Tablesname + "." + _Col_Type_For_Form_TbTwo + " as " + _Type_For_Form_TbTwo + ","
                _Sql_Command += _Tablesname + "." + _Col_ID_TbTwo + " as " + _ID_TbTwo + ""

            ' Uses the same aliases as _Select_Source_By_Caption, but routes every field except
            ' the key through _GetString_DecryptByPassPhrase. Each call takes the physical column
            ' as its source and the readable name as its alias.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Sharhe, _Sharhe, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_StartDate, _StartDate, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_EndDate, _EndDate, _TypeItem._Select_Hedear, False, "", False) + ","

                ' The counts pass True in both branches here, and only the "long" argument depends
                ' on _Converted. The header mode above differs: it passes False and an empty
                ' string when not converted.
                If _Converted = True Then
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Days, _Days, _TypeItem._Select_Hedear, True, "long", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Months, _Months, _TypeItem._Select_Hedear, True, "long", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Years, _Years, _TypeItem._Select_Hedear, True, "long", False) + ","
                Else
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Days, _Days, _TypeItem._Select_Hedear, True, "", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Months, _Months, _TypeItem._Select_Hedear, True, "", False) + ","
                    _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Years, _Years, _TypeItem._Select_Hedear, True, "", False) + ","
                End If

                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Id_TbPrs, _Id_TbPrs, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_ID_TbH580, _ID_TbH580, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_ID_TbUser, _ID_TbUser, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_ID_TbTwo_Transfer, _ID_TbTwo_Transfer, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_AccetedInSanavat_TbTwo, _AccetedInSanavat_TbTwo, _TypeItem._Select_Hedear, False, "", False) + ","
                _Sql_Command += _GetString_DecryptByPassPhrase(_Tablesname + "." + _Col_Type_For_Form_TbTwo, _Type_For_Form_TbTwo, _TypeItem._Select_Hedear, False, "", False) + ","
                ' The key is read directly, aliased to ID_TbTwo, and closes the list.
                _Sql_Command += _Tablesname + "." + _Col_ID_TbTwo + " as " + _ID_TbTwo + ""


        End Select
        ' When the mode matched no case nothing was appended, so this returns String.Empty.
        Return _Sql_Command
    End Function
    ''' <summary>
    ''' Holds one row as typed values. Strings default to String.Empty and numbers to 0.
    ''' </summary>
    Public Class InfoTable
        Public _Sharhe As String = String.Empty
        Public _StartDate As String = String.Empty
        Public _EndDate As String = String.Empty
        Public _Days As Integer = 0
        Public _Months As Integer = 0
        Public _Years As Integer = 0
        Public _Id_TbPrs As Int64 = 0
        Public _ID_TbTwo As Int64 = 0
        Public _ID_TbH580 As Int64 = 0
        Public _ID_TbUser As Int64 = 0
        Public _ID_TbTwo_Transfer As Int64 = 0
        Public _AccetedInSanavat_TbTwo As Int64 = 0
        ''' <summary>
        ''' _selection defaults to _By_Prs, and _Selected defaults to _None.
        ''' </summary>
        Public _selection As _Selection = _Selection._By_Prs
        Public _Type_For_Form_TbTwo As Integer = 0
        Public _Selected As _Select_Date = _Select_Date._None
        ''' <summary>
        ''' There is one _Updated flag per editable field, each starting at _No. The identifier
        ''' fields have no flag, so only these eight fields can be marked as changed.
        ''' </summary>
        Public _Update_Sharhe As _Updated = _Updated._No
        Public _Update_StartDate As _Updated = _Updated._No
        Public _Update_EndDate As _Updated = _Updated._No
        Public _Update_Days As _Updated = _Updated._No
        Public _Update_Months As _Updated = _Updated._No
        Public _Update_Years As _Updated = _Updated._No
        Public _Update_AccetedInSanavat_TbTwo As _Updated = _Updated._No
        Public _Update_Type_For_Form_TbTwo As _Updated = _Updated._No
    End Class

End Class
