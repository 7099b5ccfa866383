''' <summary>
''' Two DataTable subclasses each describe one database table by pairing caption names, which become
''' the DataTable's column names, with physical column codes stored in the database. Each
''' constructor builds the columns at once, so a new instance is ready to receive rows. Shared
''' functions translate between caption names, codes and display labels, and build comma-separated
''' column lists for SQL text. The first class selects its list with ClsGlobal._Type_Value_Return
''' and can route columns through ClsGlobal._GetString_DecryptByPassPhrase. The second class has a
''' single aliased select list.
''' </summary>
Public Class ClsTBSakhtiKarPostData
    Inherits DataTable

#Region "Info Table"

    ''' <summary>
    ''' Holds one row's values as plain public fields; nothing in this class reads or writes them.
    ''' </summary>
    Class InfoTable
        Public _ID_TBSakhtiKarPost As Long = 0
        Public _ID_TbPost As Long = 0
        Public _Value_TbSakhtiKarPost As Long = 0
        ''' <summary>
        ''' The two date fields have no initializer, so they start at the Long default of 0, like
        ''' the fields set to 0 explicitly.
        ''' </summary>
        Public _DateStart_TbSakhtiKarPost As Long
        Public _DateEnd_TbSakhtiKarPost As Long
        Public _Type_TbSakhtiKarPost As Long = 0
        Public _Update_Value_TbSakhtiKarPost As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

