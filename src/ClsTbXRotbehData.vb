''' <summary>
''' Describes one four-column lookup table twice: as an in-memory DataTable, and as the SQL
''' column-list fragments used against its stored form. The constructor runs BuildTable, which
''' creates the columns under their logical names. Get_ColumnName maps each logical name to the
''' physical column name used in SQL. _GetStringName translates between logical names, short names
''' and Persian captions. GetSqlCommand joins these names into comma-separated lists for insert and
''' select statements, in plain, aliased or ClsGlobal._GetString_DecryptByPassPhrase-wrapped form,
''' and InfoTable holds one row as plain fields.
''' </summary>
Public Class ClsTbXRotbehData
    Inherits DataTable
    ''' <summary>
    ''' Used both as the DataTable's TableName and as the qualifier in the select lists, as in
    ''' "Tb107.Col2091".
    ''' </summary>
    Public Const _TablesName As String = "Tb107"

    ''' <summary>
    ''' Logical names serve as the DataTable's column names and as the aliases that select lists
    ''' give to the physical columns.
    ''' </summary>
    Public Const _ID_TbXRotbeh As String = "ID_TbXRotbeh"
    Public Const _Code_TbXRotbeh As String = "Code_TbXRotbeh"
    Public Const _Text_TbXRotbeh As String = "Text_TbXRotbeh"
    Public Const _Index_TbXRotbeh As String = "Index_TbXRotbeh"

    ''' <summary>
    ''' Physical column names, paired one-to-one with the logical names above through
    ''' Get_ColumnName.
    ''' </summary>
    Public Const _Col_ID_TbXRotbeh As String = "Col2091"
    Public Const _Col_Code_TbXRotbeh As String = "Col2093"
    Public Const _Col_Text_TbXRotbeh As String = "Col2094"
    Public Const _Col_Index_TbXRotbeh As String = "Col2095"

    ''' <summary>
    ''' The columns exist as soon as the object is constructed, so rows can be added straight away.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Adds to Me.Columns, so a second call on the same instance throws on the duplicate column
    ''' name; only the constructor calls it here.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName
        ' ID auto-increments from seed 1 in steps of 1, so rows added without an ID get 1, 2, 3 in
        ' turn. The column is added before it is made the primary key, because a key column must
        ' already belong to this table.
        Dim Col As New DataColumn(_ID_TbXRotbeh, GetType(Int64)) : With Col
            .AutoIncrement = True : .AutoIncrementSeed = 1 : .AutoIncrementStep = 1 : End With : Me.Columns.Add(Col) : Me.PrimaryKey = {Me.Columns(_ID_TbXRotbeh)}

        ' Rows added without values get code 0 and empty text and index.
        Col = New DataColumn(_Code_TbXRotbeh, GetType(Int64)) : With Col
            .DefaultValue = 0 : End With : Me.Columns.Add(Col)
        Col = New DataColumn(_Text_TbXRotbeh, GetType(String)) : With Col
            .DefaultValue = "" : End With : Me.Columns.Add(Col)
        Col = New DataColumn(_Index_TbXRotbeh, GetType(String)) : With Col
            .DefaultValue = "" : End With : Me.Columns.Add(Col)
    End Sub
    ''' <summary>
    ''' Returns 18 for the two Int64 columns and -1 for the two string columns. A name matching no
    ''' case falls through and returns 0, the Integer default.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _ID_TbXRotbeh : Return 18
            Case _Code_TbXRotbeh : Return 18
            Case _Text_TbXRotbeh : Return -1
            Case _Index_TbXRotbeh : Return -1

        End Select
    End Function
    ''' <summary>
    ''' The input goes through _FixFarsi_Hokm and is then lowercased, so logical and short names
    ''' match in any letter case. Example: "Code" becomes "code", which equals "Code_TbXRotbeh" with
    ''' its suffix removed and lowercased, so the result is "Code_TbXRotbeh". A bare "id" has no
    ''' short-name case and, like any unmatched input, returns an empty string.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            '----------------------------------------------------------------------
            Case _ID_TbXRotbeh.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXRotbeh.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXRotbeh.ToLower : Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXRotbeh.ToLower : Return ClsGlobal._FixFarsi_Hokm("جستجو")
            '----------------------------------------------------------------------
            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXRotbeh
            Case ClsGlobal._FixFarsi_Hokm("کد") : Return _Code_TbXRotbeh
            Case ClsGlobal._FixFarsi_Hokm("شرح") : Return _Text_TbXRotbeh
            Case ClsGlobal._FixFarsi_Hokm("جستجو") : Return _Index_TbXRotbeh
            '----------------------------------------------------------------------
            Case _Code_TbXRotbeh.Replace("_TbXRotbeh", "").ToLower : Return _Code_TbXRotbeh
            Case _Text_TbXRotbeh.Replace("_TbXRotbeh", "").ToLower : Return _Text_TbXRotbeh
            Case _Index_TbXRotbeh.Replace("_TbXRotbeh", "").ToLower : Return _Index_TbXRotbeh
            '----------------------------------------------------------------------
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' Unlike _GetStringName, the input is not lowercased here, so pass the logical name spelled as
    ''' in the constants; anything else returns an empty string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            '----------------------------------------------------------------------
            Case _ID_TbXRotbeh : Return _Col_ID_TbXRotbeh
            Case _Code_TbXRotbeh : Return _Col_Code_TbXRotbeh
            Case _Text_TbXRotbeh : Return _Col_Text_TbXRotbeh
            Case _Index_TbXRotbeh : Return _Col_Index_TbXRotbeh
            '----------------------------------------------------------------------
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Builds only the column list, with no SELECT or INSERT keywords, for the requested form; an
    ''' enum value not handled below returns an empty string.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Str_ As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' ID is left out of both insert kinds, so an insert built from this list supplies no
            ' ID value. Both kinds give the same text, "Col2093 , Col2094 , Col2095".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _Str_ &= _Col_Code_TbXRotbeh & " , "
                _Str_ &= _Col_Text_TbXRotbeh & " , "
                _Str_ &= _Col_Index_TbXRotbeh
            ' Each physical column is passed to the decrypt helper together with its logical name,
            ' and the returned fragments are joined with " , ".
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXRotbeh, _Code_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXRotbeh, _Text_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXRotbeh, _Index_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Bare logical names with no table qualifier, matching this DataTable's own column
            ' names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Str_ &= _ID_TbXRotbeh & " , "
                _Str_ &= _Code_TbXRotbeh & " , "
                _Str_ &= _Text_TbXRotbeh & " , "
                _Str_ &= _Index_TbXRotbeh

            ' Qualifies the logical names rather than the Col names with the table name, as in
            ' Tb107.Code_TbXRotbeh. ID is aliased as is, while the other three columns go through
            ' the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Str_ &= _TablesName & "." & _ID_TbXRotbeh & " as " & _ID_TbXRotbeh & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXRotbeh, _Code_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXRotbeh, _Text_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXRotbeh, _Index_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Gives "Tb107.Col2091 , Tb107.Col2093 , Tb107.Col2094 , Tb107.Col2095".
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str_ &= _TablesName & "." & _Col_ID_TbXRotbeh & " , "
                _Str_ &= _TablesName & "." & _Col_Code_TbXRotbeh & " , "
                _Str_ &= _TablesName & "." & _Col_Text_TbXRotbeh & " , "
                _Str_ &= _TablesName & "." & _Col_Index_TbXRotbeh
            ' Aliases each physical column back to its logical name, as in "Tb107.Col2093 as
            ' Code_TbXRotbeh", so the result columns carry this DataTable's column names.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str_ &= _TablesName & "." & _Col_ID_TbXRotbeh & " as " & _ID_TbXRotbeh & " , "
                _Str_ &= _TablesName & "." & _Col_Code_TbXRotbeh & " as " & _Code_TbXRotbeh & " , "
                _Str_ &= _TablesName & "." & _Col_Text_TbXRotbeh & " as " & _Text_TbXRotbeh & " , "
                _Str_ &= _TablesName & "." & _Col_Index_TbXRotbeh & " as " & _Index_TbXRotbeh
            ' Uses the same aliases as the captioned form, but code, text and index come through
            ' the decrypt helper.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Str_ &= _TablesName & "." & _Col_ID_TbXRotbeh & " as " & _ID_TbXRotbeh & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXRotbeh, _Code_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXRotbeh, _Text_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbXRotbeh, _Index_TbXRotbeh, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Str_
    End Function

    ''' <summary>
    ''' ذخیره سازی در کلاس
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' An unfilled InfoTable has ID 0 and code -1, whereas a new DataTable row gets an
        ''' auto-increment ID and code 0.
        ''' </summary>
        Public _ID_TbXRotbeh As Int64 = 0
        Public _Code_TbXRotbeh As Int64 = -1
        Public _Text_TbXRotbeh As String = String.Empty
        Public _Index_TbXRotbeh As String = String.Empty

        Public Sub New()

        End Sub
    End Class
End Class
