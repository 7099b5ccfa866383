''' <summary>
''' An in-memory table with four columns (Name, Code, ID, Index) describes a database table whose
''' stored columns have different names; the class maps between the two naming layers. The constants
''' hold both sets of names. Shared helpers turn one name form into another, translate logical names
''' to and from Persian captions, and build the comma-separated column lists that SQL insert and
''' select text is assembled from. Some modes wrap columns in expressions from
''' ClsGlobal._GetString_DecryptByPassPhrase. InfoTable carries one record's values outside a
''' DataRow.
''' </summary>
Public Class ClsTbPostData
    Inherits DataTable

    ''' <summary>
    ''' This is both the DataTable's TableName and the prefix for the qualified column references in
    ''' GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb40"

    ''' <summary>
    ''' The logical names are the DataTable column names and the aliases in select lists. The
    ''' constants at 12–15 are the matching stored database columns, and _AddColumns converts
    ''' between the two sets.
    ''' </summary>
    Public Const _Name_TbPost As String = "Name_TbPost"
    Public Const _Code_TbPost As String = "Code_TbPost"
    Public Const _ID_TbPost As String = "ID_TbPost"
    Public Const _Index_TbPost As String = "Index_TbPost"

    Public Const _Col_Name_TbPost As String = "Col396"
    Public Const _Col_Code_TbPost As String = "Col397"
    Public Const _Col_ID_TbPost As String = "Col398"
    Public Const _Col_Index_TbPost As String = "Col2122"

    ''' <summary>
    ''' The schema is built at construction, so new instances can take rows at once.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns.Add throws DuplicateNameException for a name the table already has, so this can run
    ''' only once per instance.
    ''' </summary>
    Public Sub _BuildTable()

        TableName = _TablesName

        Columns.Add(_Name_TbPost, GetType(String))
        ' Code and ID are Long, which fits the length of 18 that GetMaxLength gives for both.
        Columns.Add(_Code_TbPost, GetType(Long))
        Columns.Add(_ID_TbPost, GetType(Long))
        Columns.Add(_Index_TbPost, GetType(String))

    End Sub
    ''' <summary>
    ''' Lookups use logical names only. A stored column name or any other string matches no case, so
    ''' the function ends without a Return and yields Integer's default of 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName
            Case _ID_TbPost
                Return 18
            Case _Code_TbPost
                Return 18
            Case _Name_TbPost
                Return 4000
            Case _Index_TbPost
                Return 4000

        End Select
    End Function

    ''' <summary>
    ''' The lookup works in both directions. A logical name in any letter case returns its caption,
    ''' and a caption returns its logical name. Captions are passed through _FixFarsi_Hokm on both
    ''' sides, so they are compared in the same normalized form. ID has no caption, and any
    ''' unmatched input returns Nothing.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String

        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.ToLower)

        Select Case _Var_Str

            Case _Code_TbPost.ToLower
                Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Name_TbPost.ToLower
                Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbPost.ToLower
                Return ClsGlobal._FixFarsi_Hokm("جستجو")

            Case ClsGlobal._FixFarsi_Hokm("کد")
                Return _Code_TbPost
            Case ClsGlobal._FixFarsi_Hokm("شرح")
                Return _Name_TbPost
            Case ClsGlobal._FixFarsi_Hokm("جستجو")
                Return _Index_TbPost

        End Select

        Return Nothing

    End Function
    ''' <summary>
    ''' The lookup works both ways. For example, " Col397 " becomes "col397" and returns
    ''' "Code_TbPost", while "code_tbpost" returns "Col397". The two name sets do not overlap, so
    ''' the direction is never ambiguous.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String

        _Var_Str = _Var_Str.Trim.ToLower

        Select Case _Var_Str

            Case _Code_TbPost.ToLower
                Return _Col_Code_TbPost
            Case _Name_TbPost.ToLower
                Return _Col_Name_TbPost
            Case _ID_TbPost.ToLower
                Return _Col_ID_TbPost
            Case _Index_TbPost.ToLower
                Return _Col_Index_TbPost

            Case _Col_Code_TbPost.ToLower
                Return _Code_TbPost
            Case _Col_Name_TbPost.ToLower
                Return _Name_TbPost
            Case _Col_ID_TbPost.ToLower
                Return _ID_TbPost
            Case _Col_Index_TbPost.ToLower
                Return _Index_TbPost

        End Select

        Return Nothing

    End Function
    ''' <summary>
    ''' Only the column list is returned, with no SQL keywords. A mode not handled here returns an
    ''' empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        Dim _Var_SqlCommand As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' The insert list leaves out ID and uses the order Code, Name, Index, so any values
            ' list built with it must follow the same order.
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value

                _Var_SqlCommand &= _Col_Code_TbPost & " , "
                _Var_SqlCommand &= _Col_Name_TbPost & " , "
                _Var_SqlCommand &= _Col_Index_TbPost

            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbPost, _Code_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Name_TbPost, _Name_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbPost, _Index_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Logical names are used unqualified here.
            Case ClsGlobal._Type_Value_Return._Select_Header

                _Var_SqlCommand &= _ID_TbPost & " , "
                _Var_SqlCommand &= _Code_TbPost & " , "
                _Var_SqlCommand &= _Name_TbPost & " , "
                _Var_SqlCommand &= _Index_TbPost

            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase

                _Var_SqlCommand &= _TablesName & "." & _ID_TbPost & " as " & _ID_TbPost & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbPost, _Code_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Name_TbPost, _Name_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbPost, _Index_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                ' The stored names are kept, so the result columns come back as Col398, Col397 and
                ' so on rather than the logical names.
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbPost & " , "
                _Var_SqlCommand &= _TablesName & "." & _Col_Code_TbPost & " , "
                _Var_SqlCommand &= _TablesName & "." & _Col_Name_TbPost & " , "
                _Var_SqlCommand &= _TablesName & "." & _Col_Index_TbPost

            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                ' Each stored column is aliased to its logical name, giving for example
                ' "Tb40.Col398 as ID_TbPost", so result columns line up with the ones _BuildTable
                ' creates.
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbPost & " as " & _ID_TbPost & " , "
                _Var_SqlCommand &= _TablesName & "." & _Col_Code_TbPost & " as " & _Code_TbPost & " , "
                _Var_SqlCommand &= _TablesName & "." & _Col_Name_TbPost & " as " & _Name_TbPost & " , "
                _Var_SqlCommand &= _TablesName & "." & _Col_Index_TbPost & " as " & _Index_TbPost

            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                ' ID is aliased directly, and only Code, Name and Index go through the decrypt
                ' helper.
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbPost & " as " & _ID_TbPost & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbPost, _Code_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Name_TbPost, _Name_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbPost, _Index_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select

        Return _Var_SqlCommand

    End Function

    ''' <summary>
    ''' The defaults are -1 for Code, 0 for ID and empty strings for the text fields.
    ''' </summary>
    Public Class InfoTable
        Public _Name_TbPost As String = String.Empty
        Public _Code_TbPost As Integer = -1
        Public _ID_TbPost As Long = 0
        Public _Index_TbPost As String = String.Empty
    End Class
End Class
