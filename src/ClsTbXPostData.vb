''' <summary>
''' Defines table Tb102 as a DataTable of five columns and provides shared lookups between three
''' naming layers: logical names used as DataTable columns and SQL aliases, physical Col names used
''' in the database, and Persian captions. The constructor runs BuildTable to create the schema, and
''' GetMaxLength, _GetStringName and Get_ColumnName are keyed on the logical names. GetSqlCommand
''' builds comma-separated column lists for insert and select text, optionally routing each column
''' through _GetString_DecryptByPassPhrase. InfoTable holds one row's values as plain fields.
''' </summary>
Public Class ClsTbXPostData
    Inherits DataTable

    ''' <summary>پست سازمانی</summary>
    Public Const _TablesName As String = "Tb102"
    ''' <summary>شناسه</summary>
    Public Const _ID_TbXPost As String = "ID_TbXPost"
    ''' <summary>کد</summary>
    Public Const _Code_TbXPost As String = "Code_TbXPost"
    ''' <summary>شرح</summary>
    Public Const _Text_TbXPost As String = "Text_TbXPost"
    ''' <summary>جستجو</summary>
    Public Const _Index_TbXPost As String = "Index_TbXPost"
    ''' <summary>کد رسته شغلی </summary>
    Public Const _Rasteh_TbXPost As String = "Rasteh_TbXPost"

    ''' <summary>
    ''' Physical column names in the database; Get_ColumnName maps each logical name to one of
    ''' these, e.g. Text_TbXPost to Col2072.
    ''' </summary>
    Public Const _Col_ID_TbXPost As String = "Col2070"
    Public Const _Col_Code_TbXPost As String = "Col2071"
    Public Const _Col_Text_TbXPost As String = "Col2072"
    Public Const _Col_Index_TbXPost As String = "Col2073"
    Public Const _Col_Rasteh_TbXPost As String = "Col2074"


    Sub New()
        Call BuildTable()
    End Sub

    ''' <summary>
    ''' Adds the columns in the order ID, Code, Text, Index, Rasteh, which is the same order
    ''' GetSqlCommand lists them. Calling it a second time on the same instance fails, because
    ''' DataColumnCollection rejects a duplicate column name.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName

        Dim col As DataColumn

        ' Rows added without an ID are numbered locally, starting at 1 and rising by 1.
        col = New DataColumn(_ID_TbXPost, GetType(Int64))
        With col
            .AutoIncrement = True
            .AutoIncrementSeed = 1
            .AutoIncrementStep = 1
        End With
        Columns.Add(col)
        ' This is set after the ID column is added, because PrimaryKey may only name columns
        ' already in the table.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXPost)}

        col = New DataColumn(_Code_TbXPost, GetType(Int64))
        col.DefaultValue = 0
        Columns.Add(col)

        col = New DataColumn(_Text_TbXPost, GetType(String))
        col.DefaultValue = ""
        Columns.Add(col)

        col = New DataColumn(_Index_TbXPost, GetType(String))
        col.DefaultValue = ""
        Columns.Add(col)

        col = New DataColumn(_Rasteh_TbXPost, GetType(Int64))
        col.DefaultValue = 0
        Columns.Add(col)

    End Sub

    ''' <summary>
    ''' Returns 18 for the Int64 columns and -1 for the string columns. An unmatched name reaches
    ''' the end with no Return, so the result is 0, the Integer default.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _ID_TbXPost : Return 18
            Case _Code_TbXPost : Return 18
            Case _Text_TbXPost : Return -1
            Case _Index_TbXPost : Return -1
            Case _Rasteh_TbXPost : Return 18
        End Select
    End Function

    ''' <summary>
    ''' Works in both directions: a logical name returns its Persian caption, while a caption or a
    ''' short name without the _TbXPost suffix returns the logical name. Anything else returns an
    ''' empty string.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        ' Input is passed through _FixFarsi_Hokm and lowercased, so "TEXT_TBXPOST" matches the
        ' lowercased Text_TbXPost case.
        _ColumnName = _FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName
            Case _ID_TbXPost.ToLower : Return _FixFarsi_Hokm("سریال")
            Case _Code_TbXPost.ToLower : Return _FixFarsi_Hokm("کد")
            Case _Text_TbXPost.ToLower : Return _FixFarsi_Hokm("شرح")
            Case _Index_TbXPost.ToLower : Return _FixFarsi_Hokm("جستجو")
            Case _Rasteh_TbXPost.ToLower : Return _FixFarsi_Hokm("رسته")

            Case _FixFarsi_Hokm("سریال") : Return _ID_TbXPost
            Case _FixFarsi_Hokm("کد") : Return _Code_TbXPost
            Case _FixFarsi_Hokm("شرح") : Return _Text_TbXPost
            Case _FixFarsi_Hokm("جستجو") : Return _Index_TbXPost
            Case _FixFarsi_Hokm("رسته") : Return _Rasteh_TbXPost

            ' Short forms strip the suffix, so "Code" becomes "code" and returns Code_TbXPost. The
            ' ID has no short form, so "ID" reaches Case Else.
            Case _Code_TbXPost.Replace("_TbXPost", "").ToLower : Return _Code_TbXPost
            Case _Text_TbXPost.Replace("_TbXPost", "").ToLower : Return _Text_TbXPost
            Case _Index_TbXPost.Replace("_TbXPost", "").ToLower : Return _Index_TbXPost
            Case _Rasteh_TbXPost.Replace("_TbXPost", "").ToLower : Return _Rasteh_TbXPost

            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Unlike _GetStringName, the input is used as given, with no normalising or lowercasing, and
    ''' an unknown name returns an empty string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            Case _ID_TbXPost : Return _Col_ID_TbXPost
            Case _Code_TbXPost : Return _Col_Code_TbXPost
            Case _Text_TbXPost : Return _Col_Text_TbXPost
            Case _Index_TbXPost : Return _Col_Index_TbXPost
            Case _Rasteh_TbXPost : Return _Col_Rasteh_TbXPost

            Case Else : Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Returns only the column list for the chosen mode, not a whole statement. A mode with no case
    ''' here returns an empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Sql As String = String.Empty

        Select Case _Var_Type_Value_Return_Select
            ' Both insert modes omit the ID and give "Col2071 , Col2072 , Col2073 , Col2074"; only
            ' the select modes include it.
            Case _Type_Value_Return._Insert_Header, _Type_Value_Return._insert_Value
                _Sql = _Sql & _Col_Code_TbXPost & " , "
                _Sql = _Sql & _Col_Text_TbXPost & " , "
                _Sql = _Sql & _Col_Index_TbXPost & " , "
                _Sql &= _Col_Rasteh_TbXPost

            Case _Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_Col_Code_TbXPost, _Code_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_Col_Text_TbXPost, _Text_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_Col_Index_TbXPost, _Index_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= _GetString_DecryptByPassPhrase(_Col_Rasteh_TbXPost, _Rasteh_TbXPost, _TypeItem._Select_Hedear, False, "", False)

            Case _Type_Value_Return._Select_Header
                _Sql = _Sql & _ID_TbXPost & " , "
                _Sql = _Sql & _Code_TbXPost & " , "
                _Sql = _Sql & _Text_TbXPost & " , "
                _Sql = _Sql & _Index_TbXPost & " , "
                _Sql &= _Rasteh_TbXPost

            ' Qualifies the logical names, not the Col names, with the table name. Only the ID is
            ' passed through without _GetString_DecryptByPassPhrase.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Sql = _Sql & _TablesName & "." & _ID_TbXPost & " as " & _ID_TbXPost & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXPost, _Code_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXPost, _Text_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXPost, _Index_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Rasteh_TbXPost, _Rasteh_TbXPost, _TypeItem._Select_Hedear, False, "", False)

            Case _Type_Value_Return._Select_Source_Without_Caption
                _Sql = _Sql & _TablesName & "." & _Col_ID_TbXPost & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Code_TbXPost & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Text_TbXPost & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Index_TbXPost & " , "
                _Sql &= _TablesName & "." & _Col_Rasteh_TbXPost

            ' Aliases each physical column back to its logical name, e.g. "Tb102.Col2070 as
            ' ID_TbXPost", so the result columns share this DataTable's column names.
            Case _Type_Value_Return._Select_Source_By_Caption
                _Sql = _Sql & _TablesName & "." & _Col_ID_TbXPost & " as " & _ID_TbXPost & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Code_TbXPost & " as " & _Code_TbXPost & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Text_TbXPost & " as " & _Text_TbXPost & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Index_TbXPost & " as " & _Index_TbXPost & " , "
                _Sql &= _TablesName & "." & _Col_Rasteh_TbXPost & " as " & _Rasteh_TbXPost

            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Sql = _Sql & _TablesName & "." & _Col_ID_TbXPost & " as " & _ID_TbXPost & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXPost, _Code_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXPost, _Text_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbXPost, _Index_TbXPost, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Rasteh_TbXPost, _Rasteh_TbXPost, _TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Sql

    End Function

#Region " class InfoTable "
    ''' <summary>
    ''' Code and Rasteh start at -1 here, while BuildTable gives those columns a default of 0, so
    ''' the two defaults are not equal.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXPost As Int64 = 0
        Public _Code_TbXPost As Int64 = -1
        Public _Text_TbXPost As String = String.Empty
        Public _Index_TbXPost As String = String.Empty
        Public _Rasteh_TbXPost As Int64 = -1
    End Class

#End Region

End Class
