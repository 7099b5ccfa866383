''' <summary>
''' Defines the in-memory shape of the city table and the names around it: BuildTable fills the
''' DataTable with six typed columns under header names, while the shared functions translate
''' between those header names, Persian captions and the source columns Col2005 to Col2010 of Tb86.
''' GetSqlCommand joins these names into comma-separated column lists for insert and select
''' statements, optionally wrapping each through ClsGlobal._GetString_DecryptByPassPhrase. Header
''' and source constants pair one to one by suffix, and Get_ColumnName, GetSqlCommand and its
''' hard-coded Tb86 literals all depend on that pairing. InfoTable carries one row's values as plain
''' fields.
''' </summary>
Public Class ClsTbXCityData
    Inherits DataTable
    ''' <summary>
    ''' Used as the DataTable's TableName and as the qualifier in the
    ''' _Select_Header_By_DecryptByPassPhrase list; the source-mode lists spell the same Tb86 prefix
    ''' as literals.
    ''' </summary>
    Public Const _TablesName As String = "Tb86"

#Region "Header Columns"
    ''' <summary>
    ''' Header names are the in-memory column names and the aliases in select lists; the lookups
    ''' below match their spelling exactly, including the capital X.
    ''' </summary>
    Public Const _ID_TbXCity As String = "ID_TbXCity"
    Public Const _Code_TbXCity As String = "Code_TbXCity"
    Public Const _Text_TbXCity As String = "TeXt_TbXCity"
    Public Const _Index_TbXCity As String = "IndeX_TbXCity"
    Public Const _Prov_TbXCity As String = "Prov_TbXCity"
    Public Const _mali_TbXCity As String = "mali_TbXCity"
#End Region

#Region "Source Columns"
    ''' <summary>
    ''' Each source name pairs with the header constant of the same suffix, e.g. ID_TbXCity with
    ''' Col2005.
    ''' </summary>
    Public Const _Col_ID_TbXCity As String = "Col2005"
    Public Const _Col_Code_TbXCity As String = "Col2006"
    Public Const _Col_Text_TbXCity As String = "Col2007"
    Public Const _Col_Index_TbXCity As String = "Col2008"
    Public Const _Col_Prov_TbXCity As String = "Col2009"
    Public Const _Col_mali_TbXCity As String = "Col2010"
#End Region
    Public Sub New()
        MyBase.New()
        BuildTable()

    End Sub
    ''' <summary>
    ''' Calling this again on the same instance would add columns whose names already exist, which
    ''' DataColumnCollection rejects with a DuplicateNameException.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName

        Dim Column As DataColumn

        ' New rows number themselves: with seed 1 and step 1, three rows added to an empty table
        ' get 1, 2 and 3, and as primary key the column rejects a row with an existing ID.
        Column = New Data.DataColumn(_ID_TbXCity, GetType(System.Int64))
        Column.AutoIncrement = True
        Column.AutoIncrementSeed = 1
        Column.AutoIncrementStep = 1
        Me.Columns.Add(Column)
        Me.PrimaryKey = New DataColumn() {Me.Columns(_ID_TbXCity)}

        ' Defaults of 0 and an empty string keep every non-key column free of DBNull when a row
        ' sets only some fields.
        Column = New Data.DataColumn(_Code_TbXCity, GetType(System.Int64))
        Column.DefaultValue = 0
        Me.Columns.Add(Column)

        Column = New Data.DataColumn(_Text_TbXCity, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)

        Column = New Data.DataColumn(_Index_TbXCity, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)

        Column = New Data.DataColumn(_Prov_TbXCity, GetType(System.Int64))
        Column.DefaultValue = 0
        Me.Columns.Add(Column)

        Column = New Data.DataColumn(_mali_TbXCity, GetType(System.Int64))
        Column.DefaultValue = 0
        Me.Columns.Add(Column)

    End Sub
    ''' <summary>
    ''' Returns 18 for the Int64 columns and -1 for the two text columns; any other name, including
    ''' a source name such as Col2006, falls through to the unassigned _out and returns 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Dim _out As Integer

        Select Case _ColumnName
            Case _ID_TbXCity
                Return 18
            Case _Code_TbXCity
                Return 18
            Case _Text_TbXCity
                Return -1
            Case _Index_TbXCity
                Return -1
            Case _Prov_TbXCity
                Return 18
            Case _mali_TbXCity
                Return 18
        End Select
        Return _out

    End Function
    ''' <summary>
    ''' Works both ways: a header name yields its Persian caption, a caption yields its header name,
    ''' and a short form without the _TbXCity suffix yields the header name. Input is normalized by
    ''' ClsGlobal._FixFarsi_Hokm and lowercased first, so "CODE" becomes "code", matches the trimmed
    ''' Code_TbXCity and returns "Code_TbXCity". The ID column has no short form, and unmatched
    ''' input returns an empty string.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXCity.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXCity.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد شهر")
            Case _Text_TbXCity.ToLower : Return ClsGlobal._FixFarsi_Hokm("نام شهر")
            Case _Index_TbXCity.ToLower : Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case _Prov_TbXCity.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد استان")
            Case _mali_TbXCity.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد مالی")

            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXCity
            Case ClsGlobal._FixFarsi_Hokm("کد شهر") : Return _Code_TbXCity
            Case ClsGlobal._FixFarsi_Hokm("نام شهر") : Return _Text_TbXCity
            Case ClsGlobal._FixFarsi_Hokm("جستجو") : Return _Index_TbXCity
            Case ClsGlobal._FixFarsi_Hokm("کد استان") : Return _Prov_TbXCity
            Case ClsGlobal._FixFarsi_Hokm("کد مالی") : Return _mali_TbXCity

            ' Stripping the suffix and lowercasing turns TeXt_TbXCity into "text" and
            ' IndeX_TbXCity into "index".
            Case _Code_TbXCity.Replace("_TbXCity", "").ToLower : Return _Code_TbXCity
            Case _Text_TbXCity.Replace("_TbXCity", "").ToLower : Return _Text_TbXCity
            Case _Index_TbXCity.Replace("_TbXCity", "").ToLower : Return _Index_TbXCity
            Case _Prov_TbXCity.Replace("_TbXCity", "").ToLower : Return _Prov_TbXCity
            Case _mali_TbXCity.Replace("_TbXCity", "").ToLower : Return _mali_TbXCity
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Compares the input to the header constants without lowercasing; anything unmatched returns
    ''' an empty string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXCity : Return _Col_ID_TbXCity
            Case _Code_TbXCity : Return _Col_Code_TbXCity
            Case _Text_TbXCity : Return _Col_Text_TbXCity
            Case _Index_TbXCity : Return _Col_Index_TbXCity
            Case _Prov_TbXCity : Return _Col_Prov_TbXCity
            Case _mali_TbXCity : Return _Col_mali_TbXCity
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Builds only a comma-separated column list, with no SELECT, INSERT or FROM keywords, so the
    ''' caller supplies the rest of the statement; an unhandled mode returns an empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _SQL As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert modes leave out the auto-numbered ID and list Code, Text, Index, Prov
            ' and mali in that order.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _SQL += _Col_Code_TbXCity & " , "
                _SQL += _Col_Text_TbXCity & " , "
                _SQL += _Col_Index_TbXCity & " , "
                _SQL += _Col_Prov_TbXCity & " , "
                _SQL += _Col_mali_TbXCity
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXCity, _Code_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXCity, _Text_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXCity, _Index_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Prov_TbXCity, _Prov_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_mali_TbXCity, _mali_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            Case ClsGlobal._Type_Value_Return._Select_Header
                _SQL += _ID_TbXCity & " , "
                _SQL += _Code_TbXCity & " , "
                _SQL += _Text_TbXCity & " , "
                _SQL += _Index_TbXCity & " , "
                _SQL += _Prov_TbXCity & " , "
                _SQL += _mali_TbXCity
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The ID is only qualified and aliased, unlike the other five columns, which go
                ' through the decrypt helper.
                _SQL += _TablesName & "." & _ID_TbXCity & " as " & _ID_TbXCity & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXCity, _Code_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXCity, _Text_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXCity, _Index_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Prov_TbXCity, _Prov_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _mali_TbXCity, _mali_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            ' These literals repeat _TablesName and the _Col_ constants, so renaming either means
            ' editing these strings too.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _SQL += "Tb86.Col2005 , "
                _SQL += "Tb86.Col2006 , "
                _SQL += "Tb86.Col2007 , "
                _SQL += "Tb86.Col2008 , "
                _SQL += "Tb86.Col2009 , "
                _SQL += "Tb86.Col2010"
            ' Aliasing each source column with its header name, e.g. Tb86.Col2007 as TeXt_TbXCity,
            ' gives result columns named as BuildTable names them.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _SQL += "Tb86.Col2005 as ID_TbXCity , "
                _SQL += "Tb86.Col2006 as Code_TbXCity , "
                _SQL += "Tb86.Col2007 as TeXt_TbXCity , "
                _SQL += "Tb86.Col2008 as IndeX_TbXCity , "
                _SQL += "Tb86.Col2009 as Prov_TbXCity , "
                _SQL += "Tb86.Col2010 as mali_TbXCity"
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _SQL += "Tb86.Col2005 as ID_TbXCity , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb86.Col2006", _Code_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb86.Col2007", _Text_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb86.Col2008", _Index_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb86.Col2009", _Prov_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb86.Col2010", _mali_TbXCity, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        Return _SQL
    End Function
    ''' <summary>
    ''' Defaults of -1 for _Code_TbXCity and _mali_TbXCity differ from the 0 defaults of the
    ''' matching DataTable columns.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXCity As Int64 = 0
        Public _Code_TbXCity As Int64 = -1
        Public _Text_TbXCity As String = String.Empty
        Public _Index_TbXCity As String = String.Empty
        Public _Prov_TbXCity As Int64 = 0
        Public _mali_TbXCity As Int64 = -1
        Public _Selection As ClsTbXCityData._Selection = ClsTbXCityData._Selection._None
    End Class
    ''' <summary>
    ''' Carried in InfoTable._Selection, where _None is the default.
    ''' </summary>
    Enum _Selection
        _None
        _ActiveMali
    End Enum
End Class
