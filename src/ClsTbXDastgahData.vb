''' <summary>
''' Describes the TbXDastgah table the same way as the city table: BuildTable creates four typed
''' columns under header names, and shared functions map those names to Persian captions, to the
''' source columns Col2011 to Col2014 of Tb87, and to comma-separated column lists for insert and
''' select statements. Header and source constants pair by suffix, and the Tb87 literals in
''' GetSqlCommand repeat that pairing, so all three must change together.
''' </summary>
Public Class ClsTbXDastgahData
    Inherits DataTable
    ''' <summary>
    ''' Becomes the DataTable's TableName and the qualifier in the decrypt header list.
    ''' </summary>
    Public Const _TablesName As String = "Tb87"

#Region "Header Columns"
    Public Const _ID_TbXDastgah As String = "ID_TbXDastgah"
    Public Const _Code_TbXDastgah As String = "Code_TbXDastgah"
    Public Const _Text_TbXDastgah As String = "TeXt_TbXDastgah"
    Public Const _Index_TbXDastgah As String = "IndeX_TbXDastgah"
#End Region

#Region "Source Columns"
    ''' <summary>
    ''' Paired with the header names by suffix, e.g. Code_TbXDastgah with Col2012.
    ''' </summary>
    Public Const _Col_ID_TbXDastgah As String = "Col2011"
    Public Const _Col_Code_TbXDastgah As String = "Col2012"
    Public Const _Col_Text_TbXDastgah As String = "Col2013"
    Public Const _Col_Index_TbXDastgah As String = "Col2014"
#End Region
    Public Sub New()
        MyBase.New()
        BuildTable()

    End Sub
    Public Sub BuildTable()
        Me.TableName = _TablesName

        Dim Column As DataColumn

        ' Auto-numbered from 1 in steps of 1 and made the primary key, so adding a row with an
        ' existing ID is rejected.
        Column = New Data.DataColumn(_ID_TbXDastgah, GetType(System.Int64))
        Column.AutoIncrement = True
        Column.AutoIncrementSeed = 1
        Column.AutoIncrementStep = 1
        Me.Columns.Add(Column)
        Me.PrimaryKey = New DataColumn() {Me.Columns(_ID_TbXDastgah)}

        ' Non-key columns default to 0 or an empty string, so new rows hold no DBNull there.
        Column = New Data.DataColumn(_Code_TbXDastgah, GetType(System.Int64))
        Column.DefaultValue = 0
        Me.Columns.Add(Column)

        Column = New Data.DataColumn(_Text_TbXDastgah, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)

        Column = New Data.DataColumn(_Index_TbXDastgah, GetType(System.String))
        Column.DefaultValue = ""
        Me.Columns.Add(Column)


    End Sub
    ''' <summary>
    ''' Gives 18 for the Int64 columns and -1 for the text columns; names not listed return 0, the
    ''' default of _out.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Dim _out As Integer

        Select Case _ColumnName
            Case _ID_TbXDastgah
                Return 18
            Case _Code_TbXDastgah
                Return 18
            Case _Text_TbXDastgah
                Return -1
            Case _Index_TbXDastgah
                Return -1
        End Select
        Return _out

    End Function
    ''' <summary>
    ''' Translates header name to Persian caption, caption to header name, or a suffix-free short
    ''' form to header name, after normalizing and lowercasing the input. For example "Text" lowers
    ''' to "text", equals TeXt_TbXDastgah without its suffix, and returns "TeXt_TbXDastgah". ID has
    ''' no short form; unmatched input gives an empty string.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXDastgah.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXDastgah.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXDastgah.ToLower : Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXDastgah.ToLower : Return ClsGlobal._FixFarsi_Hokm("جستجو")

            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXDastgah
            Case ClsGlobal._FixFarsi_Hokm("کد") : Return _Code_TbXDastgah
            Case ClsGlobal._FixFarsi_Hokm("شرح") : Return _Text_TbXDastgah
            Case ClsGlobal._FixFarsi_Hokm("جستجو") : Return _Index_TbXDastgah


            Case _Code_TbXDastgah.Replace("_TbXDastgah", "").ToLower : Return _Code_TbXDastgah
            Case _Text_TbXDastgah.Replace("_TbXDastgah", "").ToLower : Return _Text_TbXDastgah
            Case _Index_TbXDastgah.Replace("_TbXDastgah", "").ToLower : Return _Index_TbXDastgah
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Header name to source column, compared without lowercasing; unmatched input gives an empty
    ''' string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXDastgah : Return _Col_ID_TbXDastgah
            Case _Code_TbXDastgah : Return _Col_Code_TbXDastgah
            Case _Text_TbXDastgah : Return _Col_Text_TbXDastgah
            Case _Index_TbXDastgah : Return _Col_Index_TbXDastgah

        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Returns only a column list for the chosen statement kind, or an empty string for an
    ''' unhandled kind.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _SQL As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Insert lists omit the auto-numbered ID and give Code, Text and Index in that order.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _SQL += _Col_Code_TbXDastgah & " , "
                _SQL += _Col_Text_TbXDastgah & " , "
                _SQL += _Col_Index_TbXDastgah
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXDastgah, _Code_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXDastgah, _Text_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXDastgah, _Index_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            Case ClsGlobal._Type_Value_Return._Select_Header
                _SQL += _ID_TbXDastgah & " , "
                _SQL += _Code_TbXDastgah & " , "
                _SQL += _Text_TbXDastgah & " , "
                _SQL += _Index_TbXDastgah
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' Only the ID skips the decrypt helper; it is qualified with _TablesName and
                ' aliased to its own name.
                _SQL += _TablesName & "." & _ID_TbXDastgah & " as " & _ID_TbXDastgah & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXDastgah, _Code_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXDastgah, _Text_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXDastgah, _Index_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _SQL += "Tb87.Col2011 , "
                _SQL += "Tb87.Col2012 , "
                _SQL += "Tb87.Col2013 , "
                _SQL += "Tb87.Col2014"
            ' Each source column is aliased with its header name, giving result columns named like
            ' those BuildTable creates.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _SQL += "Tb87.Col2011 as ID_TbXDastgah , "
                _SQL += "Tb87.Col2012 as Code_TbXDastgah , "
                _SQL += "Tb87.Col2013 as TeXt_TbXDastgah , "
                _SQL += "Tb87.Col2014 as IndeX_TbXDastgah"
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _SQL += "Tb87.Col2011 as ID_TbXDastgah , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb87.Col2012", _Code_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb87.Col2013", _Text_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _SQL += ClsGlobal._GetString_DecryptByPassPhrase("Tb87.Col2014", _Index_TbXDastgah, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        Return _SQL
    End Function
    ''' <summary>
    ''' All numeric defaults are 0 here, unlike the -1 code default in the city InfoTable.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXDastgah As Int64 = 0
        Public _Code_TbXDastgah As Int64 = 0
        Public _Text_TbXDastgah As String = String.Empty
        Public _Index_TbXDastgah As String = String.Empty

    End Class

End Class
