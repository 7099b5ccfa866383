''' <summary>
''' Defines an in-memory DataTable named Tb94 with an auto-numbered Int64 key, an Int64 code column
''' and a string text column. Shared helpers translate between three kinds of names: logical names
''' that name the DataTable columns, stored names such as Col2037, and localized captions passed
''' through ClsGlobal._FixFarsi_Hokm. GetSqlCommand emits comma-separated column lists for insert
''' and select statements. InfoTable holds one row's values as plain fields.
''' </summary>
Public Class ClsTbXIncScreenData
    Inherits DataTable

    Public Const _TablesName As String = "Tb94"
    Public Const _ID_TbXIncScreen As String = "ID_TbXIncScreen"
    Public Const _Code_TbXIncScreen As String = "Code_TbXIncScreen"
    Public Const _Text_TbXIncScreen As String = "TeXt_TbXIncScreen"

    'Col0=ID_TbXIncScreen
    Public Const _Col_ID_TbXIncScreen As String = "Col2036"
    Public Const _Col_Code_TbXIncScreen As String = "Col2037"
    Public Const _Col_Text_TbXIncScreen As String = "Col2038"

    Public Sub New()
        BuildTable()
    End Sub
    Public Sub BuildTable()

        Me.TableName = _TablesName

        Dim MyCol As DataColumn

        ' Each new row gets the next ID without the caller setting it, so the first row added gets
        ' 1 and the second gets 2.
        MyCol = New DataColumn(_ID_TbXIncScreen, GetType(Int64))
        MyCol.AutoIncrement = True
        MyCol.AutoIncrementSeed = 1
        MyCol.AutoIncrementStep = 1
        Me.Columns.Add(MyCol)

        ' This runs after the ID column is added because Columns(_ID_TbXIncScreen) must already
        ' exist; after this, a row with a repeated ID breaks the key constraint.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXIncScreen)}

        MyCol = New DataColumn(_Code_TbXIncScreen, GetType(Int64))
        MyCol.DefaultValue = 0
        Me.Columns.Add(MyCol)

        MyCol = New DataColumn(_Text_TbXIncScreen, GetType(String))
        MyCol.DefaultValue = ""
        Me.Columns.Add(MyCol)


    End Sub
    ''' <summary>
    ''' The match is on the exact logical name. Any other name falls off the Select, so the function
    ''' returns Integer's default of 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbXIncScreen : Return 18
            Case _Code_TbXIncScreen : Return 18
            Case _Text_TbXIncScreen : Return -1
        End Select
    End Function
    ''' <summary>
    ''' Works both ways: a logical name yields its caption, and a caption or short name yields the
    ''' logical name. The input is normalized and lowered first, and the logical names are lowered
    ''' too, so "ID_TBXINCSCREEN" still matches.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            Case _ID_TbXIncScreen.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXIncScreen.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXIncScreen.ToLower : Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXIncScreen
            Case ClsGlobal._FixFarsi_Hokm("کد") : Return _Code_TbXIncScreen
            Case ClsGlobal._FixFarsi_Hokm("شرح") : Return _Text_TbXIncScreen
            ' Short names are logical names with the table suffix removed, then lowered, so input
            ' "Text" returns "TeXt_TbXIncScreen". The ID column has no short form and falls
            ' through to the empty result.
            Case _Code_TbXIncScreen.Replace("_TbXIncScreen", "").ToLower : Return _Code_TbXIncScreen
            Case _Text_TbXIncScreen.Replace("_TbXIncScreen", "").ToLower : Return _Text_TbXIncScreen
        End Select
        Return String.Empty
    End Function
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXIncScreen : Return _Col_ID_TbXIncScreen
            Case _Code_TbXIncScreen : Return _Col_Code_TbXIncScreen
            Case _Text_TbXIncScreen : Return _Col_Text_TbXIncScreen
        End Select
        Return String.Empty
    End Function
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Sql_Command As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Both insert modes give the same list and leave out the ID column, producing "Col2037
            ' , Col2038".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                'Col2037
                _Sql_Command &= "Col2037 , " 'Code_TbXIncScreen
                'Col2038
                _Sql_Command &= _Col_Text_TbXIncScreen 'Text_TbXIncScreen

            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                'Col2037
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXIncScreen, _Code_TbXIncScreen, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2038
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXIncScreen, _Text_TbXIncScreen, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            Case ClsGlobal._Type_Value_Return._Select_Header
                _Sql_Command &= "ID_TbXIncScreen , "
                _Sql_Command &= "Code_TbXIncScreen , "
                _Sql_Command &= _Text_TbXIncScreen

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Sql_Command &= "Tb94.ID_TbXIncScreen as ID_TbXIncScreen , "
                'Col2037
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb94.Code_TbXIncScreen", _Code_TbXIncScreen, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2038
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb94.TeXt_TbXIncScreen", _Text_TbXIncScreen, ClsGlobal._TypeItem._Select_Hedear, False, "", False)


            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                'Col2036
                _Sql_Command &= "Tb94.Col2036 , "
                'Col2037
                _Sql_Command &= "Tb94.Col2037 , "
                'Col2038
                _Sql_Command &= "Tb94.Col2038"

            ' Aliases stored columns to logical names, for example "Tb94.Col2036 as
            ' ID_TbXIncScreen", so the result's column names match BuildTable's columns.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Sql_Command &= "Tb94.Col2036 as ID_TbXIncScreen , "
                _Sql_Command &= "Tb94.Col2037 as Code_TbXIncScreen , "
                _Sql_Command &= "Tb94.Col2038 as TeXt_TbXIncScreen"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                'Col2036
                _Sql_Command &= "Tb94.Col2036 as ID_TbXIncScreen , "
                'Col2037
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb94.Col2037", _Code_TbXIncScreen, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                'Col2038
                _Sql_Command &= ClsGlobal._GetString_DecryptByPassPhrase("Tb94.Col2038", _Text_TbXIncScreen, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        ' An enum value that is not listed leaves the string empty.
        Return _Sql_Command
    End Function
    ''' <summary>
    ''' The default ID of 0 is below the table's seed of 1, and the default code of -1 differs from
    ''' the column default of 0.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXIncScreen As Int64 = 0
        Public _Code_TbXIncScreen As Int64 = -1
        Public _Text_TbXIncScreen As String = String.Empty
    End Class


End Class
