''' <summary>
''' Defines the in-memory shape and SQL column lists for one database table, whose name is held in
''' _TablesName. The class is a DataTable whose constructor builds seven nullable Int64 columns
''' under logical names. Shared helpers translate between those logical names, the physical column
''' names in the _Col_ constants, and Persian display captions. GetSqlCommand joins the physical
''' names into comma-separated lists for insert and select statements, and some lists alias each
''' column back to its logical name so query results line up with the columns BuildTable creates.
''' InfoTable carries one record's values with per-field update flags; because every helper repeats
''' the same seven names, adding or renaming a column means changing every Select Case and list
''' together.
''' </summary>
Public Class ClsTbTempInsuranceData
    Inherits DataTable
    '------------------------------------------
    Public Class InfoTable
        ''' <summary>
        ''' Holds the record's ID; unlike the six data fields it has no matching update flag.
        ''' </summary>
        Public _ID_TbTempInsurance As Long
        Public _Code_TbTempInsurance As Long
        Public _CodeNational_TbTempInsurance As Long
        Public _Primary_TbTempInsurance As Long
        Public _One_TbTempInsurance As Long
        Public _Two_TbTempInsurance As Long
        Public _Three_TbTempInsurance As Long
        ''''''''''''''''''''''''''''
        ''''''''ISEdit
        Public _Update_Code_TbTempInsurance As ClsGlobal._Updated
        ''' <summary>
        ''' Each _Update_ field pairs with the value field of the same suffix, giving six flags for
        ''' six data fields.
        ''' </summary>
        Public _Update_CodeNational_TbTempInsurance As ClsGlobal._Updated
        Public _Update_Primary_TbTempInsurance As ClsGlobal._Updated
        Public _Update_One_TbTempInsurance As ClsGlobal._Updated
        Public _Update_Two_TbTempInsurance As ClsGlobal._Updated
        Public _Update_Three_TbTempInsurance As ClsGlobal._Updated
        ''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''
        ''' <summary>
        ''' Constructor
        ''' </summary>
        Public Sub New()
            ' Sets all seven values to zero; Long fields already start at zero, so this only makes
            ' the initial state explicit.
            _ID_TbTempInsurance = 0
            _Code_TbTempInsurance = 0
            _CodeNational_TbTempInsurance = 0
            _Primary_TbTempInsurance = 0
            _One_TbTempInsurance = 0
            _Two_TbTempInsurance = 0
            _Three_TbTempInsurance = 0
            ''''''''''''''''''''
            ''''''''''''''''''''
            _Update_Code_TbTempInsurance = ClsGlobal._Updated._No
            ' Every flag starts at _No, so a new InfoTable reports no field as edited until a
            ' caller sets the flags.
            _Update_CodeNational_TbTempInsurance = ClsGlobal._Updated._No
            _Update_Primary_TbTempInsurance = ClsGlobal._Updated._No
            _Update_One_TbTempInsurance = ClsGlobal._Updated._No
            _Update_Two_TbTempInsurance = ClsGlobal._Updated._No
            _Update_Three_TbTempInsurance = ClsGlobal._Updated._No
        End Sub
    End Class
    ''''''''''''''''''''''''''
    ''''''''''''''''
    Public Const _TablesName As String = "Tb03"
    ''' <summary>
    ''' Logical names: used as DataTable column names, as aliases in the select lists and as the
    ''' keys the lookup helpers below match on.
    ''' </summary>
    Public Const _ID_TbTempInsurance As String = "ID_TbTempInsurance"
    Public Const _Code_TbTempInsurance As String = "Code_TbTempInsurance"
    Public Const _CodeNational_TbTempInsurance As String = "CodeNational_TbTempInsurance"
    Public Const _Primary_TbTempInsurance As String = "Primary_TbTempInsurance"
    Public Const _One_TbTempInsurance As String = "One_TbTempInsurance"
    Public Const _Two_TbTempInsurance As String = "Two_TbTempInsurance"
    Public Const _Three_TbTempInsurance As String = "Three_TbTempInsurance"
    '''''''''''''''''''
    ''''''''''''''''
    Public Const _Col_ID_TbTempInsurance As String = "Col031"
    ''' <summary>
    ''' Physical column names; _AddColumns maps each logical name to one of these, and GetSqlCommand
    ''' writes them qualified by _TablesName.
    ''' </summary>
    Public Const _Col_Code_TbTempInsurance As String = "Col032"
    Public Const _Col_CodeNational_TbTempInsurance As String = "Col033"
    Public Const _Col_Primary_TbTempInsurance As String = "Col034"
    Public Const _Col_One_TbTempInsurance As String = "Col035"
    Public Const _Col_Two_TbTempInsurance As String = "Col036"
    Public Const _Col_Three_TbTempInsurance As String = "Col037"
    ''''''''''''''''''''
    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
        ' Builds the schema at construction so a new instance can be filled at once.
        BuildTable()
    End Sub
    ''''''
    Public Sub BuildTable()
        TableName = _TablesName
        ' Clearing first lets BuildTable run again on an existing instance without adding
        ' duplicate column names, which the column collection would reject with an exception.
        Columns.Clear()
        '''''''''''''''''''''
        Dim myColumn As DataColumn
        ''''''''''''''''''''
        ''''''''''''''''''''
        myColumn = New DataColumn(_Code_TbTempInsurance, GetType(Int64))
        ' Every column is Int64 and nullable, so rows may leave any field DBNull. ID is added
        ' last, so position 0 of a row is Code, not ID, and code reading by index must follow this
        ' order rather than the select lists.
        myColumn.AllowDBNull = True
        Columns.Add(myColumn)
        '''''''''''''''''''''
        myColumn = New DataColumn(_CodeNational_TbTempInsurance, GetType(Int64))
        myColumn.AllowDBNull = True
        Columns.Add(myColumn)
        '''''''''''''''''''''
        myColumn = New DataColumn(_Primary_TbTempInsurance, GetType(Int64))
        myColumn.AllowDBNull = True
        Columns.Add(myColumn)
        '''''''''''''''''''''
        myColumn = New DataColumn(_One_TbTempInsurance, GetType(Int64))
        myColumn.AllowDBNull = True
        Columns.Add(myColumn)
        '''''''''''''''''''''
        myColumn = New DataColumn(_Two_TbTempInsurance, GetType(Int64))
        myColumn.AllowDBNull = True
        Columns.Add(myColumn)
        '''''''''''''''''''''
        myColumn = New DataColumn(_Three_TbTempInsurance, GetType(Int64))
        myColumn.AllowDBNull = True
        Columns.Add(myColumn)
        '''''''''''''''''''''
        myColumn = New DataColumn(_ID_TbTempInsurance, GetType(Int64))
        myColumn.AllowDBNull = True
        Columns.Add(myColumn)
        '''''''''''''''''''''
    End Sub
    '''''''''
    ''' <summary>
    ''' MaxLength
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Int32
        ' Left at its default of zero and returned for any name not listed.
        Dim _Result As Int32
        ' Matches logical names only: ID, Code and CodeNational give 18, and the other four fields
        ' give 2. For example, passing _Primary_TbTempInsurance returns 2, while passing
        ' _Col_Primary_TbTempInsurance falls through and returns 0.
        Select Case _ColumnName
            ''''''''''''''''''''''''''''''''''''''''''''''
            Case ClsTbTempInsuranceData._ID_TbTempInsurance
                Return 18
                ''''''''''''''''''''''''''''''''''''''''''''''
            Case ClsTbTempInsuranceData._Code_TbTempInsurance
                Return 18
                ''''''''''''''''''''''''''''''''''''''''''''''
            Case ClsTbTempInsuranceData._CodeNational_TbTempInsurance
                Return 18
                ''''''''''''''''''''''''''''''''''''''''''''''
            Case ClsTbTempInsuranceData._Primary_TbTempInsurance
                Return 2
                ''''''''''''''''''''''''''''''''''''''''''''''
            Case ClsTbTempInsuranceData._One_TbTempInsurance
                Return 2
                ''''''''''''''''''''''''''''''''''''''''''''''
            Case ClsTbTempInsuranceData._Two_TbTempInsurance
                Return 2
                ''''''''''''''''''''''''''''''''''''''''''''''
            Case ClsTbTempInsuranceData._Three_TbTempInsurance
                Return 2
                ''''''''''''''''''''''''''''''''''''''''''''''
        End Select
        Return _Result
    End Function
    '''''''
    Public Shared Function _AddColumns(ByVal _ColumnName As String) As String
        ' Translates a logical name to its physical column, e.g. _Code_TbTempInsurance gives
        ' Col032. An unknown name, or one that is already physical, returns String.Empty, so an
        ' empty result means no match.
        Select Case _ColumnName
            ''''''''''''''''''''''''''''''''''''''''''''''''''
            Case _ID_TbTempInsurance
                Return _Col_ID_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''''''''
            Case _Code_TbTempInsurance
                Return _Col_Code_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''''''''
            Case _CodeNational_TbTempInsurance
                Return _Col_CodeNational_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''''''''
            Case _Primary_TbTempInsurance
                Return _Col_Primary_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''''''''
            Case _One_TbTempInsurance
                Return _Col_One_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''''''''
            Case _Two_TbTempInsurance
                Return _Col_Two_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''''''''
            Case _Three_TbTempInsurance
                Return _Col_Three_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''''''''
        End Select
        Return String.Empty
    End Function
    ''''''
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        '''''''''''''''''''''''''''''
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim)
        ''''''''''''''''''''''''''''''''''''''''''''''
        Select Case _Var_Str
            ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._FixFarsi_Hokm("کد پرسنلی")
                ' Works in both directions: a caption returns its logical name, and a logical name
                ' returns its caption. The input is trimmed and run through _FixFarsi_Hokm, and
                ' each caption goes through the same function, so both sides are compared in
                ' normalized form. The logical-name cases further down match only if that
                ' normalization leaves those names unchanged.
                Return _Code_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._FixFarsi_Hokm("کد ملی")
                Return _CodeNational_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._FixFarsi_Hokm("تبعی یک")
                Return _One_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._FixFarsi_Hokm("اصلی")
                Return _Primary_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._FixFarsi_Hokm("تبعی دو")
                Return _Two_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._FixFarsi_Hokm("تبعی سه")
                Return _Three_TbTempInsurance
                ''''''''''''''''''''''''''''''''''''''''''
            Case _Code_TbTempInsurance
                Return ClsGlobal._FixFarsi_Hokm("کد پرسنلی")
                ''''''''''''''''''''''''''''''''''''''''''
            Case _CodeNational_TbTempInsurance
                Return ClsGlobal._FixFarsi_Hokm("کد ملی")
                ''''''''''''''''''''''''''''''''''''''''''
            Case _One_TbTempInsurance
                Return ClsGlobal._FixFarsi_Hokm("تبعی یک")
                ''''''''''''''''''''''''''''''''''''''''''
            Case _Primary_TbTempInsurance
                Return ClsGlobal._FixFarsi_Hokm("اصلی")
                ''''''''''''''''''''''''''''''''''''''''''
            Case _Two_TbTempInsurance
                Return ClsGlobal._FixFarsi_Hokm("تبعی دو")
                ''''''''''''''''''''''''''''''''''''''''''
            Case _Three_TbTempInsurance
                Return ClsGlobal._FixFarsi_Hokm("تبعی سه")
                ''''''''''''''''''''''''''''''''''''''''''
        End Select
        ' Returned for unmatched text and for the ID name, which has no caption. A Nothing
        ' argument never reaches this point, because calling Trim on it throws.
        Return Nothing
    End Function
    '''''''''''''''''''''''''''''''
    ''' <summary>
    ''' GetSqlCommand
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' Stays empty and is returned as is for any type value not handled below.
        Dim _Result As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._Type_Value_Return._Insert_Header
                ' The insert list names six physical columns in the order Code, CodeNational,
                ' Primary, One, Two, Three and leaves out ID, so a matching values list needs six
                ' entries in that same order.
                _Result &= _Col_Code_TbTempInsurance & ","
                _Result &= _Col_CodeNational_TbTempInsurance & ","
                _Result &= _Col_Primary_TbTempInsurance & ","
                _Result &= _Col_One_TbTempInsurance & ","
                _Result &= _Col_Two_TbTempInsurance & ","
                ' Each list ends by appending an empty string instead of a comma, so no trailing
                ' separator is left.
                _Result &= _Col_Three_TbTempInsurance & ""
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._Type_Value_Return._Select_Header
                ' Bare logical names with ID first, with no table prefix and no alias.
                _Result &= _ID_TbTempInsurance & ","
                _Result &= _Code_TbTempInsurance & ","
                _Result &= _CodeNational_TbTempInsurance & ","
                _Result &= _Primary_TbTempInsurance & ","
                _Result &= _One_TbTempInsurance & ","
                _Result &= _Two_TbTempInsurance & ","
                _Result &= _Three_TbTempInsurance & ""
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' ID is only qualified and aliased, never passed to the decrypt helper. Each of
                ' the other six columns goes to _GetString_DecryptByPassPhrase as its qualified
                ' physical name together with its logical name.
                _Result &= _TablesName & "." & _Col_ID_TbTempInsurance & " as " & _ID_TbTempInsurance & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbTempInsurance, _Code_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_CodeNational_TbTempInsurance, _CodeNational_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Primary_TbTempInsurance, _Primary_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_One_TbTempInsurance, _One_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Two_TbTempInsurance, _Two_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Three_TbTempInsurance, _Three_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
                ''''''''''''''''''''''''''''''''''''''''
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                ' Qualified physical names with no alias, so result columns keep their physical
                ' names and will not match the logical-name columns built by BuildTable.
                _Result &= _TablesName & "." & _Col_ID_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Code_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_CodeNational_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Primary_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_One_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Two_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Three_TbTempInsurance & ""
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' Output begins "Tb03.Col031 as ID_TbTempInsurance,Tb03.Col032 as
                ' Code_TbTempInsurance," and continues through Three. The aliases equal the
                ' DataTable column names, so filling this table from such a query maps each column
                ' by name.
                _Result &= _TablesName & "." & _Col_ID_TbTempInsurance & " as " & _ID_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Code_TbTempInsurance & " as " & _Code_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_CodeNational_TbTempInsurance & " as " & _CodeNational_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Primary_TbTempInsurance & " as " & _Primary_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_One_TbTempInsurance & " as " & _One_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Two_TbTempInsurance & " as " & _Two_TbTempInsurance & ","
                _Result &= _TablesName & "." & _Col_Three_TbTempInsurance & " as " & _Three_TbTempInsurance & ""
                ''''''''''''''''''''''''''''''''''''''''''
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' Produces exactly the same text as the _Select_Header_By_DecryptByPassPhrase
                ' branch, so a change to either branch has to be repeated in the other to keep
                ' them in step.
                _Result &= _TablesName & "." & _Col_ID_TbTempInsurance & " as " & _ID_TbTempInsurance & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbTempInsurance, _Code_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_CodeNational_TbTempInsurance, _CodeNational_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Primary_TbTempInsurance, _Primary_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_One_TbTempInsurance, _One_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Two_TbTempInsurance, _Two_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Result &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Three_TbTempInsurance, _Three_TbTempInsurance, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ""
                ''''''''''''''''''''''''''''''''''''''''''
        End Select
        Return _Result
    End Function

End Class
