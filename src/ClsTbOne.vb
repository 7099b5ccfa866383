''' <summary>
''' Describes one database table in two ways: as a DataTable schema, and as a source of SQL
''' column-list fragments. Each field has two names. The caption constant is the DataTable column
''' name and the query alias, and the "Col" constant is the physical column in table Tb23. The
''' constructor builds the DataTable columns from the caption names. The shared functions translate
''' captions to physical names and build comma-separated column lists for INSERT and SELECT
''' statements, so rows read under caption aliases land in matching DataTable columns. InfoTable
''' carries one row's values plus per-field update flags for callers.
''' </summary>
Public Class ClsTbOne
    Inherits DataTable

    '1 columnus for End User
    Public Const _TablesName As String = "Tb23"
    Public Const _Sharhe As String = "Sharhe_TbOne"
    Public Const _StartDate As String = "StartDate_TbOne"
    Public Const _EndDate As String = "EndDate_TbOne"
    Public Const _Days As String = "Days_TbOne"
    Public Const _Month As String = "Month_TbOne"
    Public Const _Years As String = "Years_TbOne"
    Public Const _SharheBime As String = "SharheBime_TbOne"
    Public Const _DaysBime As String = "DaysBime_TbOne"
    Public Const _MonthsBime As String = "MonthsBime_TbOne"
    Public Const _YearsBime As String = "YearsBime_TbOne"
    Public Const _Id_TbPrs As String = "Id_TbPrs"
    Public Const _ID_TabOne As String = "ID_TabOne"
    ''' <summary>
    ''' The six Sum constants name DataTable-only columns. They have no Col counterpart, so
    ''' _AddColumns returns Nothing for them and none of the generated SQL lists them.
    ''' </summary>
    Public Const _SumDays As String = "SumDays"
    Public Const _SumMonths As String = "SumMonths"
    Public Const _SumYears As String = "SumYears"
    Public Const _SumDaysBime As String = "SumDaysBime"
    Public Const _SumMonthsBime As String = "SumMonthsBime"
    Public Const _SumYearsBime As String = "SumYearsBime"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    ''' <summary>
    ''' The value keeps its leading underscore, so the DataTable column and every alias built from
    ''' it read "_ID_TbUser" literally; look it up through this constant rather than a retyped
    ''' string.
    ''' </summary>
    Public Const _ID_TbUser As String = "_ID_TbUser"
    Public Const _ID_TabOne_Transfer As String = "ID_TabOne_Transfer"
    Public Const _Type_For_Form_TbOne As String = "Type_For_Form_TbOne"
    Public Const _By_Sanavat_Bime_TbOne As String = "By_Bime_TbOne"

    '1 columnus for Del End User
    Public Const _Col_Sharhe As String = "Col179"
    ''' <summary>
    ''' Physical column names in Tb23, each paired with the caption constant that shares its suffix.
    ''' Renaming either side means updating the mappings in _GetString_Value, _AddColumns and
    ''' _GetSqlCommand together.
    ''' </summary>
    Public Const _Col_StartDate As String = "Col180"
    Public Const _Col_EndDate As String = "Col181"
    Public Const _Col_Days As String = "Col182"
    Public Const _Col_Month As String = "Col183"
    Public Const _Col_Years As String = "Col184"
    Public Const _Col_SharheBime As String = "Col185"
    Public Const _Col_DaysBime As String = "Col186"
    Public Const _Col_MonthsBime As String = "Col187"
    Public Const _Col_YearsBime As String = "Col188"
    Public Const _Col_Id_TbPrs As String = "Col189"
    Public Const _Col_ID_TabOne As String = "Col190"
    Public Const _Col_ID_TbH580 As String = "Col817"
    Public Const _Col_ID_TbUser As String = "Col835"
    Public Const _Col_ID_TabOne_Transfer As String = "Col846"
    Public Const _Col_Type_For_Form_TbOne As String = "Col2173"
    Public Const _Col_By_Sanavat_Bime_TbOne As String = "Col2382"

    ''' <summary>
    ''' Builds the schema at once, so a new instance can accept rows keyed by the caption constants
    ''' without further setup.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Adds the columns in the order below. The six counters are Int32 with a default of 0; every
    ''' other column is added without a type and so is a String column. The constructor already
    ''' calls this, so calling it again on the same instance throws DuplicateNameException for the
    ''' first column added twice. The optional argument does not change what is built.
    ''' </summary>
    Public Sub _BuildTable(Optional ByVal _for_Print As Boolean = False)
        TableName = _TablesName
        Columns.Add(_Sharhe)
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        Columns.Add(_Days, GetType(System.Int32))
        ' DefaultValue applies to rows made with NewRow, so a row whose counter is never set reads
        ' 0 rather than DBNull.
        Columns.Item(_Days).DefaultValue = 0
        Columns.Add(_Month, GetType(System.Int32))
        Columns.Item(_Month).DefaultValue = 0
        Columns.Add(_Years, GetType(System.Int32))
        Columns.Item(_Years).DefaultValue = 0
        Columns.Add(_DaysBime, GetType(System.Int32))
        Columns.Item(_DaysBime).DefaultValue = 0
        Columns.Add(_MonthsBime, GetType(System.Int32))
        Columns.Item(_MonthsBime).DefaultValue = 0
        Columns.Add(_YearsBime, GetType(System.Int32))
        Columns.Item(_YearsBime).DefaultValue = 0
        Columns.Add(_SharheBime)
        ' The ID columns are strings here while InfoTable holds IDs as Int64, so values copied
        ' between the two need conversion.
        Columns.Add(_Id_TbPrs)
        Columns.Add(_ID_TabOne)
        ' The Sum columns are not filled by any select list in _GetSqlCommand, since no alias
        ' there matches them; they stay DBNull unless a caller sets them.
        Columns.Add(_SumYears)
        Columns.Add(_SumMonths)
        Columns.Add(_SumDays)
        Columns.Add(_SumYearsBime)
        Columns.Add(_SumMonthsBime)
        Columns.Add(_SumDaysBime)
        Columns.Add(_ID_TbH580)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TabOne_Transfer)
        Columns.Add(_Type_For_Form_TbOne)
        Columns.Add(_By_Sanavat_Bime_TbOne)
    End Sub

    ''' <summary>
    ''' Returns the SQL text for one logical field. Index 0 gives "physical as caption" for a select
    ''' list; any other index gives the bare physical name, for places where an alias is not
    ''' allowed. Example: _Days_Tbone with index 0 gives "Col182 as Days_TbOne", and with index 1
    ''' gives "Col182".
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_TbOne, Optional ByVal _Var_Index As Integer = 0) As String
        If _Var_Index = 0 Then
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbOne._Days_Tbone
                    Return _Col_Days & " as " & _Days
                Case ClsGlobal._Columns_TbOne._DaysBime_Tbone
                    Return _Col_DaysBime & " as " & _DaysBime
                Case ClsGlobal._Columns_TbOne._EndDate_Tbone
                    Return _Col_EndDate & " as " & _EndDate
                Case ClsGlobal._Columns_TbOne._Month_Tbone
                    Return _Col_Month & " as " & _Month
                Case ClsGlobal._Columns_TbOne._MonthsBime_Tbone
                    Return _Col_MonthsBime & " as " & _MonthsBime
                Case ClsGlobal._Columns_TbOne._Sharhe_Tbone
                    Return _Col_Sharhe & " as " & _Sharhe
                Case ClsGlobal._Columns_TbOne._SharheBime_Tbone
                    Return _Col_SharheBime & " as " & _SharheBime
                Case ClsGlobal._Columns_TbOne._StartDate_Tbone
                    Return _Col_StartDate & " as " & _StartDate
                Case ClsGlobal._Columns_TbOne._Years_Tbone
                    Return _Col_Years & " as " & _Years
                Case ClsGlobal._Columns_TbOne._YearsBime_Tbone
                    Return _Col_YearsBime & " as " & _YearsBime
                Case ClsGlobal._Columns_TbOne._Type_For_Form_TbOne
                    Return _Col_Type_For_Form_TbOne & " as " & _Type_For_Form_TbOne
                Case ClsGlobal._Columns_TbOne._By_Sanavat_Bime_TbOne
                    Return _Col_By_Sanavat_Bime_TbOne & " as " & _By_Sanavat_Bime_TbOne
                ' Any enum value without a case here drops out of the Select and reaches the final
                ' Return Nothing, so callers must handle a null result.
                Case Else
            End Select
        Else
            ' This list maps the same twelve fields as the aliased branch. Keep both lists in step
            ' when a field is added.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbOne._Days_Tbone
                    Return _Col_Days
                Case ClsGlobal._Columns_TbOne._DaysBime_Tbone
                    Return _Col_DaysBime
                Case ClsGlobal._Columns_TbOne._EndDate_Tbone
                    Return _Col_EndDate
                Case ClsGlobal._Columns_TbOne._Month_Tbone
                    Return _Col_Month
                Case ClsGlobal._Columns_TbOne._MonthsBime_Tbone
                    Return _Col_MonthsBime
                Case ClsGlobal._Columns_TbOne._Sharhe_Tbone
                    Return _Col_Sharhe
                Case ClsGlobal._Columns_TbOne._SharheBime_Tbone
                    Return _Col_SharheBime
                Case ClsGlobal._Columns_TbOne._StartDate_Tbone
                    Return _Col_StartDate
                Case ClsGlobal._Columns_TbOne._Years_Tbone
                    Return _Col_Years
                Case ClsGlobal._Columns_TbOne._YearsBime_Tbone
                    Return _Col_YearsBime
                Case ClsGlobal._Columns_TbOne._Type_For_Form_TbOne
                    Return _Col_Type_For_Form_TbOne
                Case ClsGlobal._Columns_TbOne._By_Sanavat_Bime_TbOne
                    Return _Col_By_Sanavat_Bime_TbOne
                Case Else
            End Select
        End If
        ' Shared fallback for both branches when no case matched.
        Return Nothing
    End Function

    ''' <summary>
    ''' Maps a caption name to its physical column by string comparison; for example, "Days_TbOne"
    ''' returns "Col182". Unlike _GetString_Value, it also covers the ID and transfer columns. The
    ''' Sum captions, the table name and any unknown text return Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _Days
                Return _Col_Days
            Case _DaysBime
                Return _Col_DaysBime
            Case _EndDate
                Return _Col_EndDate
            Case _ID_TabOne
                Return _Col_ID_TabOne
            Case _ID_TbH580
                Return _Col_ID_TbH580
            Case _Id_TbPrs
                Return _Col_Id_TbPrs
            Case _Month
                Return _Col_Month
            Case _MonthsBime
                Return _Col_MonthsBime
            Case _Sharhe
                Return _Col_Sharhe
            Case _SharheBime
                Return _Col_SharheBime
            Case _StartDate
                Return _Col_StartDate
            Case _Years
                Return _Col_Years
            Case _YearsBime
                Return _Col_YearsBime
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TabOne_Transfer
                Return _Col_ID_TabOne_Transfer
            Case _Type_For_Form_TbOne
                Return _Col_Type_For_Form_TbOne
            Case _By_Sanavat_Bime_TbOne
                Return _Col_By_Sanavat_Bime_TbOne
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Builds a comma-separated column list with no trailing comma, ready to sit between SELECT and
    ''' FROM or inside an INSERT column list. _Converted affects only the select variants, where it
    ''' changes how the six counters are emitted. An unhandled enum value returns an empty string,
    ''' not Nothing.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, Optional ByVal _Converted As Boolean = False) As String
        Dim _Str As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' The insert list names fifteen physical columns and leaves out ID_TabOne and
            ' ID_TabOne_Transfer, so an insert built from it does not set those two. The values
            ' the caller supplies must follow exactly this order.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _Str &= _Col_Sharhe & ","
                _Str &= _Col_StartDate & ","
                _Str &= _Col_EndDate & ","
                _Str &= _Col_SharheBime & ","
                _Str &= _Col_Days & ","
                _Str &= _Col_Month & ","
                _Str &= _Col_Years & ","
                _Str &= _Col_DaysBime & ","
                _Str &= _Col_MonthsBime & ","
                _Str &= _Col_YearsBime & ","
                _Str &= _Col_Id_TbPrs & ","
                _Str &= _Col_ID_TbH580 & ","
                _Str &= _Col_ID_TbUser & ","
                _Str &= _Col_By_Sanavat_Bime_TbOne & ","
                ' The last entry has no comma, so the list can be closed by a parenthesis
                ' directly.
                _Str &= _Col_Type_For_Form_TbOne
            ' Produces exactly the same text as _Insert_Header: the same fifteen columns in the
            ' same order.
            Case ClsGlobal._Type_Value_Return._insert_Value
                _Str &= _Col_Sharhe & ","
                _Str &= _Col_StartDate & ","
                _Str &= _Col_EndDate & ","
                _Str &= _Col_SharheBime & ","
                _Str &= _Col_Days & ","
                _Str &= _Col_Month & ","
                _Str &= _Col_Years & ","
                _Str &= _Col_DaysBime & ","
                _Str &= _Col_MonthsBime & ","
                _Str &= _Col_YearsBime & ","
                _Str &= _Col_Id_TbPrs & ","
                _Str &= _Col_ID_TbH580 & ","
                _Str &= _Col_ID_TbUser & ","
                _Str &= _Col_By_Sanavat_Bime_TbOne & ","
                _Str &= _Col_Type_For_Form_TbOne
            ' Qualifies caption names, not physical names, with Tb23, so the FROM source must
            ' already expose columns under the caption names. This variant does not return
            ' ID_TabOne_Transfer.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Str &= _TablesName & "." & _ID_TabOne & ","
                _Str &= _TablesName & "." & _ID_TbH580 & ","
                _Str &= _TablesName & "." & _Sharhe & ","
                _Str &= _TablesName & "." & _StartDate & ","
                _Str &= _TablesName & "." & _EndDate & ","
                _Str &= _TablesName & "." & _SharheBime & ","
                If _Converted = True Then
                    ' For Days this emits "CONVERT(numeric(18, 0),COALESCE(Tb23.Days_TbOne,0)) as
                    ' Days_TbOne,". NULL becomes 0, and the alias keeps the output name unchanged
                    ' after wrapping.
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Days & ",0)) as " & _Days & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Month & ",0)) as " & _Month & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Years & ",0)) as " & _Years & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _DaysBime & ",0)) as " & _DaysBime & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _MonthsBime & ",0)) as " & _MonthsBime & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _YearsBime & ",0)) as " & _YearsBime & ","
                Else
                    ' Without conversion the counters pass through as stored, so NULLs reach the
                    ' caller as DBNull.
                    _Str &= _TablesName & "." & _Days & ","
                    _Str &= _TablesName & "." & _Month & ","
                    _Str &= _TablesName & "." & _Years & ","
                    _Str &= _TablesName & "." & _DaysBime & ","
                    _Str &= _TablesName & "." & _MonthsBime & ","
                    _Str &= _TablesName & "." & _YearsBime & ","
                End If
                ' The output order differs from the insert lists, so readers should go by column
                ' name rather than position.
                _Str &= _TablesName & "." & _ID_TbUser & ","
                _Str &= _TablesName & "." & _Type_For_Form_TbOne & ","
                _Str &= _TablesName & "." & _By_Sanavat_Bime_TbOne & ","
                _Str &= _TablesName & "." & _Id_TbPrs
            ' Every column except ID_TabOne goes through ClsGlobal._GetString_DecryptByPassPhrase.
            ' Each call passes the qualified column, the output name and the header item type.
            ' ID_TabOne is appended last, unwrapped, with its alias.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbH580, _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sharhe, _Sharhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _StartDate, _StartDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _EndDate, _EndDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _SharheBime, _SharheBime, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                If _Converted = True Then
                    ' With _Converted, the six counters pass True and "long" to the wrapper; in
                    ' this variant every other column passes False and an empty string.
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Days, _Days, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Month, _Month, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Years, _Years, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DaysBime, _DaysBime, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _MonthsBime, _MonthsBime, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _YearsBime, _YearsBime, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Days, _Days, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Month, _Month, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Years, _Years, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DaysBime, _DaysBime, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _MonthsBime, _MonthsBime, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _YearsBime, _YearsBime, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                End If
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Id_TbPrs, _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_For_Form_TbOne, _Type_For_Form_TbOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _By_Sanavat_Bime_TbOne, _By_Sanavat_Bime_TbOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' Unlike _Select_Header, this variant also returns ID_TabOne_Transfer.
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TabOne_Transfer, _ID_TabOne_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= _TablesName & "." & _ID_TabOne & " as " & _ID_TabOne
            ' Uses physical names qualified by Tb23 without aliases. The result columns keep their
            ' Col names and do not match the caption-named columns that _BuildTable creates. Like
            ' _Select_Header, it omits the transfer column.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str &= _TablesName & "." & _Col_ID_TabOne & ","
                _Str &= _TablesName & "." & _Col_ID_TbH580 & ","
                _Str &= _TablesName & "." & _Col_Sharhe & ","
                _Str &= _TablesName & "." & _Col_StartDate & ","
                _Str &= _TablesName & "." & _Col_EndDate & ","
                _Str &= _TablesName & "." & _Col_SharheBime & ","
                If _Converted = True Then
                    ' The alias repeats the physical name, so converted and unconverted output
                    ' share the same column names.
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_Days & ",0)) as " & _Col_Days & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_Month & ",0)) as " & _Col_Month & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_Years & ",0)) as " & _Col_Years & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_DaysBime & ",0)) as " & _Col_DaysBime & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_MonthsBime & ",0)) as " & _Col_MonthsBime & ","
                    _Str &= "CONVERT(numeric(18, 0),COALESCE(" & _TablesName & "." & _Col_YearsBime & ",0)) as " & _Col_YearsBime & ","
                Else
                    _Str &= _TablesName & "." & _Col_Days & ","
                    _Str &= _TablesName & "." & _Col_Month & ","
                    _Str &= _TablesName & "." & _Col_Years & ","
                    _Str &= _TablesName & "." & _Col_DaysBime & ","
                    _Str &= _TablesName & "." & _Col_MonthsBime & ","
                    _Str &= _TablesName & "." & _Col_YearsBime & ","
                End If
                ' ID_TbUser, the two form and setting columns and Id_TbPrs close the list in the
                ' same order as _Select_Header.
                _Str &= _TablesName & "." & _Col_ID_TbUser & ","
                _Str &= _TablesName & "." & _Col_Type_For_Form_TbOne & ","
                _Str &= _TablesName & "." & _Col_By_Sanavat_Bime_TbOne & ","
                _Str &= _TablesName & "." & _Col_Id_TbPrs
            ' Reads physical columns and aliases each to its caption, so the result-set names line
            ' up with the columns _BuildTable creates and rows can be loaded into this DataTable.
            ' For Days the fragment is "Tb23.Col182" read as "Days_TbOne".
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str &= _TablesName & "." & _Col_Sharhe & " as " & _Sharhe & ","
                _Str &= _TablesName & "." & _Col_StartDate & " as " & _StartDate & ","
                _Str &= _TablesName & "." & _Col_EndDate & " as " & _EndDate & ","
                _Str &= _TablesName & "." & _Col_SharheBime & " as " & _SharheBime & ","
                If _Converted = True Then
                    _Str &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_Days & ",0)) as " & _Days & ","
                    _Str &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_Month & ",0)) as " & _Month & ","
                    _Str &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_Years & ",0)) as " & _Years & ","
                    _Str &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_DaysBime & ",0)) as " & _DaysBime & ","
                    _Str &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_MonthsBime & " ,0)) as " & _MonthsBime & ","
                    _Str &= "CONVERT(numeric(18, 0),Coalesce(" & _TablesName & "." & _Col_YearsBime & ",0)) as " & _YearsBime & ","
                Else
                    ' Even without conversion, the counters are COALESCEd to 0 here, which matches
                    ' the DataTable's Int32 default of 0. Only the numeric(18, 0) cast is skipped.
                    _Str &= "Coalesce(" & _TablesName & "." & _Col_Days & ",0) as " & _Days & ","
                    _Str &= "Coalesce(" & _TablesName & "." & _Col_Month & ",0) as " & _Month & ","
                    _Str &= "Coalesce(" & _TablesName & "." & _Col_Years & ",0) as " & _Years & ","
                    _Str &= "Coalesce(" & _TablesName & "." & _Col_DaysBime & ",0) as " & _DaysBime & ","
                    _Str &= "Coalesce(" & _TablesName & "." & _Col_MonthsBime & " ,0) as " & _MonthsBime & ","
                    _Str &= "Coalesce(" & _TablesName & "." & _Col_YearsBime & ",0) as " & _YearsBime & ","
                End If
                _Str &= _TablesName & "." & _Col_Id_TbPrs & " as " & _Id_TbPrs & ","
                _Str &= _TablesName & "." & _Col_ID_TbH580 & " as " & _ID_TbH580 & ","
                _Str &= _TablesName & "." & _Col_ID_TbUser & " as " & _ID_TbUser & ","
                _Str &= _TablesName & "." & _Col_Type_For_Form_TbOne & " as " & _Type_For_Form_TbOne & ","
                _Str &= _TablesName & "." & _Col_By_Sanavat_Bime_TbOne & " as " & _By_Sanavat_Bime_TbOne & ","
                ' Among the three plain select variants, only this one returns ID_TabOne_Transfer.
                _Str &= _TablesName & "." & _Col_ID_TabOne_Transfer & " as " & _ID_TabOne_Transfer & ","
                _Str &= _TablesName & "." & _Col_ID_TabOne & " as " & _ID_TabOne
            ' Same shape as the header decrypt variant, but it reads the physical Col names and
            ' passes the caption names as output names, so results also line up with the DataTable
            ' columns.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sharhe, _Sharhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_StartDate, _StartDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_EndDate, _EndDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_SharheBime, _SharheBime, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                If _Converted = True Then
                    ' The converted counters pass True and "long" to the wrapper; the text columns
                    ' and IDs below pass False.
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Days, _Days, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Month, _Month, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Years, _Years, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DaysBime, _DaysBime, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_MonthsBime, _MonthsBime, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_YearsBime, _YearsBime, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) & ","
                Else
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Days, _Days, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Month, _Month, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Years, _Years, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DaysBime, _DaysBime, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_MonthsBime, _MonthsBime, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                    _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_YearsBime, _YearsBime, ClsGlobal._TypeItem._Select_Hedear, True, "", False) & ","
                End If
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Id_TbPrs, _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbH580, _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_For_Form_TbOne, _Type_For_Form_TbOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_By_Sanavat_Bime_TbOne, _By_Sanavat_Bime_TbOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Str &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TabOne_Transfer, _ID_TabOne_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' ID_TabOne bypasses the wrapper and is aliased straight to its caption name.
                _Str &= _Col_ID_TabOne & " as " & _ID_TabOne
        End Select
        Return _Str
    End Function

    ''' <summary>
    ''' Plain holder for one row's values and per-field update flags. It has no link to the
    ''' DataTable, so callers copy between the two themselves.
    ''' </summary>
    Public Class InfoTable
        Public _Sharhe As String = String.Empty
        Public _StartDate As String = String.Empty
        Public _EndDate As String = String.Empty
        ''' <summary>
        ''' The counters start at 0, the same default the DataTable columns use.
        ''' </summary>
        Public _Days As Integer = 0
        Public _Month As Integer = 0
        Public _Years As Integer = 0
        Public _SharheBime As String = String.Empty
        Public _DaysBime As Integer = 0
        Public _MonthsBime As Integer = 0
        Public _YearsBime As Integer = 0
        ''' <summary>
        ''' IDs are Int64 here but String in the DataTable built by _BuildTable.
        ''' </summary>
        Public _Id_TbPrs As Int64 = 0
        Public _ID_TabOne As Int64 = 0
        Public _ID_TbH580 As Int64 = 0
        Public _ID_TBUser As Int64 = 0

        ''' <summary>
        ''' Defaults are _By_Prs for selection and _None for the date choice; how these steer a
        ''' query is decided outside this class.
        ''' </summary>
        Public _Selection As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs
        Public _Selected As ClsGlobal._Select_Date = ClsGlobal._Select_Date._None
        Public _ID_TabOne_Transfer As Int64 = 0
        Public _Type_For_Form_TbOne As Integer = 0
        Public _By_Sanavat_Bime_TbOne As Integer = 0

        'For Update
        Public _Update_Sharhe As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Each flag starts at _No. There are flags only for the twelve value fields, none for
        ''' Id_TbPrs, ID_TabOne, ID_TbH580, ID_TBUser or the transfer ID.
        ''' </summary>
        Public _Update_StartDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_EndDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Days As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Month As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Years As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SharheBime As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DaysBime As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MonthsBime As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_YearsBime As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type_For_Form_TbOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_By_Sanavat_Bime_TbOne As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

End Class
