''' <summary>
''' Describes the table Tb26 in two forms: an in-memory DataTable whose columns carry readable
''' captions, and SQL text fragments that map those captions to the stored ColNNN column names. Each
''' stored field has a pair of constants, a caption such as Day_TbFour and a stored name such as
''' Col198. _GetString_Value, _AddColumns and _GetSqlCommand all read from these pairs, so adding or
''' renaming a field means changing the constants and every Select Case that lists that field.
''' _GetSqlCommand returns comma-joined column lists for insert and select statements, and can wrap
''' the numeric fields in CONVERT/COALESCE or in the decryption expression that ClsGlobal builds.
''' InfoTable is a separate holder for one record's values, with a change flag for each editable
''' field.
''' </summary>
Public Class ClsTbFour
    Inherits DataTable
    ''' <summary>
    ''' Caption names. These are the column names of the in-memory table built by _BuildTable and
    ''' the aliases that the select lists give to stored columns. _TablesName also supplies the
    ''' "Tb26" prefix that the decryption branch of _GetSqlCommand puts before each column.
    ''' </summary>
    Public Const _TablesName As String = "Tb26", _Sharhe As String = "Sharh_TbFour", _StartDate As String = "DtStart_TbFour"
    Public Const _EndDate As String = "DtEnd_TbFour", _Days As String = "Day_TbFour", _Months As String = "Month_TbFour", _Years As String = "Year_TbFour"
    Public Const _DayToDay As String = "DayToDay_TbFour", _DtMadrak As String = "DtMadrak_TbFour", _SnMadrak As String = "SnMadrak_TbFour", _DtVariz As String = "DtVariz_TbFour"
    Public Const _Tozih As String = "Tozih_TbFour", _Bedhi As String = "bedhi_TbFour", _MabKsr As String = "MabKsr_TbFour", _Id_TbPrs As String = "Id_TbPrs_TbFour"
    ''' <summary>
    ''' The five Sum captions have no _Col_ counterpart and appear in no SQL list here. They exist
    ''' only as extra columns of the in-memory table, so any values in them must be filled in by
    ''' code outside these mappings.
    ''' </summary>
    Public Const _ID_TbFour As String = "ID_TbFour", _SumDays As String = "SumDays", _SumMonths As String = "SumMonths", _SumYears As String = "SumYears", _SumDayToDay As String = "SumDayToDay"
    Public Const _SumMabKsr As String = "SumMabKsr", _SumBedehi As String = "SumBedehi", _ID_TbH580 As String = "ID_TbH580", _ID_TbUser As String = "ID_TbUser", _ID_TbFour_Transfer As String = "ID_TbFour_Transfer", _Type_For_Form_TbFour As String = "Type_For_Form_TbFour"
    ''' <summary>
    ''' Stored column names in Tb26, paired one to one with the captions above. The numbers are not
    ''' contiguous, for example Col209 is followed by Col814, so each pair must be read from its own
    ''' constant and never computed from another.
    ''' </summary>
    Public Const _Col_Sharhe As String = "Col195", _Col_StartDate As String = "Col196", _Col_EndDate As String = "Col197", _Col_Days As String = "Col198", _Col_Months As String = "Col199", _Col_Years As String = "Col200", _Col_DayToDay As String = "Col201", _Col_DtMadrak As String = "Col202", _Col_SnMadrak As String = "Col203"
    Public Const _Col_DtVariz As String = "Col204", _Col_Tozih As String = "Col205", _Col_Bedhi As String = "Col206", _Col_MabKsr As String = "Col207", _Col_Id_TbPrs As String = "Col208", _Col_ID_TbFour As String = "Col209", _Col_ID_TbH580 As String = "Col814", _Col_ID_TbUser As String = "Col834", _Col_ID_TbFour_Transfer As String = "Col849"
    Public Const _Col_Type_For_Form_TbFour As String = "Col2291"
    ''' <summary>
    ''' Building the columns in the constructor means every new instance already has the full
    ''' caption schema before any rows are loaded into it.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Maps an enum member to its stored column. With the default index of 0 it returns a select
    ''' item aliased to the caption, so _Days_TbFour gives "Col198 as Day_TbFour". With any other
    ''' index, for example 1, it returns only "Col198".
    ''' </summary>
    Public Shared Function _GetString_Value(ByVal _Var_Str As ClsGlobal._Columns_TbFour, Optional ByVal _Var_Index As Integer = 0) As String
        ' Only the 14 editable fields are listed in both branches. The ID columns and the Sum
        ' columns have no case, so asking for them falls through to Nothing.
        If _Var_Index = 0 Then
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbFour._Bedhi_TbFour
                    ' The alias here is written as a literal rather than through the _Bedhi
                    ' constant, so it has to be kept equal to that constant by hand. The same
                    ' holds for every other alias literal in this branch.
                    Return _Col_Bedhi + " as " + "bedhi_TbFour"
                Case ClsGlobal._Columns_TbFour._Days_TbFour
                    Return _Col_Days + " as " + "Day_TbFour"
                Case ClsGlobal._Columns_TbFour._DayToDay_TbFour
                    Return _Col_DayToDay + " as " + "DayToDay_TbFour"
                Case ClsGlobal._Columns_TbFour._DtMadrak_TbFour
                    Return _Col_DtMadrak + " as " + "DtMadrak_TbFour"
                Case ClsGlobal._Columns_TbFour._DtVariz_TbFour
                    Return _Col_DtVariz + " as " + "DtVariz_TbFour"
                Case ClsGlobal._Columns_TbFour._EndDate_TbFour
                    Return _Col_EndDate + " as " + "DtEnd_TbFour"
                Case ClsGlobal._Columns_TbFour._MabKsr_TbFour
                    Return _Col_MabKsr + " as " + "MabKsr_TbFour"
                Case ClsGlobal._Columns_TbFour._Months_TbFour
                    Return _Col_Months + " as " + "Month_TbFour"
                Case ClsGlobal._Columns_TbFour._Sharhe_TbFour
                    Return _Col_Sharhe + " as " + "Sharh_TbFour"
                Case ClsGlobal._Columns_TbFour._SnMadrak_TbFour
                    Return _Col_SnMadrak + " as " + "SnMadrak_TbFour"
                Case ClsGlobal._Columns_TbFour._StartDate_TbFour
                    Return _Col_StartDate + " as " + "DtStart_TbFour"
                Case ClsGlobal._Columns_TbFour._Tozih_TbFour
                    Return _Col_Tozih + " as " + "Tozih_TbFour"
                Case ClsGlobal._Columns_TbFour._Years_TbFour
                    Return _Col_Years + " as " + "Year_TbFour"
                Case ClsGlobal._Columns_TbFour._Type_For_Form_TbFour
                    Return _Col_Type_For_Form_TbFour + " as " + "Type_For_Form_TbFour"
            End Select
            ' Callers that concatenate the result receive Nothing for any unlisted member, not an
            ' empty string.
            Return Nothing
        Else
            ' The bare-name branch lists the same 14 fields in the same order as the aliased
            ' branch, so both stay usable for WHERE or ORDER BY clauses on the same set of
            ' columns.
            Select Case _Var_Str
                Case ClsGlobal._Columns_TbFour._Bedhi_TbFour
                    Return _Col_Bedhi
                Case ClsGlobal._Columns_TbFour._Days_TbFour
                    Return _Col_Days
                Case ClsGlobal._Columns_TbFour._DayToDay_TbFour
                    Return _Col_DayToDay
                Case ClsGlobal._Columns_TbFour._DtMadrak_TbFour
                    Return _Col_DtMadrak
                Case ClsGlobal._Columns_TbFour._DtVariz_TbFour
                    Return _Col_DtVariz
                Case ClsGlobal._Columns_TbFour._EndDate_TbFour
                    Return _Col_EndDate
                Case ClsGlobal._Columns_TbFour._MabKsr_TbFour
                    Return _Col_MabKsr
                Case ClsGlobal._Columns_TbFour._Months_TbFour
                    Return _Col_Months
                Case ClsGlobal._Columns_TbFour._Sharhe_TbFour
                    Return _Col_Sharhe
                Case ClsGlobal._Columns_TbFour._SnMadrak_TbFour
                    Return _Col_SnMadrak
                Case ClsGlobal._Columns_TbFour._StartDate_TbFour
                    Return _Col_StartDate
                Case ClsGlobal._Columns_TbFour._Tozih_TbFour
                    Return _Col_Tozih
                Case ClsGlobal._Columns_TbFour._Years_TbFour
                    Return _Col_Years
                Case ClsGlobal._Columns_TbFour._Type_For_Form_TbFour
                    Return _Col_Type_For_Form_TbFour
            End Select
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Translates a caption string, as used for the in-memory table's columns, into its stored
    ''' column name. For example, "DtEnd_TbFour" returns "Col197".
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        ' Unlike _GetString_Value, this lookup also covers the four ID columns. It still has no
        ' case for the five Sum captions, which have no stored column.
        Select Case _str
            Case _Bedhi
                Return _Col_Bedhi
            Case _Days
                Return _Col_Days
            Case _DayToDay
                Return _Col_DayToDay
            Case _DtMadrak
                Return _Col_DtMadrak
            Case _DtVariz
                Return _Col_DtVariz
            Case _EndDate
                Return _Col_EndDate
            Case _ID_TbFour
                Return _Col_ID_TbFour
            Case _ID_TbH580
                Return _Col_ID_TbH580
            Case _Id_TbPrs
                Return _Col_Id_TbPrs
            Case _MabKsr
                Return _Col_MabKsr
            Case _Months
                Return _Col_Months
            Case _Sharhe
                Return _Col_Sharhe
            Case _SnMadrak
                Return _Col_SnMadrak
            Case _StartDate
                Return _Col_StartDate
            Case _Tozih
                Return _Col_Tozih
            Case _Years
                Return _Col_Years
            Case _ID_TbUser
                Return _Col_ID_TbUser
            Case _ID_TbFour_Transfer
                Return _Col_ID_TbFour_Transfer
            Case (_Type_For_Form_TbFour)
                Return _Col_Type_For_Form_TbFour
            ' Any text that is not an exact caption, including a Sum caption, an empty string or
            ' Nothing, returns Nothing instead of raising an error.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Builds one comma-separated column list chosen by the enum value. Every branch puts a comma
    ''' after each item except the last, so any new item must keep that pattern to avoid a dangling
    ''' or missing comma. _Converted only affects the select branches, where it changes how the six
    ''' numeric fields are emitted.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, Optional ByVal _Converted As Boolean = False) As String
        ' Starts empty, so an enum value with no Case below returns an empty string rather than
        ' Nothing.
        Dim _Str As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Builds a column list for an INSERT. It has 17 stored columns and leaves out
            ' ID_TbFour and ID_TbFour_Transfer, which this insert list never writes. Any VALUES
            ' list paired with it must follow exactly this order.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _Str += _Col_Sharhe + ","
                _Str += _Col_StartDate + ","
                _Str += _Col_EndDate + ","
                _Str += _Col_Days + ","
                _Str += _Col_Months + ","
                _Str += _Col_Years + ","
                _Str += _Col_DayToDay + ","
                _Str += _Col_Bedhi + ","
                _Str += _Col_MabKsr + ","
                _Str += _Col_DtMadrak + ","
                _Str += _Col_SnMadrak + ","
                _Str += _Col_DtVariz + ","
                _Str += _Col_Tozih + ","
                _Str += _Col_Id_TbPrs + ","
                _Str += _Col_ID_TbH580 + ","
                _Str += _Col_ID_TbUser + ","
                _Str += _Col_Type_For_Form_TbFour
            ' Produces the same 17 stored columns in the same order as _Insert_Header, so the two
            ' results are interchangeable text.
            Case ClsGlobal._Type_Value_Return._insert_Value
                _Str += _Col_Sharhe + ","
                _Str += _Col_StartDate + ","
                _Str += _Col_EndDate + ","
                _Str += _Col_Days + ","
                _Str += _Col_Months + ","
                _Str += _Col_Years + ","
                _Str += _Col_DayToDay + ","
                _Str += _Col_Bedhi + ","
                _Str += _Col_MabKsr + ","
                _Str += _Col_DtMadrak + ","
                _Str += _Col_SnMadrak + ","
                _Str += _Col_DtVariz + ","
                _Str += _Col_Tozih + ","
                _Str += _Col_Id_TbPrs + ","
                _Str += _Col_ID_TbH580 + ","
                _Str += _Col_ID_TbUser + ","
                _Str += _Col_Type_For_Form_TbFour
            ' Uses caption names after the "Tb26." prefix. This only fits a source whose columns
            ' are already named by caption, for example a derived table aliased Tb26.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Str += "Tb26." + _Sharhe + ","
                _Str += "Tb26." + _StartDate + ","
                _Str += "Tb26." + _EndDate + ","
                ' When converted, each of the six numeric fields becomes CONVERT(numeric(18,
                ' 0),COALESCE(Tb26.x,0)) aliased back to its own caption. A NULL Day_TbFour
                ' therefore comes back as 0 instead of NULL. Without conversion, NULLs pass
                ' through unchanged.
                If _Converted Then
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Days + ",0)) as " + _Days + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Months + ",0)) as " + _Months + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Years + ",0)) as " + _Years + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _DayToDay + ",0)) as " + _DayToDay + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Bedhi + ",0)) as " + _Bedhi + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _MabKsr + ",0)) as " + _MabKsr + ","
                Else
                    _Str += "Tb26." + _Days + ","
                    _Str += "Tb26." + _Months + ","
                    _Str += "Tb26." + _Years + ","
                    _Str += "Tb26." + _DayToDay + ","
                    _Str += "Tb26." + _Bedhi + ","
                    _Str += "Tb26." + _MabKsr + ","
                End If
                ' The remaining fields are emitted without any NULL handling in both modes.
                _Str += "Tb26." + _DtMadrak + ","
                _Str += "Tb26." + _SnMadrak + ","
                _Str += "Tb26." + _DtVariz + ","
                _Str += "Tb26." + _Tozih + ","
                _Str += "Tb26." + _Id_TbPrs + ","
                _Str += "Tb26." + _ID_TbH580 + ","
                _Str += "Tb26." + _ID_TbUser + ","
                _Str += "Tb26." + _ID_TbFour_Transfer + ","
                _Str += "Tb26." + _Type_For_Form_TbFour + ","
                ' The key column is always last and carries no trailing comma, which closes the
                ' list.
                _Str += "Tb26." + _ID_TbFour
            ' Applies the same caption-named source as _Select_Header, but every column except the
            ' key is wrapped by ClsGlobal._GetString_DecryptByPassPhrase, which receives both the
            ' source expression and the caption to use.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Sharhe, _Sharhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _StartDate, _StartDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _EndDate, _EndDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                If _Converted Then
                    ' In converted mode the numeric fields pass True with "long" to the helper. In
                    ' plain mode they pass False with "", the same as the text fields.
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Days, _Days, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Months, _Months, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Years, _Years, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _DayToDay, _DayToDay, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Bedhi, _Bedhi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _MabKsr, _MabKsr, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                Else
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Days, _Days, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Months, _Months, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Years, _Years, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _DayToDay, _DayToDay, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Bedhi, _Bedhi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _MabKsr, _MabKsr, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                End If
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _DtMadrak, _DtMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _SnMadrak, _SnMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _DtVariz, _DtVariz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Tozih, _Tozih, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Id_TbPrs, _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _ID_TbH580, _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _ID_TbFour_Transfer, _ID_TbFour_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb26." + _Type_For_Form_TbFour, _Type_For_Form_TbFour, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The key column is emitted bare, without the decryption wrapper, and ends the
                ' list.
                _Str += "Tb26." + _ID_TbFour
            ' Selects straight from stored columns with no caption aliases. The result columns
            ' keep their ColNNN names, so code that reads rows by caption cannot use this list.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str += "Tb26." + _Col_Sharhe + ","
                _Str += "Tb26." + _Col_StartDate + ","
                _Str += "Tb26." + _Col_EndDate + ","
                ' Converted items are aliased to their own stored name, such as "as Col198". This
                ' keeps the column names uniform with the unconverted items around them.
                If _Converted Then
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Col_Days + ",0)) as " + _Col_Days + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Col_Months + ",0)) as " + _Col_Months + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Col_Years + ",0)) as " + _Col_Years + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Col_DayToDay + ",0)) as " + _Col_DayToDay + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Col_Bedhi + ",0)) as " + _Col_Bedhi + ","
                    _Str += "CONVERT(numeric(18, 0),COALESCE(" + "Tb26." + _Col_MabKsr + ",0)) as " + _Col_MabKsr + ","
                Else
                    _Str += "Tb26." + _Col_Days + ","
                    _Str += "Tb26." + _Col_Months + ","
                    _Str += "Tb26." + _Col_Years + ","
                    _Str += "Tb26." + _Col_DayToDay + ","
                    _Str += "Tb26." + _Col_Bedhi + ","
                    _Str += "Tb26." + _Col_MabKsr + ","
                End If
                _Str += "Tb26." + _Col_DtMadrak + ","
                _Str += "Tb26." + _Col_SnMadrak + ","
                _Str += "Tb26." + _Col_DtVariz + ","
                _Str += "Tb26." + _Col_Tozih + ","
                _Str += "Tb26." + _Col_Id_TbPrs + ","
                _Str += "Tb26." + _Col_ID_TbH580 + ","
                _Str += "Tb26." + _Col_ID_TbUser + ","
                _Str += "Tb26." + _Col_ID_TbFour_Transfer + ","
                _Str += "Tb26." + _Col_Type_For_Form_TbFour + ","
                _Str += "Tb26." + _Col_ID_TbFour
            ' Selects stored columns renamed to captions, for example "Tb26.Col195 as
            ' Sharh_TbFour". This gives result columns that match the in-memory table built by
            ' _BuildTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str += "Tb26." + _Col_Sharhe + " as " + _Sharhe + ","
                _Str += "Tb26." + _Col_StartDate + " as " + _StartDate + ","
                _Str += "Tb26." + _Col_EndDate + " as " + _EndDate + ","
                ' Unlike the other plain branches, this one applies COALESCE to 0 even when
                ' _Converted is False. Only the CONVERT to numeric(18, 0) depends on the flag, so
                ' NULL numeric fields always arrive as 0.
                If _Converted Then
                    _Str += "CONVERT(numeric(18, 0),Coalesce(Tb26." + _Col_Days + ",0)) as " + _Days + ","
                    _Str += "CONVERT(numeric(18, 0),Coalesce(Tb26." + _Col_Months + ",0)) as " + _Months + ","
                    _Str += "CONVERT(numeric(18, 0),Coalesce(Tb26." + _Col_Years + ",0)) as " + _Years + ","
                    _Str += "CONVERT(numeric(18, 0),Coalesce(Tb26." + _Col_DayToDay + ",0)) as " + _DayToDay + ","
                    _Str += "CONVERT(numeric(18, 0),Coalesce(Tb26." + _Col_Bedhi + ",0)) as " + _Bedhi + ","
                    _Str += "CONVERT(numeric(18, 0),Coalesce(Tb26." + _Col_MabKsr + ",0)) as " + _MabKsr + ","
                Else
                    ' Without CONVERT, the column type of COALESCE follows the stored column and
                    ' the literal 0, not numeric(18, 0).
                    _Str += "Coalesce(Tb26." + _Col_Days + ",0) as " + _Days + ","
                    _Str += "Coalesce(Tb26." + _Col_Months + ",0) as " + _Months + ","
                    _Str += "Coalesce(Tb26." + _Col_Years + ",0) as " + _Years + ","
                    _Str += "Coalesce(Tb26." + _Col_DayToDay + ",0) as " + _DayToDay + ","
                    _Str += "Coalesce(Tb26." + _Col_Bedhi + ",0) as " + _Bedhi + ","
                    _Str += "Coalesce(Tb26." + _Col_MabKsr + ",0) as " + _MabKsr + ","
                End If
                _Str += "Tb26." + _Col_DtMadrak + " as " + _DtMadrak + ","
                _Str += "Tb26." + _Col_SnMadrak + " as " + _SnMadrak + ","
                _Str += "Tb26." + _Col_DtVariz + " as " + _DtVariz + ","
                _Str += "Tb26." + _Col_Tozih + " as " + _Tozih + ","
                _Str += "Tb26." + _Col_Id_TbPrs + " as " + _Id_TbPrs + ","
                _Str += "Tb26." + _Col_ID_TbH580 + " as " + _ID_TbH580 + ","
                _Str += "Tb26." + _Col_ID_TbUser + " as " + _ID_TbUser + ","
                _Str += "Tb26." + _Col_ID_TbFour_Transfer + " as " + _ID_TbFour_Transfer + ","
                _Str += "Tb26." + _Col_Type_For_Form_TbFour + " as " + _Type_For_Form_TbFour + ","
                ' The key is aliased like the other fields and closes the list without a trailing
                ' comma.
                _Str += "Tb26." + _Col_ID_TbFour + " as " + _ID_TbFour
            ' Reads stored ColNNN columns, prefixed with the _TablesName constant, and passes the
            ' caption as the output name to the decryption helper.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Sharhe, _Sharhe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_StartDate, _StartDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_EndDate, _EndDate, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                If _Converted Then
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Days, _Days, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Months, _Months, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Years, _Years, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_DayToDay, _DayToDay, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Bedhi, _Bedhi, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_MabKsr, _MabKsr, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                Else
                    ' Here the plain mode still passes True to the helper for the six numeric
                    ' fields, but with an empty type string instead of "long". This differs from
                    ' _Select_Header_By_DecryptByPassPhrase, which passes False in plain mode.
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Days, _Days, ClsGlobal._TypeItem._Select_Hedear, True, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Months, _Months, ClsGlobal._TypeItem._Select_Hedear, True, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Years, _Years, ClsGlobal._TypeItem._Select_Hedear, True, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_DayToDay, _DayToDay, ClsGlobal._TypeItem._Select_Hedear, True, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Bedhi, _Bedhi, ClsGlobal._TypeItem._Select_Hedear, True, "", False) + ","
                    _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_MabKsr, _MabKsr, ClsGlobal._TypeItem._Select_Hedear, True, "", False) + ","
                End If
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_DtMadrak, _DtMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' SnMadrak is passed as True with "long" whether or not _Converted is set. It is
                ' the only field outside the six numeric ones treated this way.
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_SnMadrak, _SnMadrak, ClsGlobal._TypeItem._Select_Hedear, True, "long", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_DtVariz, _DtVariz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Tozih, _Tozih, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Id_TbPrs, _Id_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_ID_TbH580, _ID_TbH580, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_ID_TbUser, _ID_TbUser, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_ID_TbFour_Transfer, _ID_TbFour_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                _Str += ClsGlobal._GetString_DecryptByPassPhrase("" + _TablesName + "." + _Col_Type_For_Form_TbFour, _Type_For_Form_TbFour, ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","
                ' The key is never decrypted. It is aliased to its caption and ends the list.
                _Str += "Tb26." + _Col_ID_TbFour + " as " + _ID_TbFour
        End Select

        ' Enum values without a Case, and any value not listed above, return the empty string set
        ' at the start.
        Return _Str

    End Function
    ''' <summary>
    ''' Defines the in-memory schema using only caption names. Columns.Add with just a name creates
    ''' String-typed columns, so the numeric fields and the Sum columns hold text until the caller
    ''' converts them.
    ''' </summary>
    Public Sub _BuildTable()
        ' The DataTable name is set to "Tb26" through _TablesName, the same name the SQL lists use
        ' as their table prefix.
        TableName = _TablesName
        ' Column order here differs from the select lists, for example Bedhi and MabKsr come after
        ' Tozih. Rows must therefore be filled by column name, not by position.
        Columns.Add(_Sharhe)
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        Columns.Add(_Days)
        Columns.Add(_Months)
        Columns.Add(_Years)
        Columns.Add(_DayToDay)
        Columns.Add(_DtMadrak)
        Columns.Add(_SnMadrak)
        Columns.Add(_DtVariz)
        Columns.Add(_Tozih)
        Columns.Add(_Bedhi)
        Columns.Add(_MabKsr)
        Columns.Add(_Id_TbPrs)
        Columns.Add(_ID_TbFour)
        ' Sum columns are interleaved before the ID columns. Their order also differs from the
        ' constants, with SumBedehi and SumMabKsr placed before SumDayToDay.
        Columns.Add(_SumDays)
        Columns.Add(_SumMonths)
        Columns.Add(_SumYears)
        Columns.Add(_SumBedehi)
        Columns.Add(_SumMabKsr)
        Columns.Add(_SumDayToDay)
        ' Calling _BuildTable a second time on the same instance would try to add columns that
        ' already exist. The DataTable rejects duplicate column names, so the method only works on
        ' a fresh table, as the constructor uses it.
        Columns.Add(_ID_TbH580)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbFour_Transfer)
        Columns.Add(_Type_For_Form_TbFour)
    End Sub
    ''' <summary>
    ''' Plain holder for one record's values. Its fields start at String.Empty, 0 or the enum
    ''' defaults shown, so an unfilled instance never holds Nothing in a string field.
    ''' </summary>
    Public Class InfoTable
        Public _Sharhe As String = String.Empty
        Public _StartDate As String = String.Empty
        Public _EndDate As String = String.Empty
        Public _Days As Integer = 0
        Public _Months As Integer = 0
        Public _Years As Integer = 0
        Public _DayToDay As Integer = 0
        Public _DtMadrak As String = String.Empty
        Public _SnMadrak As String = String.Empty
        Public _DtVariz As String = String.Empty
        Public _Tozih As String = String.Empty
        ''' <summary>
        ''' _Bedhi is held as a Long while _MabKsr is a String, although both are treated as numeric
        ''' in the converted SQL lists. Any code moving values between this holder and the table has
        ''' to convert each of them separately.
        ''' </summary>
        Public _Bedhi As Long = 0
        Public _MabKsr As String = String.Empty
        Public _Id_TbPrs As Long = 0
        Public _ID_TbFour As Long = 0
        Public _ID_TbH580 As Long = 0
        ''' <summary>
        ''' Defaults to _By_Prs. Nothing in this class reads it, so its effect depends on the code
        ''' that receives the holder.
        ''' </summary>
        Public _Selection As ClsGlobal._Selection = ClsGlobal._Selection._By_Prs
        Public _ID_TbUser As Long = 0
        Public _ID_TbFour_Transfer As Long = 0
        Public _Type_For_Form_TbFour As Integer = 0
        ''' <summary>
        ''' There is one change flag for each of the 14 editable fields, the same set that
        ''' _GetString_Value covers. All flags start at _No. The ID fields and _Selection have no
        ''' flag.
        ''' </summary>
        Public _Update_Sharhe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_StartDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_EndDate As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Days As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Months As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Years As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DayToDay As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtMadrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_SnMadrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtVariz As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Tozih As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Bedhi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_MabKsr As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Type_For_Form_TbFour As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class

End Class
