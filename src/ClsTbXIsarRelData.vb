''' <summary>
''' Defines an in-memory DataTable named Tb96 with an auto-numbered Int64 key, an Int64 code column
''' and two string columns for text and index. Shared lookups convert logical column names to stored
''' names (Col2043 to Col2046) and to localized captions, and captions or short names back to
''' logical names. GetSqlCommand concatenates column lists for insert and select statements, picking
''' stored or logical names and optionally wrapping values in the decrypt helper's expression.
''' </summary>
Public Class ClsTbXIsarRelData
    Inherits DataTable

    ''' <summary>
    ''' The SQL fragments below repeat "Tb96." literally instead of reading this constant, so both
    ''' must change together.
    ''' </summary>
    Public Const _TablesName As String = "Tb96"
    Public Const _ID_TbXIsarRel As String = "ID_TbXIsarRel"
    Public Const _Code_TbXIsarRel As String = "Code_TbXIsarRel"
    Public Const _Text_TbXIsarRel As String = "Text_TbXIsarRel"
    Public Const _Index_TbXIsarRel As String = "Index_TbXIsarRel"


    'Col0=ID_TbXIsarRel
    Public Const _Col_ID_TbXIsarRel As String = "Col2043"
    ''' <summary>
    ''' Get_ColumnName returns these, but GetSqlCommand repeats several of them as literals, so a
    ''' change here must be mirrored there.
    ''' </summary>
    Public Const _Col_Code_TbXIsarRel As String = "Col2044"
    Public Const _Col_Text_TbXIsarRel As String = "Col2045"
    Public Const _Col_Index_TbXIsarRel As String = "Col2046"

    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Called once from New. Calling it again on the same instance would add columns whose names
    ''' already exist, which DataColumnCollection rejects with an exception.
    ''' </summary>
    Public Sub BuildTable()

        Me.TableName = _TablesName

        Dim MyCol As DataColumn

        ' The first row added gets ID 1 and each later row gets the next number, with no value
        ' needed from the caller.
        MyCol = New DataColumn(_ID_TbXIsarRel, GetType(Int64))
        MyCol.AutoIncrement = True
        MyCol.AutoIncrementSeed = 1
        MyCol.AutoIncrementStep = 1
        Me.Columns.Add(MyCol)

        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXIsarRel)}

        ' Without a supplied value, code becomes 0 and the string columns become empty strings
        ' rather than DBNull.
        MyCol = New DataColumn(_Code_TbXIsarRel, GetType(Int64))
        MyCol.DefaultValue = 0
        Me.Columns.Add(MyCol)

        MyCol = New DataColumn(_Text_TbXIsarRel, GetType(String))
        MyCol.DefaultValue = ""
        Me.Columns.Add(MyCol)

        MyCol = New DataColumn(_Index_TbXIsarRel, GetType(String))
        MyCol.DefaultValue = ""
        Me.Columns.Add(MyCol)


    End Sub
    ''' <summary>
    ''' The match uses the exact logical name. An unlisted name falls through without a Return, so
    ''' the function yields 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXIsarRel : Return 18
            Case _Code_TbXIsarRel : Return 18
            Case _Text_TbXIsarRel : Return -1
            Case _Index_TbXIsarRel : Return -1
        End Select
    End Function

    ''' <summary>
    ''' The input is normalized with _FixFarsi_Hokm and lowered, then compared in order with logical
    ''' names, captions and short names. Lowering means the casing of the input does not matter.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXIsarRel.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXIsarRel.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXIsarRel.ToLower : Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXIsarRel.ToLower : Return ClsGlobal._FixFarsi_Hokm("جستجو")
            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXIsarRel
            Case ClsGlobal._FixFarsi_Hokm("کد") : Return _Code_TbXIsarRel
            Case ClsGlobal._FixFarsi_Hokm("شرح") : Return _Text_TbXIsarRel
            Case ClsGlobal._FixFarsi_Hokm("جستجو") : Return _Index_TbXIsarRel
            Case _Code_TbXIsarRel.Replace("_TbXIsarRel", "").ToLower : Return _Code_TbXIsarRel
            Case _Text_TbXIsarRel.Replace("_TbXIsarRel", "").ToLower : Return _Text_TbXIsarRel
            ' "Index_TbXIsarRel" minus its suffix, lowered, gives "index". Input "INDEX" therefore
            ' returns the full logical name.
            Case _Index_TbXIsarRel.Replace("_TbXIsarRel", "").ToLower : Return _Index_TbXIsarRel
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Exact-match map from logical to stored name, for example "Text_TbXIsarRel" to "Col2045".
    ''' Unlike _GetStringName, the input is not normalized or lowered, and a miss returns an empty
    ''' string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXIsarRel : Return _Col_ID_TbXIsarRel
            Case _Code_TbXIsarRel : Return _Col_Code_TbXIsarRel
            Case _Text_TbXIsarRel : Return _Col_Text_TbXIsarRel
            Case _Index_TbXIsarRel : Return _Col_Index_TbXIsarRel
        End Select
        Return String.Empty
    End Function
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Sql_Command As String = String.Empty

        Select Case _Var_Type_Value_Return_Select
            ' The ID is left out of both insert modes, so the list is "Col2044 , Col2045 ,
            ' Col2046".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                'Col2044
                _Sql_Command &= "Col2044 , " 'Code_TbXIsarRel
                'Col2045
                _Sql_Command &= "Col2045 , " 'Text_TbXIsarRel
                'Col2046
                _Sql_Command &= _Col_Index_TbXIsarRel 'Index_TbXIsarRel

            ' Stored names are passed with their logical names to the decrypt helper, and " , " is
            ' added after each wrapped column except the last.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                'Col2044
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXIsarRel, _Code_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2045
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXIsarRel, _Text_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2046
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXIsarRel, _Index_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Header
                _Sql_Command &= "ID_TbXIsarRel , "
                _Sql_Command &= "Code_TbXIsarRel , "
                _Sql_Command &= "Text_TbXIsarRel , "
                _Sql_Command &= _Index_TbXIsarRel

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Sql_Command &= "Tb96.ID_TbXIsarRel as ID_TbXIsarRel , "
                'Col2044
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb96.Code_TbXIsarRel", _Code_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2045
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb96.Text_TbXIsarRel", _Text_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2046
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb96.Index_TbXIsarRel", _Index_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' The columns keep their stored names, so the result does not match this DataTable's
            ' columns.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                'Col2043
                _Sql_Command &= "Tb96.Col2043 , "
                'Col2044
                _Sql_Command &= "Tb96.Col2044 , "
                'Col2045
                _Sql_Command &= "Tb96.Col2045 , "
                'Col2046
                _Sql_Command &= "Tb96.Col2046"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Sql_Command &= "Tb96.Col2043 as ID_TbXIsarRel , "
                _Sql_Command &= "Tb96.Col2044 as Code_TbXIsarRel , "
                _Sql_Command &= "Tb96.Col2045 as Text_TbXIsarRel , "
                _Sql_Command &= "Tb96.Col2046 as Index_TbXIsarRel"

            ' The ID is aliased plainly, while code, text and index are wrapped with their stored
            ' names and logical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                'Col2043
                _Sql_Command &= "Tb96.Col2043 as ID_TbXIsarRel , "
                'Col2044
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb96.Col2044", _Code_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2045
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb96.Col2045", _Text_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2046
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb96.Col2046", _Index_TbXIsarRel, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Sql_Command
    End Function
    ''' <summary>
    ''' Defaults of 0 for ID and -1 for code fall outside the values BuildTable's seed and column
    ''' default produce.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXIsarRel As Int64 = 0
        Public _Code_TbXIsarRel As Int64 = -1
        Public _Text_TbXIsarRel As String = String.Empty
        Public _Index_TbXIsarRel As String = String.Empty
    End Class


End Class
