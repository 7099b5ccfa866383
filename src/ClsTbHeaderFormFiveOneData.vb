#Region "TbHeaderFormFiveOneData"
''' <summary>
''' In-memory table for the stored table Tb73. Each of its fifteen fields has a display name and a
''' stored ColNNN name, listed in the same order in the constants, BuildTable, InfoTable,
''' GetMaxLength, Get_ColumnName and every GetSqlCommand branch. A new field has to go into all of
''' them.
''' </summary>
Public Class ClsTbHeaderFormFiveOneData
    Inherits DataTable
    Public Const _TablesName = "Tb73"
    ''' <summary>
    ''' Each display name is used four ways: as the DataColumn name in BuildTable, as a Select Case
    ''' label in GetMaxLength and Get_ColumnName, and as the alias in the caption and decrypting
    ''' SELECT branches. Renaming one changes the column name that callers see in the loaded rows.
    ''' </summary>
    Public Const _ID_TbHeaderFormFiveOne As String = "ID_TbHeaderFormFiveOne"
    Public Const _ID_Log_TbHeaderFormFiveOne As String = "ID_Log_TbHeaderFormFiveOne"
    Public Const _Sn_TbHeaderFormFiveOne As String = "Sn_TbHeaderFormFiveOne"
    Public Const _DtSodor_TbHeaderFormFiveOne As String = "DtSodor_TbHeaderFormFiveOne"
    Public Const _DtRegister_TbHeaderFormFiveOne As String = "DtRegister_TbHeaderFormFiveOne"
    Public Const _ID_TbUser_TbHeaderFormFiveOne As String = "ID_TbUser_TbHeaderFormFiveOne"
    Public Const _TimeRegister_TbHeaderFormFiveOne As String = "TimeRegister_TbHeaderFormFiveOne"
    Public Const _Sum_TbHeaderFormFiveOne As String = "Sum_TbHeaderFormFiveOne"
    Public Const _Status_TbHeaderFormFiveOne As String = "Status_TbHeaderFormFiveOne"
    Public Const _DtStart_TbHeaderFormFiveOne As String = "DtStart_TbHeaderFormFiveOne"
    Public Const _DtEnd_TbHeaderFormFiveOne As String = "DtEnd_TbHeaderFormFiveOne"
    Public Const _Serial_TbHeaderFormFiveOne As String = "Serial_TbHeaderFormFiveOne"
    ''' <summary>
    ''' Like _ID_TbHeaderFormFiveOne_Transfer below it, this field's name does not end in
    ''' _TbHeaderFormFiveOne, so searching for that suffix will miss both.
    ''' </summary>
    Public Const _ID_TbRegion As String = "ID_TbRegion"
    Public Const _ID_TbHeaderFormFiveOne_Transfer As String = "ID_TbHeaderFormFiveOne_Transfer"
    ''' <summary>
    ''' The table stores Type as an Int64 column, but InfoTable holds it as
    ''' ClsGlobal._Type_FormFiveOne, so moving the value between the two needs a conversion through
    ''' the enum's numeric value.
    ''' </summary>
    Public Const _Type_TbHeaderFormFiveOne As String = "Type_TbHeaderFormFiveOne"


    ''' <summary>
    ''' Stored names run from Col991 to Col1005, in the same order as the display names above.
    ''' </summary>
    Public Const _Col_ID_TbHeaderFormFiveOne As String = "Col991"
    ''' <summary>
    ''' Within this class the ColNNN constants appear only in Get_ColumnName and in the three
    ''' _Select_Source_ branches of GetSqlCommand. BuildTable and InfoTable use only the display
    ''' names.
    ''' </summary>
    Public Const _Col_ID_Log_TbHeaderFormFiveOne As String = "Col992"
    Public Const _Col_Sn_TbHeaderFormFiveOne As String = "Col993"
    Public Const _Col_DtSodor_TbHeaderFormFiveOne As String = "Col994"
    Public Const _Col_DtRegister_TbHeaderFormFiveOne As String = "Col995"
    Public Const _Col_ID_TbUser_TbHeaderFormFiveOne As String = "Col996"
    Public Const _Col_TimeRegister_TbHeaderFormFiveOne As String = "Col997"
    Public Const _Col_Sum_TbHeaderFormFiveOne As String = "Col998"
    Public Const _Col_Status_TbHeaderFormFiveOne As String = "Col999"
    Public Const _Col_DtStart_TbHeaderFormFiveOne As String = "Col1000"
    Public Const _Col_DtEnd_TbHeaderFormFiveOne As String = "Col1001"
    Public Const _Col_Serial_TbHeaderFormFiveOne As String = "Col1002"
    Public Const _Col_ID_TbRegion As String = "Col1003"
    Public Const _Col_ID_TbHeaderFormFiveOne_Transfer As String = "Col1004"
    Public Const _Col_Type_TbHeaderFormFiveOne As String = "Col1005"
    ''' <summary>
    ''' The constructor leaves the table with the fifteen columns from BuildTable and no rows.
    ''' BuildTable is also public, and calling it again on the same instance would add column names
    ''' that already exist, which DataColumnCollection rejects with a DuplicateNameException.
    ''' </summary>
    Public Sub New()
        Call BuildTable()
    End Sub
#Region " Build Columns Table in dataTable TbHeaderFormFiveOneData "
    ''' <summary>
    ''' Columns are added in the fixed field order, so a column's ordinal matches its position in
    ''' the constant list. For example, Sn is ordinal 2, ID_TbUser is 5, Sum is 7 and Type is 14.
    ''' </summary>
    Public Sub BuildTable()
        ' The table name is the same string that GetSqlCommand puts before every column, so the
        ' in-memory name and the query's table prefix match.
        Me.TableName = _TablesName
        ' The id column has no default, so a new row leaves it DBNull until it is set.
        Dim _Col As DataColumn = New DataColumn(_ID_TbHeaderFormFiveOne, GetType(Int64))
        ' _Col is given a new DataColumn before every Add. A DataColumn object can belong to only
        ' one table and cannot be added twice, so reusing the old instance would throw.
        Me.Columns.Add(_Col)
        _Col = New DataColumn(_ID_Log_TbHeaderFormFiveOne, GetType(Int64))
        ' Every Int64 column except the id defaults to 0, so a new row reads 0 rather than DBNull.
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
        ' String columns have no default and start as DBNull.
        _Col = New DataColumn(_Sn_TbHeaderFormFiveOne, GetType(String))
        Me.Columns.Add(_Col)
        ' Dates are stored as text, not DateTime. This applies to DtSodor, DtRegister, DtStart and
        ' DtEnd, so no date checking or date ordering happens in the DataTable.
        _Col = New DataColumn(_DtSodor_TbHeaderFormFiveOne, GetType(String))
        Me.Columns.Add(_Col)
        ' None of the string columns sets MaxLength, which therefore stays at the library default
        ' of -1. The limits in GetMaxLength are not enforced by the table: a 60-character Sn can
        ' still be stored in a row.
        _Col = New DataColumn(_DtRegister_TbHeaderFormFiveOne, GetType(String))
        Me.Columns.Add(_Col)
        ' ID_TbUser defaults to 0, so a row whose user was never set reads the same as one that
        ' stores 0. Code that needs to tell them apart cannot rely on DBNull here.
        _Col = New DataColumn(_ID_TbUser_TbHeaderFormFiveOne, GetType(Int64))
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
        ' The time of registration is also text, and GetMaxLength allows 8 characters for it. The
        ' column itself sets no limit.
        _Col = New DataColumn(_TimeRegister_TbHeaderFormFiveOne, GetType(String))
        Me.Columns.Add(_Col)
        ' Sum is an Int64 column, so it holds whole numbers only.
        _Col = New DataColumn(_Sum_TbHeaderFormFiveOne, GetType(Int64))
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
        ' Status is a plain Int64 with default 0. Nothing in this class limits it to particular
        ' values.
        _Col = New DataColumn(_Status_TbHeaderFormFiveOne, GetType(Int64))
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
        _Col = New DataColumn(_DtStart_TbHeaderFormFiveOne, GetType(String))
        Me.Columns.Add(_Col)
        _Col = New DataColumn(_DtEnd_TbHeaderFormFiveOne, GetType(String))
        Me.Columns.Add(_Col)
        ' Serial is numeric and defaults to 0, unlike Sn, which is a string column that starts as
        ' DBNull.
        _Col = New DataColumn(_Serial_TbHeaderFormFiveOne, GetType(Int64))
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
        _Col = New DataColumn(_ID_TbRegion, GetType(Int64))
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
        ' The transfer id defaults to 0, so a row with no transfer set reads 0 rather than DBNull.
        _Col = New DataColumn(_ID_TbHeaderFormFiveOne_Transfer, GetType(Int64))
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
        ' Type defaults to 0, the same as the zero enum value InfoTable gets from Nothing, so a
        ' new row and a new InfoTable agree on Type.
        _Col = New DataColumn(_Type_TbHeaderFormFiveOne, GetType(Int64))
        _Col.DefaultValue = 0
        Me.Columns.Add(_Col)
    End Sub
#End Region

#Region "Info  Table"
    ''' <summary>
    ''' InfoTable holds one record's values in public fields, with one _Update flag per field. It
    ''' has no reference to the DataTable, so moving values between a DataRow and an InfoTable
    ''' happens outside this class. Fourteen fields have an _Update flag; _ID_TbHeaderFormFiveOne
    ''' and _Selection do not.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Nothing assigned to an Int64 is 0, the same value as the explicit 0 on the fields beside
        ''' it.
        ''' </summary>
        Public _ID_TbHeaderFormFiveOne As Int64 = Nothing
        ''' <summary>
        ''' An explicit 0 and Nothing give an Int64 the same value, so the mixed initializers in
        ''' this class all start at 0.
        ''' </summary>
        Public _ID_Log_TbHeaderFormFiveOne As Int64 = 0
        ''' <summary>
        ''' String fields start as String.Empty, whereas the matching DataTable columns start as
        ''' DBNull. A value read from a new row has to be checked for DBNull before it is assigned
        ''' here.
        ''' </summary>
        Public _Sn_TbHeaderFormFiveOne As String = String.Empty
        Public _DtSodor_TbHeaderFormFiveOne As String = String.Empty
        Public _DtRegister_TbHeaderFormFiveOne As String = String.Empty
        Public _ID_TbUser_TbHeaderFormFiveOne As Int64 = 0
        Public _TimeRegister_TbHeaderFormFiveOne As String = String.Empty
        ''' <summary>
        ''' Sum starts at 0 through Nothing, so an InfoTable with no sum set is indistinguishable
        ''' from one whose sum is 0.
        ''' </summary>
        Public _Sum_TbHeaderFormFiveOne As Int64 = Nothing
        Public _Status_TbHeaderFormFiveOne As Int64 = Nothing
        Public _DtStart_TbHeaderFormFiveOne As String = String.Empty
        Public _DtEnd_TbHeaderFormFiveOne As String = String.Empty
        ''' <summary>
        ''' Serial is an Int64 here, matching its column, even though GetMaxLength treats it as an
        ''' 18-digit input like the ids.
        ''' </summary>
        Public _Serial_TbHeaderFormFiveOne As Int64 = Nothing
        Public _ID_TbRegion As Int64 = Nothing
        Public _ID_TbHeaderFormFiveOne_Transfer As Int64 = Nothing
        ''' <summary>
        ''' Nothing here gives the enum's zero value.
        ''' </summary>
        Public _Type_TbHeaderFormFiveOne As ClsGlobal._Type_FormFiveOne = Nothing

        ''' <summary>
        ''' This field has no column in BuildTable and starts at _None (0).
        ''' </summary>
        Public _Selection As ClsTbHeaderFormFiveOneData._Selection = ClsTbHeaderFormFiveOneData._Selection._None
        'Update  
        Public _Update_ID_Log_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Every flag starts at ClsGlobal._Updated._No. A flag changes only when some caller
        ''' assigns it, since nothing in InfoTable sets the flags when its values change.
        ''' </summary>
        Public _Update_Sn_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtSodor_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtRegister_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbUser_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TimeRegister_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Sum_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Status_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtStart_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEnd_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Serial_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbRegion As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ID_TbHeaderFormFiveOne_Transfer As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Type_TbHeaderFormFiveOne is the last field with a flag, matching its place as the last
        ''' column in BuildTable and in every SELECT branch.
        ''' </summary>
        Public _Update_Type_TbHeaderFormFiveOne As ClsGlobal._Updated = ClsGlobal._Updated._No
    End Class
#End Region
#Region "Get MaxLength and ColumnName"
    ''' <summary>
    ''' Maximum input length for each display name. Int64 fields allow 18 digits, whose largest
    ''' value 999,999,999,999,999,999 stays below Int64.MaxValue (9,223,372,036,854,775,807, 19
    ''' digits). Date fields allow 10 characters, the time field 8 and the Sn field 50. An unlisted
    ''' name falls through Select Case and returns 0, the Integer default.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        ' Matching goes by the display name only. Under the default Option Compare Binary it is
        ' case-sensitive, so "sn_TbHeaderFormFiveOne" matches no Case and the function returns 0.
        Select Case _ColumnName
            Case _ID_TbHeaderFormFiveOne
                ' The id gets the same 18-digit limit as every other Int64 field.
                Return 18
            Case _ID_Log_TbHeaderFormFiveOne
                Return 18
            Case _Sn_TbHeaderFormFiveOne
                ' Sn is the only string field allowed more than 10 characters.
                Return 50
            Case _DtSodor_TbHeaderFormFiveOne
                Return 10
            Case _DtRegister_TbHeaderFormFiveOne
                Return 10
            Case _ID_TbUser_TbHeaderFormFiveOne
                Return 18
            Case _TimeRegister_TbHeaderFormFiveOne
                ' The time field has the smallest limit, at 8 characters.
                Return 8
            Case _Sum_TbHeaderFormFiveOne
                Return 18
            Case _Status_TbHeaderFormFiveOne
                Return 18
            Case _DtStart_TbHeaderFormFiveOne
                Return 10
            Case _DtEnd_TbHeaderFormFiveOne
                Return 10
            Case _Serial_TbHeaderFormFiveOne
                Return 18
            Case _ID_TbRegion
                Return 18
            Case _ID_TbHeaderFormFiveOne_Transfer
                Return 18
            Case _Type_TbHeaderFormFiveOne
                ' Type is an enum in InfoTable, but its input limit is the 18 digits of an Int64,
                ' matching its column type.
                Return 18
        End Select
    End Function
    ''' <summary>
    ''' Maps a display name to its stored ColNNN name. An unknown name returns String.Empty, whereas
    ''' ClsTbHdrReport._AddColumns returns Nothing, so each caller checks for a different empty
    ''' result.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        ' A trace: "Sum_TbHeaderFormFiveOne" matches the eighth Case and returns "Col998".
        ' "Type_TbHeaderFormFiveOne" returns "Col1005".
        Select Case _ColumnName
            Case _ID_TbHeaderFormFiveOne
                Return _Col_ID_TbHeaderFormFiveOne
            Case _ID_Log_TbHeaderFormFiveOne
                Return _Col_ID_Log_TbHeaderFormFiveOne
            Case _Sn_TbHeaderFormFiveOne
                Return _Col_Sn_TbHeaderFormFiveOne
            Case _DtSodor_TbHeaderFormFiveOne
                Return _Col_DtSodor_TbHeaderFormFiveOne
            Case _DtRegister_TbHeaderFormFiveOne
                Return _Col_DtRegister_TbHeaderFormFiveOne
            Case _ID_TbUser_TbHeaderFormFiveOne
                Return _Col_ID_TbUser_TbHeaderFormFiveOne
            Case _TimeRegister_TbHeaderFormFiveOne
                Return _Col_TimeRegister_TbHeaderFormFiveOne
            Case _Sum_TbHeaderFormFiveOne
                Return _Col_Sum_TbHeaderFormFiveOne
            Case _Status_TbHeaderFormFiveOne
                Return _Col_Status_TbHeaderFormFiveOne
            Case _DtStart_TbHeaderFormFiveOne
                Return _Col_DtStart_TbHeaderFormFiveOne
            Case _DtEnd_TbHeaderFormFiveOne
                Return _Col_DtEnd_TbHeaderFormFiveOne
            Case _Serial_TbHeaderFormFiveOne
                Return _Col_Serial_TbHeaderFormFiveOne
            Case _ID_TbRegion
                Return _Col_ID_TbRegion
            Case _ID_TbHeaderFormFiveOne_Transfer
                Return _Col_ID_TbHeaderFormFiveOne_Transfer
            Case _Type_TbHeaderFormFiveOne
                Return _Col_Type_TbHeaderFormFiveOne
        End Select
        ' This is reached only when no Case matched, for instance when passed a stored name such
        ' as "Col993" instead of a display name, because the function maps in one direction only.
        Return String.Empty
    End Function
#End Region
    ''' <summary>
    ''' Builds only the column list of a SELECT, with no trailing comma, so the caller adds FROM and
    ''' the rest. Every branch keeps the BuildTable order.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' _VarString starts empty, and each branch appends fifteen items separated by commas, with
        ' no spaces and no comma after the last item.
        Dim _VarString As String = String.Empty
        ' Five _Type_Value_Return values are handled, and each branch returns from inside its
        ' Case. Only an unmatched value reaches the final Return.
        Select Case _Var_Type_Value_Return_Select
            ' Uses display names under the Tb73 prefix, with no ColNNN names and no aliases. It
            ' fits only a query in which Tb73 already exposes the display names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                ' The result starts "Tb73.ID_TbHeaderFormFiveOne,Tb73.ID_Log_TbHeaderFormFiveOne,"
                ' and continues in BuildTable order.
                _VarString += _TablesName & "." & _ID_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _ID_Log_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Sn_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _DtSodor_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _DtRegister_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _ID_TbUser_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _TimeRegister_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Sum_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Status_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _DtStart_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _DtEnd_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Serial_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _ID_TbRegion & ","
                _VarString += _TablesName & "." & _ID_TbHeaderFormFiveOne_Transfer & ","
                ' The last item has no comma, so the caller can follow it directly with its own "
                ' FROM ..." clause.
                _VarString += _TablesName & "." & _Type_TbHeaderFormFiveOne
                ' Returning here keeps control from falling through to the function's final
                ' Return.
                Return _VarString
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The id is read as it stands. The other fourteen fields each go through
                ' ClsGlobal._GetString_DecryptByPassPhrase with the qualified column and the
                ' display name.
                _VarString += _TablesName & "." & _ID_TbHeaderFormFiveOne & " as " & _ID_TbHeaderFormFiveOne & ","
                ' Across all fourteen calls in this branch, only the first two arguments change:
                ' the qualified source column and the display name. The remaining four,
                ' ClsGlobal._TypeItem._Select_Hedear, False, "" and False, are the same each time.
                ' Each returned fragment is appended as is, followed by a comma.
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_Log_TbHeaderFormFiveOne, _ID_Log_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sn_TbHeaderFormFiveOne, _Sn_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtSodor_TbHeaderFormFiveOne, _DtSodor_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtRegister_TbHeaderFormFiveOne, _DtRegister_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbUser_TbHeaderFormFiveOne, _ID_TbUser_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TimeRegister_TbHeaderFormFiveOne, _TimeRegister_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Sum_TbHeaderFormFiveOne, _Sum_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Status_TbHeaderFormFiveOne, _Status_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtStart_TbHeaderFormFiveOne, _DtStart_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEnd_TbHeaderFormFiveOne, _DtEnd_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Serial_TbHeaderFormFiveOne, _Serial_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbRegion, _ID_TbRegion, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbHeaderFormFiveOne_Transfer, _ID_TbHeaderFormFiveOne_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The Type call is the last one, so no comma is appended after its fragment.
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_TbHeaderFormFiveOne, _Type_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                Return _VarString

            ' Stored names with no alias, so the result columns come back as Col991 through
            ' Col1005. They do not match the BuildTable names, and rows cannot be loaded into this
            ' table by name.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                ' The output reads "Tb73.Col991,Tb73.Col992," and so on through "Tb73.Col1005",
                ' fifteen items in BuildTable order.
                _VarString += _TablesName & "." & _Col_ID_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_ID_Log_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Sn_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtSodor_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtRegister_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_ID_TbUser_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_TimeRegister_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Sum_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Status_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtStart_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtEnd_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Serial_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_ID_TbRegion & ","
                _VarString += _TablesName & "." & _Col_ID_TbHeaderFormFiveOne_Transfer & ","
                _VarString += _TablesName & "." & _Col_Type_TbHeaderFormFiveOne
                Return _VarString
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' Each stored column is aliased to its display name, e.g. "Tb73.Col991 as
                ' ID_TbHeaderFormFiveOne", so the result lines up with BuildTable by name.
                _VarString += _TablesName & "." & _Col_ID_TbHeaderFormFiveOne & " as " & _ID_TbHeaderFormFiveOne & ","
                ' Each item has the form "Tb73.Col992 as ID_Log_TbHeaderFormFiveOne": the stored
                ' column first, then the display name, separated by " as " with spaces.
                _VarString += _TablesName & "." & _Col_ID_Log_TbHeaderFormFiveOne & " as " & _ID_Log_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Sn_TbHeaderFormFiveOne & " as " & _Sn_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtSodor_TbHeaderFormFiveOne & " as " & _DtSodor_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtRegister_TbHeaderFormFiveOne & " as " & _DtRegister_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_ID_TbUser_TbHeaderFormFiveOne & " as " & _ID_TbUser_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_TimeRegister_TbHeaderFormFiveOne & " as " & _TimeRegister_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Sum_TbHeaderFormFiveOne & " as " & _Sum_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Status_TbHeaderFormFiveOne & " as " & _Status_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtStart_TbHeaderFormFiveOne & " as " & _DtStart_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_DtEnd_TbHeaderFormFiveOne & " as " & _DtEnd_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_Serial_TbHeaderFormFiveOne & " as " & _Serial_TbHeaderFormFiveOne & ","
                _VarString += _TablesName & "." & _Col_ID_TbRegion & " as " & _ID_TbRegion & ","
                _VarString += _TablesName & "." & _Col_ID_TbHeaderFormFiveOne_Transfer & " as " & _ID_TbHeaderFormFiveOne_Transfer & ","
                ' The last alias, Type_TbHeaderFormFiveOne, has no trailing comma.
                _VarString += _TablesName & "." & _Col_Type_TbHeaderFormFiveOne & " as " & _Type_TbHeaderFormFiveOne
                Return _VarString
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' Same pattern as the decrypting header branch, but it reads the stored ColNNN
                ' columns. The id again stays plain.
                _VarString += _TablesName & "." & _Col_ID_TbHeaderFormFiveOne & " as " & _ID_TbHeaderFormFiveOne & ","
                ' This call differs from its header counterpart only in the first argument, which
                ' here is the ColNNN column. The second argument is still the display name, so the
                ' result columns keep the BuildTable names.
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_Log_TbHeaderFormFiveOne, _ID_Log_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sn_TbHeaderFormFiveOne, _Sn_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtSodor_TbHeaderFormFiveOne, _DtSodor_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtRegister_TbHeaderFormFiveOne, _DtRegister_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbUser_TbHeaderFormFiveOne, _ID_TbUser_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_TimeRegister_TbHeaderFormFiveOne, _TimeRegister_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Sum_TbHeaderFormFiveOne, _Sum_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Status_TbHeaderFormFiveOne, _Status_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtStart_TbHeaderFormFiveOne, _DtStart_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtEnd_TbHeaderFormFiveOne, _DtEnd_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Serial_TbHeaderFormFiveOne, _Serial_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbRegion, _ID_TbRegion, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbHeaderFormFiveOne_Transfer, _ID_TbHeaderFormFiveOne_Transfer, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _VarString += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_TbHeaderFormFiveOne, _Type_TbHeaderFormFiveOne, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
                Return _VarString

        End Select
        ' Any other _Type_Value_Return value returns String.Empty.
        Return _VarString
    End Function

    ''' <summary>
    ''' Held in InfoTable._Selection, where _None (0) is the starting value.
    ''' </summary>
    Public Enum _Selection As Integer
        ''' <summary>
        ''' The values run from 0 to 8 with no gaps. The enum shares its name with the InfoTable
        ''' field, which is why that field's declaration names the type through
        ''' ClsTbHeaderFormFiveOneData.
        ''' </summary>
        _None = 0
        _Logged = 1
        _NotLogged = 2
        _Sorted = 3
        _SelectNext = 4
        _Delete = 5
        _serial = 6
        _Last = 7
        ''' <summary>
        ''' _Form580 is the highest value, at 8. A new member placed after it would take 9 unless it
        ''' is given an explicit value.
        ''' </summary>
        _Form580 = 8
    End Enum


End Class
#End Region
