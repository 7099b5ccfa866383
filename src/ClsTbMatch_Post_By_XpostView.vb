''' <summary>
''' Defines an in-memory DataTable schema for rows that pair a TbPost record with a TbXPost record,
''' along with a shared builder for the matching SQL select-column list. The constructor builds the
''' schema once. Its column names are the same aliases the aliased query variants produce, so rows
''' selected with those variants map onto this table by name. InfoTable carries only the three
''' identifiers of one pairing. _GetSqlCommand returns a column list, not a full statement, so the
''' caller must supply a FROM clause that provides the Tb114, Tb40 and Tb102 aliases wherever a
''' variant uses them.
''' </summary>
Public Class ClsTbMatch_Post_By_XpostView
    Inherits DataTable

    Public Const _TablesName As String = "TbMatch_Post_By_XpostView"

    Sub New()
        ' BuildTable must run only once per instance, because Columns.Add throws if a column with
        ' the same name already exists.
        BuildTable()
    End Sub

    Sub BuildTable()
        TableName = _TablesName
        Dim column As New DataColumn("ID_TbPost", GetType(Long))
        Columns.Add(column)
        column = New DataColumn("Code_TbPost", GetType(Long))
        Columns.Add(column)
        column = New DataColumn("Name_TbPost", GetType(String))
        Columns.Add(column)
        column = New DataColumn("ID_TbXPost", GetType(Long))
        Columns.Add(column)
        column = New DataColumn("Code_TbXPost", GetType(Long))
        Columns.Add(column)
        column = New DataColumn("Text_TbXPost", GetType(String))
        Columns.Add(column)
        column = New DataColumn("ID_TbMatch_Post_By_Xpost", GetType(Long))
        ' Only the link id is marked nullable explicitly, but DataColumn already defaults
        ' AllowDBNull to True, so every column here accepts DBNull.
        column.AllowDBNull = True
        Columns.Add(column)
    End Sub


    Public Class InfoTable
        Public _ID_TbMatch_Post_By_Xpost As Long = 0
        Public _ID_TbPost As Long = 0
        Public _ID_TbXPost As Long = 0

    End Class

    ''' <summary>
    ''' Returns comma-separated columns with no SELECT keyword and no trailing comma. Any enum value
    ''' not matched by the five cases returns an empty string.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Query As String = String.Empty

        Select Case _Var_Type_Value_Return_Select
            Case _Type_Value_Return._Select_Header
                _Query &= "Tb114.ID_TbMatch_Post_By_Xpost,"
                _Query &= "Tb114.ID_TbPost,"
                _Query &= "Tb40.Code_TbPost,"
                _Query &= "Tb40.Name_TbPost,"
                _Query &= "Tb114.ID_TbXPost,"
                _Query &= "Tb102.Code_TbXPost,"
                _Query &= "Tb102.Text_TbXPost"

            ' Each protected column is passed to _GetString_DecryptByPassPhrase together with the
            ' alias it should appear under, while the link id Col2124 is selected unchanged.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Query &= "Tb114.Col2124 as ID_TbMatch_Post_By_Xpost,"
                _Query &= _GetString_DecryptByPassPhrase("Tb114.Col2125", "ID_TbPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb40.Col397", "Code_TbPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb40.Col396", "Name_TbPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb114.Col2126", "ID_TbXPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb102.Col2071", "Code_TbXPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb102.Col2072", "Text_TbXPost", _TypeItem._Select_Hedear)

            ' The raw Tb114 columns come back without aliases, so their result names do not match
            ' this table's column names.
            Case _Type_Value_Return._Select_Source_Without_Caption
                _Query &= "Tb114.Col2124,"
                _Query &= "Tb114.Col2125,"
                _Query &= "Tb114.Col2126"

            ' The names are unqualified, so the caller's FROM clause must make each of Col2124,
            ' Col2125, Col397, Col396, Col2126, Col2071 and Col2072 resolve to a single table.
            Case _Type_Value_Return._Select_Source_By_Caption
                _Query &= "Col2124 as ID_TbMatch_Post_By_Xpost,"
                _Query &= "Col2125 as ID_TbPost,"
                _Query &= "Col397 as Code_TbPost,"
                _Query &= "Col396 as Name_TbPost,"
                _Query &= "Col2126 as ID_TbXPost,"
                _Query &= "Col2071 as Code_TbXPost,"
                _Query &= "Col2072 as Text_TbXPost"

            ' Produces exactly the same text as the _Select_Header_By_DecryptByPassPhrase case.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Query &= "Tb114.Col2124 as ID_TbMatch_Post_By_Xpost,"
                _Query &= _GetString_DecryptByPassPhrase("Tb114.Col2125", "ID_TbPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb40.Col397", "Code_TbPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb40.Col396", "Name_TbPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb114.Col2126", "ID_TbXPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb102.Col2071", "Code_TbXPost", _TypeItem._Select_Hedear) & ","
                _Query &= _GetString_DecryptByPassPhrase("Tb102.Col2072", "Text_TbXPost", _TypeItem._Select_Hedear)

        End Select

        Return _Query
    End Function

End Class