#End Region

    ''' <summary>
    ''' Qualifies every column in the select lists below, for example "Tb72.Col881".
    ''' </summary>
    Public Const _TablesName As String = "Tb72"

    ''' <summary>
    ''' Caption names are used as DataTable column names in BuildTable and as aliases in the aliased
    ''' select lists.
    ''' </summary>
    Public Const _ID_TBSakhtiKarPost As String = "ID_TBSakhtiKarPost"
    Public Const _ID_TbPost As String = "ID_TbPost"
    Public Const _Value_TbSakhtiKarPost As String = "Value_TbSakhtiKarPost"
    Public Const _DateStart_TbSakhtiKarPost As String = "DateStart_TbSakhtiKarPost"
    Public Const _DateEnd_TbSakhtiKarPost As String = "DateEnd_TbSakhtiKarPost"
    Public Const _Type_TbSakhtiKarPost As String = "Type_TbSakhtiKarPost"

    ''' <summary>
    ''' Each physical code pairs with the caption constant that has the same suffix; Get_ColumnName
    ''' and _AddColumns apply that pairing.
    ''' </summary>
    Public Const _Col_ID_TBSakhtiKarPost As String = "Col880"
    Public Const _Col_ID_TbPost As String = "Col881"
    Public Const _Col_Value_TbSakhtiKarPost As String = "Col882"
    Public Const _Col_DateStart_TbSakhtiKarPost As String = "Col883"
    Public Const _Col_DateEnd_TbSakhtiKarPost As String = "Col884"
    Public Const _Col_Type_TbSakhtiKarPost As String = "Col2159"
    ''' <summary>
    ''' Builds the columns in the constructor, so every instance starts with six columns and no
    ''' rows.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        BuildTable()

    End Sub



    ''' <summary>
    ''' Columns.Add with only a name creates String columns, so IDs, values and dates are held as
    ''' text. A second call would try to add existing names again, which DataColumnCollection
    ''' rejects.
    ''' </summary>
    Public Sub BuildTable()


        TableName = _TablesName


        Columns.Add(_ID_TBSakhtiKarPost)
        Columns.Add(_ID_TbPost)
        Columns.Add(_Value_TbSakhtiKarPost)
        Columns.Add(_DateStart_TbSakhtiKarPost)
        Columns.Add(_DateEnd_TbSakhtiKarPost)
        Columns.Add(_Type_TbSakhtiKarPost)

    End Sub

    ''' <summary>
    ''' IDs, value and type allow 18 characters and the two dates allow 8. An unmatched name reaches
    ''' End Function without a Return, so the Integer default 0 comes back.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer

        Select Case _ColumnName

            Case _ID_TbPost : Return 18
            Case _Value_TbSakhtiKarPost : Return 18
            Case _ID_TBSakhtiKarPost : Return 18

            Case _DateStart_TbSakhtiKarPost : Return 8
            Case _DateEnd_TbSakhtiKarPost : Return 8
            Case _Type_TbSakhtiKarPost : Return 18

        End Select
    End Function

    ''' <summary>
    ''' Caption name to physical code; an unknown name returns String.Empty.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName

            Case _ID_TBSakhtiKarPost : Return _Col_ID_TBSakhtiKarPost
            Case _ID_TbPost : Return _Col_ID_TbPost
            Case _Value_TbSakhtiKarPost : Return _Col_Value_TbSakhtiKarPost

            Case _DateStart_TbSakhtiKarPost : Return _Col_DateStart_TbSakhtiKarPost
            Case _DateEnd_TbSakhtiKarPost : Return _Col_DateEnd_TbSakhtiKarPost
            Case _Type_TbSakhtiKarPost : Return _Col_Type_TbSakhtiKarPost

        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Same mapping as Get_ColumnName, but a miss returns Nothing, so callers must test for Nothing
    ''' rather than an empty string.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String

        Select Case _str
            Case _ID_TbPost : Return _Col_ID_TbPost
            Case _ID_TBSakhtiKarPost : Return _Col_ID_TBSakhtiKarPost
            Case _Value_TbSakhtiKarPost : Return _Col_Value_TbSakhtiKarPost
            Case _DateStart_TbSakhtiKarPost : Return _Col_DateStart_TbSakhtiKarPost
            Case _DateEnd_TbSakhtiKarPost : Return _Col_DateEnd_TbSakhtiKarPost
            Case _Type_TbSakhtiKarPost : Return _Col_Type_TbSakhtiKarPost

        End Select

        Return Nothing
    End Function
    ''' <summary>
    ''' Concatenates one column list chosen by the enum value. An enum value with no Case leaves the
    ''' string empty.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String

        Dim _String As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Lists five codes without the ID column; the _insert_Value list carries the same five
            ' plus the ID code as a sixth entry at the end.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                _String &= _Col_ID_TbPost & ","
                _String &= _Col_Value_TbSakhtiKarPost & ","
                _String &= _Col_DateStart_TbSakhtiKarPost & ","
                _String &= _Col_DateEnd_TbSakhtiKarPost & ","
                _String &= _Col_Type_TbSakhtiKarPost


            Case ClsGlobal._Type_Value_Return._insert_Value

                _String &= _Col_ID_TbPost & ","
                _String &= _Col_Value_TbSakhtiKarPost & ","
                _String &= _Col_DateStart_TbSakhtiKarPost & ","
                _String &= _Col_DateEnd_TbSakhtiKarPost & ","
                _String &= _Col_Type_TbSakhtiKarPost & ","
                _String &= _Col_ID_TBSakhtiKarPost

            ' Uses caption names instead of codes, giving
            ' "Tb72.ID_TBSakhtiKarPost,Tb72.ID_TbPost,...", with the ID first.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _String &= _TablesName & "." & _ID_TBSakhtiKarPost & ","
                _String &= _TablesName & "." & _ID_TbPost & ","
                _String &= _TablesName & "." & _Value_TbSakhtiKarPost & ","

                _String &= _TablesName & "." & _DateStart_TbSakhtiKarPost & ","
                _String &= _TablesName & "." & _DateEnd_TbSakhtiKarPost & ","
                _String &= _TablesName & "." & _Type_TbSakhtiKarPost

            ' Wraps each non-ID column, qualified by its caption name, in
            ' ClsGlobal._GetString_DecryptByPassPhrase and passes the caption as the second
            ' argument. The ID is appended unwrapped.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPost, _ID_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Value_TbSakhtiKarPost, _Value_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DateStart_TbSakhtiKarPost, _DateStart_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DateEnd_TbSakhtiKarPost, _DateEnd_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_TbSakhtiKarPost, _Type_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                ' The ID is always appended last, so the comma after each wrapped entry never
                ' trails the list.
                _String &= _TablesName & "." & _Col_ID_TBSakhtiKarPost & " as " & _ID_TBSakhtiKarPost

            ' Physical codes without aliases, ID last, so result columns are named by code, not by
            ' caption.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption

                _String &= _TablesName & "." & _Col_ID_TbPost & ","
                _String &= _TablesName & "." & _Col_Value_TbSakhtiKarPost & ","

                _String &= _TablesName & "." & _Col_DateStart_TbSakhtiKarPost & ","
                _String &= _TablesName & "." & _Col_DateEnd_TbSakhtiKarPost & ","
                _String &= _TablesName & "." & _Col_Type_TbSakhtiKarPost & ","

                _String &= _TablesName & "." & _Col_ID_TBSakhtiKarPost
            ' Aliases each code to its caption, so the result's column names match the column
            ' names BuildTable gave this DataTable.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption

                _String &= _TablesName & "." & _Col_ID_TbPost & " as " & _ID_TbPost & ","
                _String &= _TablesName & "." & _Col_Value_TbSakhtiKarPost & " as " & _Value_TbSakhtiKarPost & ","

                _String &= _TablesName & "." & _Col_DateStart_TbSakhtiKarPost & " as " & _DateStart_TbSakhtiKarPost & ","
                _String &= _TablesName & "." & _Col_DateEnd_TbSakhtiKarPost & " as " & _DateEnd_TbSakhtiKarPost & ","
                _String &= _TablesName & "." & _Col_Type_TbSakhtiKarPost & " as " & _Type_TbSakhtiKarPost & ","

                _String &= _TablesName & "." & _Col_ID_TBSakhtiKarPost & " as " & _ID_TBSakhtiKarPost

            ' Same shape as the header decrypt case, but the first argument is the code-qualified
            ' column, for example "Tb72.Col881", not the caption-qualified one.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbPost, _ID_TbPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","


                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Value_TbSakhtiKarPost, _Value_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DateStart_TbSakhtiKarPost, _DateStart_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DateEnd_TbSakhtiKarPost, _DateEnd_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _String &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_TbSakhtiKarPost, _Type_TbSakhtiKarPost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _String &= _TablesName & "." & _Col_ID_TBSakhtiKarPost & " as " & _ID_TBSakhtiKarPost

        End Select

        Return _String

    End Function

