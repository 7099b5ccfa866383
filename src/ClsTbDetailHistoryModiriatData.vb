''' <summary>
''' Defines an in-memory DataTable schema for one record type, plus the text pieces that move its
''' rows to and from a database. Each field has two string constants. One is a readable logical name
''' used for DataTable columns and aliases. The other is a short physical column code used in the
''' database, and Get_ColumnName turns the first into the second. The constructor builds the columns
''' once, GetMaxLength gives per-field length limits keyed by logical name, and GetSqlCommand
''' assembles comma-separated column lists for insert and select text in several forms, some passing
''' each column through ClsGlobal._GetString_DecryptByPassPhrase.
''' </summary>
Public Class ClsTbDetailHistoryModiriatData
    Inherits DataTable
    ''' <summary>
    ''' Assigned to TableName in BuildTable, so every instance of this class carries this same table
    ''' name.
    ''' </summary>
    Public Const _TablesName As String = "Tb80"

    ''' <summary>
    ''' Logical field names. They become the DataTable column names in BuildTable, the aliases after
    ''' "as" in the caption and decrypt select lists, and the keys that GetMaxLength and
    ''' Get_ColumnName match on, so renaming one changes all of these uses at once.
    ''' </summary>
    Public Const _ID_TbDetailHistoryModiriat As String = "ID_TbDetailHistoryModiriat"
    Public Const _ID_TbHeaderHistoryModiriat As String = "ID_TbHeaderHistoryModiriat"
    Public Const _ID_TbDetailHistoryModiriat_Transfer As String = "ID_TbDetailHistoryModiriat_Transfer"
    Public Const _ID_Log_TbDetailHistoryModiriat As String = "ID_Log_TbDetailHistoryModiriat"
    Public Const _ID_TbUser_TbDetailHistoryModiriat As String = "ID_TbUser_TbDetailHistoryModiriat"
    Public Const _Name_TbDetailHistoryModiriat As String = "Name_TbDetailHistoryModiriat"
    Public Const _StartDate_TbDetailHistoryModiriat As String = "StartDate_TbDetailHistoryModiriat"
    Public Const _EndDate_TbDetailHistoryModiriat As String = "EndDate_TbDetailHistoryModiriat"
    Public Const _Year_TbDetailHistoryModiriat As String = "Year_TbDetailHistoryModiriat"
    Public Const _Month_TbDetailHistoryModiriat As String = "Month_TbDetailHistoryModiriat"
    Public Const _Day_TbDetailHistoryModiriat As String = "Day_TbDetailHistoryModiriat"
    Public Const _SnHokm_TbDetailHistoryModiriat As String = "SnHokm_TbDetailHistoryModiriat"
    Public Const _DateHokm_TbDetailHistoryModiriat As String = "DateHokm_TbDetailHistoryModiriat"
    Public Const _Ostan_TbDetailHistoryModiriat As String = "Ostan_TbDetailHistoryModiriat"
    Public Const _Region_TbDetailHistoryModiriat As String = "Region_TbDetailHistoryModiriat"
    Public Const _DateModified_TbDetailHistoryModiriat As String = "DateModified_TbDetailHistoryModiriat"


    ''' <summary>
    ''' Physical column codes, paired one-to-one with the logical names above in the same order:
    ''' Col1080 for the detail ID through Col1095 for DateModified. They appear only in the insert
    ''' and source select lists and as Get_ColumnName results. GetMaxLength does not recognise them
    ''' and returns 0 for them.
    ''' </summary>
    Public Const _Col_ID_TbDetailHistoryModiriat As String = "Col1080"
    Public Const _Col_ID_TbHeaderHistoryModiriat As String = "Col1081"
    Public Const _Col_ID_TbDetailHistoryModiriat_Transfer As String = "Col1082"
    Public Const _Col_ID_Log_TbDetailHistoryModiriat As String = "Col1083"
    Public Const _Col_ID_TbUser_TbDetailHistoryModiriat As String = "Col1084"
    Public Const _Col_Name_TbDetailHistoryModiriat As String = "Col1085"
    Public Const _Col_StartDate_TbDetailHistoryModiriat As String = "Col1086"
    Public Const _Col_EndDate_TbDetailHistoryModiriat As String = "Col1087"
    Public Const _Col_Year_TbDetailHistoryModiriat As String = "Col1088"
    Public Const _Col_Month_TbDetailHistoryModiriat As String = "Col1089"
    Public Const _Col_Day_TbDetailHistoryModiriat As String = "Col1090"
    Public Const _Col_SnHokm_TbDetailHistoryModiriat As String = "Col1091"
    Public Const _Col_DateHokm_TbDetailHistoryModiriat As String = "Col1092"
    Public Const _Col_Ostan_TbDetailHistoryModiriat As String = "Col1093"
    Public Const _Col_Region_TbDetailHistoryModiriat As String = "Col1094"
    Public Const _Col_DateModified_TbDetailHistoryModiriat As String = "Col1095"


    ''' <summary>
    ''' Builds the schema at construction, so a new instance is ready to receive rows. BuildTable
    ''' must not run a second time on the same instance, because adding a column whose name already
    ''' exists in Columns raises a DuplicateNameException.
    ''' </summary>
    Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Adds 15 columns in the same order as the _Insert_Header list in GetSqlCommand, from the
    ''' header ID to DateModified. The detail ID is left out here just as it is left out of that
    ''' insert list. A new field therefore has to be added here, in InfoTable, in GetMaxLength, in
    ''' Get_ColumnName and in every GetSqlCommand branch, at matching positions.
    ''' </summary>
    Public Sub BuildTable()
        TableName = _TablesName
        ' One variable is reused for every column; each New creates a fresh DataColumn before Add,
        ' so the added columns share no state.
        Dim var_New_Column As DataColumn

        ' The header ID goes first, matching Col1081 as the first entry of the insert list.
        var_New_Column = New DataColumn(_ID_TbHeaderHistoryModiriat, GetType(Long))
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_ID_TbDetailHistoryModiriat_Transfer, GetType(Long)) 'Foreign
        ' The transfer and log IDs may hold DBNull, and InfoTable pairs each of them with an
        ' _Update_ flag.
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_ID_Log_TbDetailHistoryModiriat, GetType(Long)) 'Foreign
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_ID_TbUser_TbDetailHistoryModiriat, GetType(Long))
        Me.Columns.Add(var_New_Column)


        ' Name and both dates are plain strings here. Their only size rule is in GetMaxLength
        ' (1000 for the name, 10 for each date), and the DataColumn does not enforce it because
        ' MaxLength is never set.
        var_New_Column = New DataColumn(_Name_TbDetailHistoryModiriat, GetType(String))
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_StartDate_TbDetailHistoryModiriat, GetType(String))
        Me.Columns.Add(var_New_Column)


        var_New_Column = New DataColumn(_EndDate_TbDetailHistoryModiriat, GetType(String))
        Me.Columns.Add(var_New_Column)


        ' Year, month and day are numeric and nullable, unlike the string start and end dates, and
        ' each has its own _Update_ flag in InfoTable.
        var_New_Column = New DataColumn(_Year_TbDetailHistoryModiriat, GetType(Long))
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_Month_TbDetailHistoryModiriat, GetType(Long))
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_Day_TbDetailHistoryModiriat, GetType(Long))
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)


        ' SnHokm, DateHokm, Ostan and Region are the nullable string fields. Together with the two
        ' foreign IDs and the three date parts, they make up the nine columns that have matching
        ' _Update_ flags.
        var_New_Column = New DataColumn(_SnHokm_TbDetailHistoryModiriat, GetType(String))
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_DateHokm_TbDetailHistoryModiriat, GetType(String))
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)


        var_New_Column = New DataColumn(_Ostan_TbDetailHistoryModiriat, GetType(String))
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)

        var_New_Column = New DataColumn(_Region_TbDetailHistoryModiriat, GetType(String))
        var_New_Column.AllowDBNull = True
        Me.Columns.Add(var_New_Column)

        ' DateModified is added last, matching the last entry of the insert list, so positional
        ' use of the two stays aligned.
        var_New_Column = New DataColumn(_DateModified_TbDetailHistoryModiriat, GetType(String))
        Me.Columns.Add(var_New_Column)

    End Sub
    ''' <summary>
    ''' Holds one record's values as public fields with neutral defaults: 0 for each Long and
    ''' String.Empty for each String. A freshly created instance therefore cannot be told apart from
    ''' one holding real zeros or empty text.
    ''' </summary>
    Class InfoTable
        ''' <summary>
        ''' Unlike the DataTable built by BuildTable, this class also holds the detail ID.
        ''' </summary>
        Public _ID_TbDetailHistoryModiriat As Long = 0
        Public _ID_TbHeaderHistoryModiriat As Long = 0

        Public _ID_TbDetailHistoryModiriat_Transfer As Long = 0 'Foreign
        Public _ID_Log_TbDetailHistoryModiriat As Long = 0 'Foreign
        Public _ID_TbUser_TbDetailHistoryModiriat As Long = 0
        Public _Name_TbDetailHistoryModiriat As String = String.Empty
        Public _StartDate_TbDetailHistoryModiriat As String = String.Empty
        Public _EndDate_TbDetailHistoryModiriat As String = String.Empty
        Public _Year_TbDetailHistoryModiriat As Long = 0
        Public _Month_TbDetailHistoryModiriat As Long = 0
        Public _Day_TbDetailHistoryModiriat As Long = 0
        Public _SnHokm_TbDetailHistoryModiriat As String = String.Empty
        Public _DateHokm_TbDetailHistoryModiriat As String = String.Empty
        Public _Ostan_TbDetailHistoryModiriat As String = String.Empty
        Public _Region_TbDetailHistoryModiriat As String = String.Empty
        Public _DateModified_TbDetailHistoryModiriat As String = String.Empty


        ''' <summary>
        ''' There is one flag per nullable column, each starting as ClsGlobal._Updated._No. The nine
        ''' flags cover exactly the columns that BuildTable marks AllowDBNull = True, while
        ''' non-nullable fields such as Name, the dates and the header ID have none.
        ''' </summary>
        Public _Update_ID_TbDetailHistoryModiriat_Transfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_Log_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SnHokm_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DateHokm_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Ostan_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Region_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Year_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Month_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Day_TbDetailHistoryModiriat As ClsGlobal._Updated = ClsGlobal._Updated._No


    End Class
    ''' <summary>
    ''' Looks up a field's length limit by its logical name. The Long IDs and the year, month and
    ''' day parts return 18, the four date strings return 10, SnHokm returns 100, and Name, Ostan
    ''' and Region return 1000. A name with no Case, including any physical code such as Col1085,
    ''' leaves the Select with no Return, so VB gives back the Integer default of 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case (_ColumnName)
            Case Is = _ID_TbDetailHistoryModiriat
                Return 18
            Case Is = _ID_TbHeaderHistoryModiriat
                Return 18

            Case Is = _ID_TbDetailHistoryModiriat_Transfer
                Return 18
            Case Is = _ID_Log_TbDetailHistoryModiriat
                Return 18


            Case Is = _ID_TbUser_TbDetailHistoryModiriat
                Return 18

            ' For example, GetMaxLength(_Name_TbDetailHistoryModiriat) compares
            ' "Name_TbDetailHistoryModiriat" against each Case in turn and returns 1000 here.
            Case Is = _Name_TbDetailHistoryModiriat
                Return 1000
            Case Is = _StartDate_TbDetailHistoryModiriat
                Return 10
            Case Is = _EndDate_TbDetailHistoryModiriat
                Return 10
            Case Is = _Year_TbDetailHistoryModiriat
                Return 18
            Case Is = _Month_TbDetailHistoryModiriat
                Return 18
            Case Is = _Day_TbDetailHistoryModiriat
                Return 18
            Case Is = _SnHokm_TbDetailHistoryModiriat
                Return 100
            Case Is = _DateHokm_TbDetailHistoryModiriat
                Return 10
            Case Is = _Ostan_TbDetailHistoryModiriat
                Return 1000
            Case Is = _Region_TbDetailHistoryModiriat
                Return 1000
            Case Is = _DateModified_TbDetailHistoryModiriat
                Return 10

        End Select
    End Function
    ''' <summary>
    ''' Translates a logical name into its physical code; for example,
    ''' "Name_TbDetailHistoryModiriat" gives "Col1085". It is the only shown bridge from the names
    ''' to the codes, and it lists the cases in the same order as GetMaxLength.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case (_ColumnName)
            Case Is = _ID_TbDetailHistoryModiriat
                Return _Col_ID_TbDetailHistoryModiriat
            Case Is = _ID_TbHeaderHistoryModiriat
                Return _Col_ID_TbHeaderHistoryModiriat

            Case Is = _ID_TbDetailHistoryModiriat_Transfer
                Return _Col_ID_TbDetailHistoryModiriat_Transfer
            Case Is = _ID_Log_TbDetailHistoryModiriat
                Return _Col_ID_Log_TbDetailHistoryModiriat


            Case Is = _ID_TbUser_TbDetailHistoryModiriat
                Return _Col_ID_TbUser_TbDetailHistoryModiriat

            Case Is = _Name_TbDetailHistoryModiriat
                Return _Col_Name_TbDetailHistoryModiriat
            Case Is = _StartDate_TbDetailHistoryModiriat
                Return _Col_StartDate_TbDetailHistoryModiriat
            Case Is = _EndDate_TbDetailHistoryModiriat
                Return _Col_EndDate_TbDetailHistoryModiriat
            Case Is = _Year_TbDetailHistoryModiriat
                Return _Col_Year_TbDetailHistoryModiriat
            Case Is = _Month_TbDetailHistoryModiriat
                Return _Col_Month_TbDetailHistoryModiriat
            Case Is = _Day_TbDetailHistoryModiriat
                Return _Col_Day_TbDetailHistoryModiriat
            Case Is = _SnHokm_TbDetailHistoryModiriat
                Return _Col_SnHokm_TbDetailHistoryModiriat
            Case Is = _DateHokm_TbDetailHistoryModiriat
                Return _Col_DateHokm_TbDetailHistoryModiriat
            Case Is = _Ostan_TbDetailHistoryModiriat
                Return _Col_Ostan_TbDetailHistoryModiriat
            Case Is = _Region_TbDetailHistoryModiriat
                Return _Col_Region_TbDetailHistoryModiriat
            Case Is = _DateModified_TbDetailHistoryModiriat
                Return _Col_DateModified_TbDetailHistoryModiriat
        End Select
        ' Any name not listed, including a physical code passed by mistake, yields String.Empty.
        ' Callers that build SQL from the result must check for this, or an empty column name ends
        ' up in the text.
        Return String.Empty
    End Function
    ''' <summary>
    ''' Returns a bare comma-separated column list for the chosen kind of statement, with no SELECT,
    ''' INSERT, FROM or parentheses around it. Each branch puts a comma after every item but the
    ''' last, so the list never ends in a comma. An enum value that has no Case returns the empty
    ''' starting string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' This starting value is returned unchanged when no Case matches.
        Dim _SqlCommand As String = String.Empty
        Select Case (_Var_Type_Value_Return_Select)
            ' Uses physical codes and skips Col1080, giving 15 names from Col1081 to Col1095 in
            ' BuildTable's column order, i.e. "Col1081,Col1082,...,Col1095". Values supplied
            ' against this list must follow the same order.
            Case Is = ClsGlobal._Type_Value_Return._Insert_Header
                'ستون های اینزرت
                _SqlCommand = _SqlCommand & _Col_ID_TbHeaderHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_ID_TbDetailHistoryModiriat_Transfer & ","
                _SqlCommand = _SqlCommand & _Col_ID_Log_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_ID_TbUser_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Name_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_StartDate_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_EndDate_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_Year_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Month_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Day_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_SnHokm_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_DateHokm_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_Ostan_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Region_TbDetailHistoryModiriat & ","

                ' The final item has no trailing comma, so adding a field after it means adding a
                ' comma back on this line.
                _SqlCommand = _SqlCommand & _Col_DateModified_TbDetailHistoryModiriat
            ' Lists all 16 logical names, detail ID included, with no aliases. It only fits a
            ' source whose columns already carry these names, such as a result read through the
            ' _Select_Source_By_Caption list.
            Case Is = ClsGlobal._Type_Value_Return._Select_Header
                _SqlCommand = _SqlCommand & _ID_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _ID_TbHeaderHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _ID_TbDetailHistoryModiriat_Transfer & ","
                _SqlCommand = _SqlCommand & _ID_Log_TbDetailHistoryModiriat & ","


                _SqlCommand = _SqlCommand & _ID_TbUser_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Name_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _StartDate_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _EndDate_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Year_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Month_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Day_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _SnHokm_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _DateHokm_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Ostan_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Region_TbDetailHistoryModiriat & ","


                _SqlCommand = _SqlCommand & _DateModified_TbDetailHistoryModiriat
            ' Covers the same 16 fields as _Select_Header, but every field except the detail ID
            ' goes through ClsGlobal._GetString_DecryptByPassPhrase. The logical name is given as
            ' both the first and second argument, and the remaining four arguments are the same
            ' fixed values on every call in this method.
            Case Is = ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The detail ID is written as "ID_TbDetailHistoryModiriat as
                ' ID_TbDetailHistoryModiriat" and is never passed to the decrypt helper in either
                ' decrypt branch.
                _SqlCommand = _SqlCommand & _ID_TbDetailHistoryModiriat & " as " & _ID_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_ID_TbHeaderHistoryModiriat, _ID_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_ID_TbDetailHistoryModiriat_Transfer, _ID_TbDetailHistoryModiriat_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_ID_Log_TbDetailHistoryModiriat, _ID_Log_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_ID_TbUser_TbDetailHistoryModiriat, _ID_TbUser_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Name_TbDetailHistoryModiriat, _Name_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_StartDate_TbDetailHistoryModiriat, _StartDate_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_EndDate_TbDetailHistoryModiriat, _EndDate_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Year_TbDetailHistoryModiriat, _Year_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Month_TbDetailHistoryModiriat, _Month_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Day_TbDetailHistoryModiriat, _Day_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_SnHokm_TbDetailHistoryModiriat, _SnHokm_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_DateHokm_TbDetailHistoryModiriat, _DateHokm_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Ostan_TbDetailHistoryModiriat, _Ostan_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Region_TbDetailHistoryModiriat, _Region_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_DateModified_TbDetailHistoryModiriat, _DateModified_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' Lists raw physical codes for all 16 columns, Col1080 to Col1095, with no aliases.
            ' Result columns therefore keep their codes and do not match the DataTable's logical
            ' column names.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _SqlCommand = _SqlCommand & _Col_ID_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_ID_TbHeaderHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_ID_TbDetailHistoryModiriat_Transfer & ","
                _SqlCommand = _SqlCommand & _Col_ID_Log_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_ID_TbUser_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Name_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_StartDate_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_EndDate_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_Year_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Month_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Day_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_SnHokm_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_DateHokm_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_Ostan_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Region_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_DateModified_TbDetailHistoryModiriat
            ' Aliases each physical code to its logical name, e.g. "Col1085 as
            ' Name_TbDetailHistoryModiriat". A result read through this list carries the column
            ' names BuildTable uses, plus ID_TbDetailHistoryModiriat, which the DataTable lacks.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                _SqlCommand = _SqlCommand & _Col_ID_TbDetailHistoryModiriat & " as " & _ID_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_ID_TbHeaderHistoryModiriat & " as " & _ID_TbHeaderHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_ID_TbDetailHistoryModiriat_Transfer & " as " & _ID_TbDetailHistoryModiriat_Transfer & ","
                _SqlCommand = _SqlCommand & _Col_ID_Log_TbDetailHistoryModiriat & " as " & _ID_Log_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_ID_TbUser_TbDetailHistoryModiriat & " as " & _ID_TbUser_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Name_TbDetailHistoryModiriat & " as " & _Name_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_StartDate_TbDetailHistoryModiriat & " as " & _StartDate_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_EndDate_TbDetailHistoryModiriat & " as " & _EndDate_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_Year_TbDetailHistoryModiriat & " as " & _Year_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Month_TbDetailHistoryModiriat & " as " & _Month_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Day_TbDetailHistoryModiriat & " as " & _Day_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_SnHokm_TbDetailHistoryModiriat & " as " & _SnHokm_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_DateHokm_TbDetailHistoryModiriat & " as " & _DateHokm_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_Ostan_TbDetailHistoryModiriat & " as " & _Ostan_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & _Col_Region_TbDetailHistoryModiriat & " as " & _Region_TbDetailHistoryModiriat & ","

                _SqlCommand = _SqlCommand & _Col_DateModified_TbDetailHistoryModiriat & " as " & _DateModified_TbDetailHistoryModiriat
            ' Source-side form of the decrypt list. The helper's first argument is now the
            ' physical code while the second stays the logical name, mirroring the "code as name"
            ' pairing of _Select_Source_By_Caption.
            Case Is = ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' As in the header decrypt branch, the detail ID is selected plainly, here as
                ' "Col1080 as ID_TbDetailHistoryModiriat".
                _SqlCommand = _SqlCommand & _Col_ID_TbDetailHistoryModiriat & " as " & _ID_TbDetailHistoryModiriat & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_ID_TbHeaderHistoryModiriat, _ID_TbHeaderHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_ID_TbDetailHistoryModiriat_Transfer, _ID_TbDetailHistoryModiriat_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_ID_Log_TbDetailHistoryModiriat, _ID_Log_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_ID_TbUser_TbDetailHistoryModiriat, _ID_TbUser_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Name_TbDetailHistoryModiriat, _Name_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_StartDate_TbDetailHistoryModiriat, _StartDate_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_EndDate_TbDetailHistoryModiriat, _EndDate_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Year_TbDetailHistoryModiriat, _Year_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Month_TbDetailHistoryModiriat, _Month_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Day_TbDetailHistoryModiriat, _Day_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_SnHokm_TbDetailHistoryModiriat, _SnHokm_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_DateHokm_TbDetailHistoryModiriat, _DateHokm_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Ostan_TbDetailHistoryModiriat, _Ostan_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_Region_TbDetailHistoryModiriat, _Region_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _SqlCommand = _SqlCommand & ClsGlobal._GetString_DecryptByPassPhrase(_Col_DateModified_TbDetailHistoryModiriat, _DateModified_TbDetailHistoryModiriat, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        ' Returns the assembled list, or String.Empty when the requested kind has no branch.
        Return _SqlCommand
    End Function

End Class
