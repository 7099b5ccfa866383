''' <summary>
''' Link table Tb114 pairing a post id with an xpost id. All three columns are typed Long, unlike
''' the string columns of the other tables.
''' </summary>
Public Class ClsTbMatch_Post_By_XpostData
    Inherits DataTable
    ''' <summary>
    ''' Name given to the table in BuildTable; the SQL fragments in _GetSqlCommand spell out the
    ''' same "Tb114" prefix as literal text rather than reading this constant.
    ''' </summary>
    Public Const _TablesName As String = "Tb114"

    Public Sub New()
        ' The schema is built once here, so a new instance already has its three columns.
        BuildTable()
    End Sub
    ''' <summary>
    ''' Adds the columns in the order ID_TbPost, ID_TbXPost, then the row id. A second call on the
    ''' same instance would try to add the same column names again, which DataTable rejects with an
    ''' exception.
    ''' </summary>
    Public Sub BuildTable()
        With Me
            .TableName = _TablesName
            Dim DC_ID_TbPost As New DataColumn(_ID_TbPost, GetType(Long))
            .Columns.Add(DC_ID_TbPost)

            Dim DC_ID_TbXPost As New DataColumn(_ID_TbXPost, GetType(Long))
            .Columns.Add(DC_ID_TbXPost)

            ' Nulls are allowed on the row id, so rows can be built before the database assigns
            ' one.
            Dim DC_ID_TbMatch_Post_By_Xpost As New DataColumn(_ID_TbMatch_Post_By_Xpost, GetType(Long))
            DC_ID_TbMatch_Post_By_Xpost.AllowDBNull = True
            .Columns.Add(DC_ID_TbMatch_Post_By_Xpost)
        End With
    End Sub
    '-------------------- Constans ------------------------
    Public Const _ID_TbMatch_Post_By_Xpost As String = "ID_TbMatch_Post_By_Xpost"
    Public Const _ID_TbPost As String = "ID_TbPost"
    Public Const _ID_TbXPost As String = "ID_TbXPost"

    '-----------------------------------------------------
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        ' Each of the three known names gives 18. Any other name falls out of the Select with no
        ' Return, so the function gives Integer's default, 0.
        Select Case _ColumnName
            Case _ID_TbMatch_Post_By_Xpost
                Return 18
            Case _ID_TbPost
                Return 18
            Case _ID_TbXPost
                Return 18
        End Select
    End Function
    '-----------------------------------------------------
    Public Const _Col_ID_TbMatch_Post_By_Xpost As String = "Col2124"
    ''' <summary>
    ''' Stored column codes used in the SQL text, paired with the logical names above through
    ''' Get_ColumnName.
    ''' </summary>
    Public Const _Col_ID_TbPost As String = "Col2125"
    Public Const _Col_ID_TbXPost As String = "Col2126"

    '-----------------------------------------------------
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        ' Maps a logical name to its stored code, for example "ID_TbPost" to "Col2125".
        Select Case _ColumnName
            Case _ID_TbMatch_Post_By_Xpost
                Return _Col_ID_TbMatch_Post_By_Xpost
            Case _ID_TbPost
                Return _Col_ID_TbPost
            Case _ID_TbXPost
                Return _Col_ID_TbXPost
        End Select
        ' An unknown name gives an empty string instead of an exception, so callers must check for
        ' it.
        Return String.Empty
    End Function
    '-----------------------------------------------------
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' A type value that matches none of the cases below leaves this empty, and the empty
        ' string is returned.
        Dim _Out_Str As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Only the two link codes are listed, in the order Col2125, Col2126. The row id is
            ' left out of the insert list, so any values supplied with it must follow this order.
            Case ClsGlobal._Type_Value_Return._insert_Value

                _Out_Str += _Col_ID_TbPost + ","

                _Out_Str += _Col_ID_TbXPost

            ' Uses the logical names as the column names, where the other select cases use the Col
            ' codes.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Out_Str += "Tb114.ID_TbMatch_Post_By_Xpost,"
                _Out_Str += "Tb114.ID_TbPost,"
                _Out_Str += "Tb114.ID_TbXPost"

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' Only the two link columns go through passphrase decryption. The row id is read
                ' as stored.
                _Out_Str += "Tb114.Col2124 as ID_TbMatch_Post_By_Xpost,"

                ' The helper gets the stored code and the logical name to use as the alias. The
                ' comma is added here because the helper's text is joined directly.
                _Out_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb114.Col2125", ClsTbMatch_Post_By_XpostData._ID_TbPost, _
                                                         ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","


                _Out_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb114.Col2126", ClsTbMatch_Post_By_XpostData._ID_TbXPost, _
                                                         ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Plain stored codes with no aliases, so result columns carry the Col names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _Out_Str += "Tb114.Col2124,"
                _Out_Str += "Tb114.Col2125,"
                _Out_Str += "Tb114.Col2126"

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                ' No Tb114 prefix here, so this list only fits a query in which these column codes
                ' are unambiguous.
                _Out_Str += "Col2124 as ID_TbMatch_Post_By_Xpost,"
                _Out_Str += "Col2125 as ID_TbPost,"
                _Out_Str += "Col2126 as ID_TbXPost"
            ' Produces the same text as _Select_Header_By_DecryptByPassPhrase.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                _Out_Str += "Tb114.Col2124 as ID_TbMatch_Post_By_Xpost,"

                _Out_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb114.Col2125", ClsTbMatch_Post_By_XpostData._ID_TbPost, _
                                                         ClsGlobal._TypeItem._Select_Hedear, False, "", False) + ","


                _Out_Str += ClsGlobal._GetString_DecryptByPassPhrase("Tb114.Col2126", ClsTbMatch_Post_By_XpostData._ID_TbXPost, _
                                                         ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select
        Return _Out_Str
    End Function
    ''' <summary>
    ''' Plain holder for one row's values. Its fields start at 0 and cannot hold a null, unlike the
    ''' nullable row id column.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbMatch_Post_By_Xpost As Long = 0
        Public _ID_TbPost As Long = 0
        Public _ID_TbXPost As Long = 0


    End Class
End Class