End Class


''' <summary>
''' A second table with five columns, built the same way as the first but with one fixed select
''' list.
''' </summary>
Public Class ClsTbSakhtikarData
    Inherits DataTable

#Region "Info Table"

    ''' <summary>
    ''' Row values as public fields. _selection starts at _None and both update flags start at _No.
    ''' </summary>
    Class InfoTable

        Public _Post_Tb_FogholadeSakhtiKar As String = String.Empty
        Public _Value_Tb_FogholadeSakhtiKar As Integer = 0
        Public _Id_Tb_FogholadeSakhtiKar As Long = 0
        Public _Id_TbMantaghe As Long = 0
        Public _DtEjra_Tb_FogholadeSakhtiKar As Long
        ''' <summary>
        ''' Typed by the _selection enum declared at the end of this class.
        ''' </summary>
        Public _selection As ClsTbSakhtikarData._selection = ClsTbSakhtikarData._selection._None
        Public _Update_Value_Tb_FogholadeSakhtiKar As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_DtEjra_Tb_FogholadeSakhtiKar As ClsGlobal._Updated = ClsGlobal._Updated._No


    End Class

#End Region

    ''' <summary>
    ''' Prefix for every entry in _GetSqlCommand.
    ''' </summary>
    Public Const _TablesName As String = "Tb00"

    Public Const _Post_Tb_FogholadeSakhtiKar As String = "Post_Tb_FogholadeSakhtiKar"
    Public Const _Value_Tb_FogholadeSakhtiKar As String = "Value_Tb_FogholadeSakhtiKar"
    Public Const _Id_Tb_FogholadeSakhtiKar As String = "Id_Tb_FogholadeSakhtiKar"
    Public Const _DtEjra_Tb_FogholadeSakhtiKar As String = "DtEjra_Tb_FogholadeSakhtiKar"
    Public Const _Id_TbMantaghe As String = "Id_TbMantaghe"


    ''' <summary>
    ''' The code numbers do not follow the order of the caption constants above; each code pairs
    ''' only with the caption that has the same suffix.
    ''' </summary>
    Public Const _Col_Post_Tb_FogholadeSakhtiKar As String = "Col003"
    Public Const _Col_Value_Tb_FogholadeSakhtiKar As String = "Col002"
    Public Const _Col_Id_Tb_FogholadeSakhtiKar As String = "Col001"
    Public Const _Col_DtEjra_Tb_FogholadeSakhtiKar As String = "Col005"
    Public Const _Col_Id_TbMantaghe As String = "Col004"


    ''' <summary>
    ''' Builds the five columns on construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        _BuildTable()

    End Sub


    ''' <summary>
    ''' The column order here (date, ID, post, value, region ID) differs from the order in
    ''' _GetSqlCommand; callers that match columns by name are unaffected.
    ''' </summary>
    Public Sub _BuildTable()


        TableName = _TablesName
        Columns.Add(_DtEjra_Tb_FogholadeSakhtiKar)
        Columns.Add(_Id_Tb_FogholadeSakhtiKar)
        Columns.Add(_Post_Tb_FogholadeSakhtiKar)
        Columns.Add(_Value_Tb_FogholadeSakhtiKar)
        Columns.Add(_Id_TbMantaghe)


    End Sub


    ''' <summary>
    ''' Two-way map between caption names and Persian display labels for post, value and date only.
    ''' The input is trimmed first, so " Value_Tb_FogholadeSakhtiKar " returns the label for value,
    ''' and that label returns the caption name. The two ID columns and any other text return
    ''' Nothing.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _str As String) As String
        _str = _str.Trim

        Select Case _str
            Case _Post_Tb_FogholadeSakhtiKar : Return "پست"
            Case _Value_Tb_FogholadeSakhtiKar : Return "درصد"
            Case _DtEjra_Tb_FogholadeSakhtiKar : Return "از تاریخ"


            Case "پست" : Return _Post_Tb_FogholadeSakhtiKar
            Case "درصد" : Return _Value_Tb_FogholadeSakhtiKar
            Case "از تاریخ" : Return _DtEjra_Tb_FogholadeSakhtiKar
        End Select


        Return Nothing
    End Function

    ''' <summary>
    ''' Maps all five caption names to codes, but only three codes back to captions. "Col002" gives
    ''' "Value_Tb_FogholadeSakhtiKar", while "Col001" and "Col004" fall through to Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String

        Select Case _str
            Case _Post_Tb_FogholadeSakhtiKar : Return _Col_Post_Tb_FogholadeSakhtiKar
            Case _Value_Tb_FogholadeSakhtiKar : Return _Col_Value_Tb_FogholadeSakhtiKar
            Case _DtEjra_Tb_FogholadeSakhtiKar : Return _Col_DtEjra_Tb_FogholadeSakhtiKar
            Case _Id_Tb_FogholadeSakhtiKar : Return _Col_Id_Tb_FogholadeSakhtiKar
            Case _Id_TbMantaghe : Return _Col_Id_TbMantaghe

            Case _Col_Post_Tb_FogholadeSakhtiKar : Return _Post_Tb_FogholadeSakhtiKar
            Case _Col_Value_Tb_FogholadeSakhtiKar : Return _Value_Tb_FogholadeSakhtiKar
            Case _Col_DtEjra_Tb_FogholadeSakhtiKar : Return _DtEjra_Tb_FogholadeSakhtiKar

        End Select

        Return Nothing
    End Function


    ''' <summary>
    ''' Five code-to-caption aliased columns, with commas only between entries.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String

        Dim _String As String = String.Empty

        _String &= _TablesName & "." & _Col_Id_Tb_FogholadeSakhtiKar & " as " & _Id_Tb_FogholadeSakhtiKar & ","
        _String &= _TablesName & "." & _Col_Id_TbMantaghe & " as " & _Id_TbMantaghe & ","
        _String &= _TablesName & "." & _Col_Post_Tb_FogholadeSakhtiKar & " as " & _Post_Tb_FogholadeSakhtiKar & ","

        _String &= _TablesName & "." & _Col_DtEjra_Tb_FogholadeSakhtiKar & " as " & _DtEjra_Tb_FogholadeSakhtiKar & ","
        _String &= _TablesName & "." & _Col_Value_Tb_FogholadeSakhtiKar & " as " & _Value_Tb_FogholadeSakhtiKar

        Return _String

    End Function

    ''' <summary>
    ''' Marks what an InfoTable row was chosen for; _None is the default.
    ''' </summary>
    Enum _selection
        _None
        _Find_FogholadeSakhtiKar
    End Enum

End Class
