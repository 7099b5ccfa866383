''' <summary>
''' Defines table Tb103 as a DataTable with four columns, ID, Code, Text and Index, and shared
''' helpers that translate among its logical column names, its physical Col names and Persian
''' captions. The constructor builds the schema through BuildTable. The lookups GetMaxLength,
''' _GetStringName and Get_ColumnName are keyed on logical names, and GetSqlCommand turns a
''' _Type_Value_Return mode into a comma-separated column list. InfoTable carries one row's values
''' as fields.
''' </summary>
Public Class ClsTbXProv2Data
    Inherits DataTable

    ''' <summary>استان و شهر دو </summary>
    Public Const _TablesName As String = "Tb103"

    ''' <summary>شناسه</summary>
    Public Const _ID_TbXProv2 As String = "ID_TbXProv2"
    ''' <summary>کد</summary>
    Public Const _Code_TbXProv2 As String = "Code_TbXProv2"
    ''' <summary>شرح</summary>
    Public Const _Text_TbXProv2 As String = "Text_TbXProv2"
    ''' <summary>جستجو</summary>
    Public Const _Index_TbXProv2 As String = "Index_TbXProv2"

    ''' <summary>
    ''' Physical database names; Get_ColumnName returns Col2075 for ID_TbXProv2 through Col2078 for
    ''' Index_TbXProv2.
    ''' </summary>
    Public Const _Col_ID_TbXProv2 As String = "Col2075"
    Public Const _Col_Code_TbXProv2 As String = "Col2076"
    Public Const _Col_Text_TbXProv2 As String = "Col2077"
    Public Const _Col_Index_TbXProv2 As String = "Col2078"


    Sub New()
        Call BuildTable()
    End Sub

    ''' <summary>
    ''' The column order here (ID, Code, Text, Index) matches the order of every list GetSqlCommand
    ''' builds. Calling this again on the same instance fails on the duplicate column names.
    ''' </summary>
    Public Sub BuildTable()

        Me.TableName = _TablesName

        Dim col As DataColumn

        ' The ID counts up from 1 in steps of 1 for rows added without one.
        col = New DataColumn(_ID_TbXProv2, GetType(Int64))
        With col
            .AutoIncrement = True
            .AutoIncrementSeed = 1
            .AutoIncrementStep = 1
        End With
        Columns.Add(col)

        ' ID must already be in Columns before it can become the key, which also keeps ID values
        ' unique in this table.
        Me.PrimaryKey = New DataColumn() {Columns(_ID_TbXProv2)}

        ' Unset values default to 0 for Code and to an empty string for Text and Index.
        col = New DataColumn(_Code_TbXProv2, GetType(Int64))
        col.DefaultValue = 0
        Columns.Add(col)

        col = New DataColumn(_Text_TbXProv2, GetType(String))
        col.DefaultValue = ""
        Columns.Add(col)

        col = New DataColumn(_Index_TbXProv2, GetType(String))
        col.DefaultValue = ""
        Columns.Add(col)

    End Sub

    ''' <summary>
    ''' Gives 18 for ID and Code and -1 for Text and Index. Any other name returns 0, the Integer
    ''' default, because no Case Else exists.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _ID_TbXProv2 : Return 18
            Case _Code_TbXProv2 : Return 18
            Case _Text_TbXProv2 : Return -1
            Case _Index_TbXProv2 : Return -1
        End Select
    End Function

    ''' <summary>
    ''' Maps a logical name to its Persian caption, or a caption or suffix-free short name back to
    ''' the logical name. For example, "Index" is lowercased to "index" and returns Index_TbXProv2,
    ''' while unknown input gives an empty string.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String

        ' Normalising and lowercasing the input first is why each logical-name case compares
        ' against a lowercased constant.
        _ColumnName = _FixFarsi_Hokm(_ColumnName).ToLower

        Select Case _ColumnName

            Case _ID_TbXProv2.ToLower : Return _FixFarsi_Hokm("سریال")
            Case _Code_TbXProv2.ToLower : Return _FixFarsi_Hokm("کد")
            Case _Text_TbXProv2.ToLower : Return _FixFarsi_Hokm("شرح")
            Case _Index_TbXProv2.ToLower : Return _FixFarsi_Hokm("جستجو")

            Case _FixFarsi_Hokm("سریال") : Return _ID_TbXProv2
            Case _FixFarsi_Hokm("کد") : Return _Code_TbXProv2
            Case _FixFarsi_Hokm("شرح") : Return _Text_TbXProv2
            Case _FixFarsi_Hokm("جستجو") : Return _Index_TbXProv2

            Case _Code_TbXProv2.Replace("_TbXProv2", "").ToLower : Return _Code_TbXProv2
            Case _Text_TbXProv2.Replace("_TbXProv2", "").ToLower : Return _Text_TbXProv2
            Case _Index_TbXProv2.Replace("_TbXProv2", "").ToLower : Return _Index_TbXProv2

            Case Else : Return String.Empty
        End Select

    End Function

    ''' <summary>
    ''' An exact lookup from logical to physical name with no normalising; unknown names return an
    ''' empty string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String

        Select Case _ColumnName
            Case _ID_TbXProv2 : Return _Col_ID_TbXProv2
            Case _Code_TbXProv2 : Return _Col_Code_TbXProv2
            Case _Text_TbXProv2 : Return _Col_Text_TbXProv2
            Case _Index_TbXProv2 : Return _Col_Index_TbXProv2

            Case Else : Return String.Empty

        End Select
    End Function

    ''' <summary>
    ''' Produces a column list only; an enum value without a case returns the empty string it
    ''' started with.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Sql As String = String.Empty

        Select Case _Var_Type_Value_Return_Select
            ' Insert lists leave out the ID, giving "Col2076 , Col2077 , Col2078".
            Case _Type_Value_Return._Insert_Header, _Type_Value_Return._insert_Value
                _Sql = _Sql & _Col_Code_TbXProv2 & " , "
                _Sql = _Sql & _Col_Text_TbXProv2 & " , "
                _Sql &= _Col_Index_TbXProv2

            Case _Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_Col_Code_TbXProv2, _Code_TbXProv2, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_Col_Text_TbXProv2, _Text_TbXProv2, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= _GetString_DecryptByPassPhrase(_Col_Index_TbXProv2, _Index_TbXProv2, _TypeItem._Select_Hedear, False, "", False)

            Case _Type_Value_Return._Select_Header
                _Sql = _Sql & _ID_TbXProv2 & " , "
                _Sql = _Sql & _Code_TbXProv2 & " , "
                _Sql = _Sql & _Text_TbXProv2 & " , "
                _Sql &= _Index_TbXProv2

            ' Uses table-qualified logical names rather than Col names, with only Code, Text and
            ' Index wrapped by _GetString_DecryptByPassPhrase.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Sql = _Sql & _TablesName & "." & _ID_TbXProv2 & " as " & _ID_TbXProv2 & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXProv2, _Code_TbXProv2, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXProv2, _Text_TbXProv2, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXProv2, _Index_TbXProv2, _TypeItem._Select_Hedear, False, "", False)

            Case _Type_Value_Return._Select_Source_Without_Caption
                _Sql = _Sql & _TablesName & "." & _Col_ID_TbXProv2 & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Code_TbXProv2 & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Text_TbXProv2 & " , "
                _Sql &= _TablesName & "." & _Col_Index_TbXProv2

            ' Each physical column is aliased to its logical name, e.g. "Tb103.Col2075 as
            ' ID_TbXProv2".
            Case _Type_Value_Return._Select_Source_By_Caption
                _Sql = _Sql & _TablesName & "." & _Col_ID_TbXProv2 & " as " & _ID_TbXProv2 & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Code_TbXProv2 & " as " & _Code_TbXProv2 & " , "
                _Sql = _Sql & _TablesName & "." & _Col_Text_TbXProv2 & " as " & _Text_TbXProv2 & " , "
                _Sql &= _TablesName & "." & _Col_Index_TbXProv2 & " as " & _Index_TbXProv2

            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Sql = _Sql & _TablesName & "." & _Col_ID_TbXProv2 & " as " & _ID_TbXProv2 & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXProv2, _Code_TbXProv2, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql = _Sql & _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXProv2, _Text_TbXProv2, _TypeItem._Select_Hedear, False, "", False) & " , "
                _Sql &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbXProv2, _Index_TbXProv2, _TypeItem._Select_Hedear, False, "", False)
        End Select
        Return _Sql

    End Function

#Region " class InfoTable "
    ''' <summary>
    ''' Code starts at -1 here, not the 0 that BuildTable sets as its column default.
    ''' </summary>
    Public Class InfoTable
        Public _ID_TbXProv2 As Int64 = 0
        Public _Code_TbXProv2 As Int64 = -1
        Public _Text_TbXProv2 As String = String.Empty
        Public _Index_TbXProv2 As String = String.Empty
    End Class

#End Region

End Class
