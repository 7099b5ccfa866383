''' <summary>
''' In-memory shape of table "Tb63". The DataTable uses readable names, and the constants below map
''' them to stored codes.
''' </summary>
Public Class ClsTbItemHokmBazneshastegiTempData
    Inherits DataTable

    ''' <summary>
    ''' Describes one table in two forms: readable column names used inside a DataTable, and stored
    ''' codes used in queries against Tb63. The constructor builds fifteen String columns named by
    ''' the readable names. _AddColumns translates a single name between the two forms.
    ''' _GetSqlCommand pairs each code with its readable alias, so query results carry the names the
    ''' DataTable uses. InfoTable is a separate typed holder for one row's values, and no shown code
    ''' links it to the DataTable.
    ''' </summary>
    Public Const _TablesName As String = "Tb63"

    ''' <summary>
    ''' Readable names. These become the DataTable's column names and the aliases in the generated
    ''' select list. Each is unique, so it can index Columns directly.
    ''' </summary>
    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _Dt As String = "Dt"
    Public Const _Code As String = "Code"
    Public Const _Fi As String = "Fi"
    Public Const _Score As String = "Score"
    Public Const _Post As String = "Post"
    Public Const _Rotbe As String = "RotbeShoghli"
    Public Const _Tabaghe As String = "Tabaghe"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbItemHokmBazneshastegiTemp As String = "ID_TbItemHokmBazneshastegiTemp"
    Public Const _Serial As String = "Serial"
    Public Const _Raste_TbItemHokmBazneshastegiTemp As String = "Raste_TbItemHokmBazneshastegiTemp"
    Public Const _TypeEstekhdam_TbItemHokmBazneshastegiTemp As String = "TypeEstekhdam_TbItemHokmBazneshastegiTemp"
    Public Const _TypeIsar_TbItemHokmBazneshastegiTemp As String = "TypeIsar_TbItemHokmBazneshastegiTemp"
    Public Const _RotbeHerfei_TbItemHokmBazneshastegiTemp As String = "RotbeHerfei_TbItemHokmBazneshastegiTemp"

    ''' <summary>
    ''' Stored codes for each readable name. No code equals any readable name, even after
    ''' lower-casing, so _AddColumns can test both sets in one Select Case without a collision.
    ''' </summary>
    Public Const _Col_Code As String = "Col696"
    Public Const _Col_CodePardakht As String = "Col697"
    Public Const _Col_Dt As String = "Col698"
    Public Const _Col_Fi As String = "Col699"
    Public Const _Col_Score As String = "Col700"
    Public Const _Col_Post As String = "Col701"
    Public Const _Col_Rotbe As String = "Col72"
    Public Const _Col_Tabaghe As String = "Col703"
    Public Const _Col_ID_TbPrs As String = "Col704"
    Public Const _Col_ID_TbItemHokmBazneshastegiTemp As String = "Col705"
    Public Const _Col_Serial As String = "Col706"
    Public Const _Col_Raste_TbItemHokmBazneshastegiTemp As String = "Col806"
    Public Const _Col_TypeEstekhdam_TbItemHokmBazneshastegiTemp As String = "Col807"
    Public Const _Col_TypeIsar_TbItemHokmBazneshastegiTemp As String = "Col808"
    Public Const _Col_RotbeHerfei_TbItemHokmBazneshastegiTemp As String = "Col832"

    ''' <summary>
    ''' Because the columns are built in the constructor, a new instance already has all fifteen
    ''' columns before any row is added.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Adding a column whose name already exists throws DuplicateNameException, so calling this a
    ''' second time on the same instance fails at the first Columns.Add. Each Columns.Add(name)
    ''' creates a column of type String, so numeric values are held as text.
    ''' </summary>
    Public Sub _BuildTable()
        ' The table takes the stored table code, not a readable name, so it matches the prefix
        ' _GetSqlCommand puts before every code.
        TableName = _TablesName
        '~~~Header~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Dim dc As DataColumn
        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '~0
        Columns.Add(_CodePardakht)
        '~1
        Columns.Add(_Dt)
        '~2
        Columns.Add(_Code)
        '~3
        Columns.Add(_Fi)
        '~4
        Columns.Add(_Score)
        '~5
        Columns.Add(_Post)
        '~6
        Columns.Add(_Rotbe)
        '~7
        Columns.Add(_Tabaghe)
        '~8
        Columns.Add(_ID_TbPrs)
        '~9
        Columns.Add(_ID_TbItemHokmBazneshastegiTemp)
        '~10
        Columns.Add(_Serial)
        ' These four take indexes 11 to 14 in this order and carry no index markers.
        Columns.Add(_RotbeHerfei_TbItemHokmBazneshastegiTemp)
        Columns.Add(_Raste_TbItemHokmBazneshastegiTemp)
        Columns.Add(_TypeEstekhdam_TbItemHokmBazneshastegiTemp)
        Columns.Add(_TypeIsar_TbItemHokmBazneshastegiTemp)
    End Sub

    ''' <summary>
    ''' Typed holder for one row, with numbers starting at 0 and text at String.Empty rather than
    ''' Nothing. Its numeric fields are Int64 or Integer while the DataTable columns are String, so
    ''' moving values between the two needs conversion.
    ''' </summary>
    Class InfoTable
        Public _Code As Int64 = 0
        Public _CodePardakht As Integer = 0
        Public _Dt As String = String.Empty
        Public _Fi As Int64 = 0
        Public _Score As Int64 = 0
        Public _ID_TbPrs As Int64 = 0
        Public _ID_TbItemHokmBazneshastegiTemp As Int64 = 0
        Public _Post As String = String.Empty
        Public _Rotbe As String = String.Empty
        Public _Tabaghe As String = String.Empty
        Public _Serial As String = String.Empty
        Public _RotbeHerfei_TbItemHokmBazneshastegiTemp As Integer = 0
        Public _Raste_TbItemHokmBazneshastegiTemp As Integer = 0
        Public _TypeEstekhdam_TbItemHokmBazneshastegiTemp As Integer = 0
        Public _TypeIsar_TbItemHokmBazneshastegiTemp As Integer = 0
    End Class
    ''' <summary>
    ''' Translates in both directions. Input is trimmed and lower-cased, so " FI " matches _Fi. A
    ''' readable name returns its code, and a code returns its readable name. Anything else returns
    ''' Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(_Var_Str As String) As String

        ' Trim on a Nothing argument throws NullReferenceException before any match is tried, so
        ' only non-null input reaches the Select Case.
        _Var_Str = _Var_Str.Trim.ToLower
        ' Cases are tested from top to bottom and the first match returns. For example, " Fi "
        ' becomes "fi", matches _Fi.ToLower and returns "Col699". "COL699" becomes "col699" and
        ' returns "Fi".
        Select Case _Var_Str
            Case _CodePardakht.ToLower : Return _Col_CodePardakht
            Case _Dt.ToLower : Return _Col_Dt
            Case _Fi.ToLower : Return _Col_Fi
            Case _Score.ToLower : Return _Col_Score
            Case _Code.ToLower : Return _Col_Code
            Case _Tabaghe.ToLower : Return _Col_Tabaghe
            Case _Rotbe.ToLower : Return _Col_Rotbe
            Case _Post.ToLower : Return _Col_Post
            Case _Serial.ToLower : Return _Col_Serial
            Case _ID_TbPrs.ToLower : Return _Col_ID_TbPrs
            Case _ID_TbItemHokmBazneshastegiTemp.ToLower : Return _Col_ID_TbItemHokmBazneshastegiTemp
            Case _Raste_TbItemHokmBazneshastegiTemp.ToLower : Return _Col_Raste_TbItemHokmBazneshastegiTemp
            Case _TypeEstekhdam_TbItemHokmBazneshastegiTemp.ToLower : Return _Col_TypeEstekhdam_TbItemHokmBazneshastegiTemp
            Case _TypeIsar_TbItemHokmBazneshastegiTemp.ToLower : Return _Col_TypeIsar_TbItemHokmBazneshastegiTemp
            Case _TypeIsar_TbItemHokmBazneshastegiTemp.ToLower : Return _Col_TypeIsar_TbItemHokmBazneshastegiTemp
            Case _RotbeHerfei_TbItemHokmBazneshastegiTemp.ToLower : Return _Col_RotbeHerfei_TbItemHokmBazneshastegiTemp

            ' Reverse mappings. A lower-cased code returns the readable name with its original
            ' casing, which is the same string used as the DataTable column name.
            Case _Col_CodePardakht.ToLower : Return _CodePardakht
            Case _Col_Dt.ToLower : Return _Dt
            Case _Col_Fi.ToLower : Return _Fi
            Case _Col_Score.ToLower : Return _Score
            Case _Col_Code.ToLower : Return _Code
            Case _Col_Tabaghe.ToLower : Return _Tabaghe
            Case _Col_Rotbe.ToLower : Return _Rotbe
            Case _Col_Post.ToLower : Return _Post
            Case _Col_Serial.ToLower : Return _Serial
            Case _Col_ID_TbPrs.ToLower : Return _ID_TbPrs
            Case _Col_ID_TbItemHokmBazneshastegiTemp.ToLower : Return _ID_TbItemHokmBazneshastegiTemp
            ' These four reverse mappings return the name lower-cased. For example, "col806" gives
            ' "raste_tbitemhokmbazneshastegitemp", while "col698" gives "Dt" unchanged.
            Case _Col_Raste_TbItemHokmBazneshastegiTemp.ToLower : Return _Raste_TbItemHokmBazneshastegiTemp.ToLower
            Case _Col_TypeEstekhdam_TbItemHokmBazneshastegiTemp.ToLower : Return _TypeEstekhdam_TbItemHokmBazneshastegiTemp.ToLower
            Case _Col_TypeIsar_TbItemHokmBazneshastegiTemp.ToLower : Return _TypeIsar_TbItemHokmBazneshastegiTemp.ToLower
            Case _Col_RotbeHerfei_TbItemHokmBazneshastegiTemp.ToLower : Return _RotbeHerfei_TbItemHokmBazneshastegiTemp.ToLower

        End Select
        ' Reached for any input that matches neither set, including an empty or whitespace-only
        ' string, so callers must check for Nothing.
        Return Nothing
    End Function
    ''' <summary>
    ''' Takes no mode and always returns the aliased code list. Its order differs from the
    ''' DataTable's column order, so results must be matched by name. Post, Rotbe and Tabaghe do not
    ''' appear in it.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        ' Builds only the column part of a query: twelve "table.code as name" entries joined by
        ' commas, with no trailing comma and no SELECT or FROM.
        Dim _Str_SqlCommand As String = String.Empty
        ' Example: this line adds "Tb63.Col697 as CodePardakht,". Every entry is qualified by the
        ' table code, and its alias is the readable name.
        _Str_SqlCommand &= _TablesName & "." & _Col_CodePardakht & " as " & _CodePardakht & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_Code & " as " & _Code & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_Dt & " as " & _Dt & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_Fi & " as " & _Fi & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_Score & " as " & _Score & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_Serial & " as " & _Serial & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbItemHokmBazneshastegiTemp & " as " & _ID_TbItemHokmBazneshastegiTemp & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbPrs & " as " & _ID_TbPrs & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_RotbeHerfei_TbItemHokmBazneshastegiTemp & " as " & _RotbeHerfei_TbItemHokmBazneshastegiTemp & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_Raste_TbItemHokmBazneshastegiTemp & " as " & _Raste_TbItemHokmBazneshastegiTemp & ","
        _Str_SqlCommand &= _TablesName & "." & _Col_TypeEstekhdam_TbItemHokmBazneshastegiTemp & " as " & _TypeEstekhdam_TbItemHokmBazneshastegiTemp & ","
        ' The last entry has no comma, so a column appended after it needs a comma added to this
        ' line.
        _Str_SqlCommand &= _TablesName & "." & _Col_TypeIsar_TbItemHokmBazneshastegiTemp & " as " & _TypeIsar_TbItemHokmBazneshastegiTemp
        Return _Str_SqlCommand
    End Function
End Class
