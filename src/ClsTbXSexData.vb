''' <summary>
''' Defines a four-column lookup table, both as a DataTable built in memory and as SQL column lists
''' that address the stored table Tb108 through physical Col names. The constructor calls BuildTable
''' to create the columns under their logical names. Get_ColumnName and _GetStringName translate
''' those logical names to physical names and Persian captions, and back. GetSqlCommand assembles
''' insert and select column lists from the same constants, and InfoTable carries one row's values
''' as plain fields.
''' </summary>
Public Class ClsTbXSexData
    Inherits DataTable
    ''' <summary>
    ''' Names the DataTable and prefixes every qualified column in the select lists, as in
    ''' "Tb108.Col2097".
    ''' </summary>
    Public Const _TablesName As String = "Tb108"

    ''' <summary>
    ''' Logical names, used as this DataTable's columns and as the aliases in captioned select
    ''' lists.
    ''' </summary>
    Public Const _ID_TbXSex As String = "ID_TbXSex"
    Public Const _Code_TbXSex As String = "Code_TbXSex"
    Public Const _Text_TbXSex As String = "Text_TbXSex"
    Public Const _Index_TbXSex As String = "Index_TbXSex"

    ''' <summary>
    ''' Physical names as written into SQL; Get_ColumnName is the only mapping from the logical
    ''' names to these.
    ''' </summary>
    Public Const _Col_ID_TbXSex As String = "Col2096"
    Public Const _Col_Code_TbXSex As String = "Col2097"
    Public Const _Col_Text_TbXSex As String = "Col2098"
    Public Const _Col_Index_TbXSex As String = "Col2099"

    ''' <summary>
    ''' BuildTable runs from here, so every new instance already has its four columns and primary
    ''' key.
    ''' </summary>
    Public Sub New()
        BuildTable()
    End Sub
    ''' <summary>
    ''' Calling this again on the same instance throws, because the column collection rejects a
    ''' duplicate name.
    ''' </summary>
    Public Sub BuildTable()
        Me.TableName = _TablesName
        ' The primary key can only be set after Columns.Add, since the key column must be in this
        ' table. Auto-increment starts the IDs at 1 and adds 1 per new row.
        Dim Col As New DataColumn(_ID_TbXSex, GetType(Int64)) : With Col
            .AutoIncrement = True : .AutoIncrementSeed = 1 : .AutoIncrementStep = 1 : End With : Me.Columns.Add(Col) : Me.PrimaryKey = {Me.Columns(_ID_TbXSex)}

        ' Code defaults to 0, and text and index default to empty strings, when a row is added
        ' without them.
        Col = New DataColumn(_Code_TbXSex, GetType(Int64)) : With Col
            .DefaultValue = 0 : End With : Me.Columns.Add(Col)
        Col = New DataColumn(_Text_TbXSex, GetType(String)) : With Col
            .DefaultValue = "" : End With : Me.Columns.Add(Col)
        Col = New DataColumn(_Index_TbXSex, GetType(String)) : With Col
            .DefaultValue = "" : End With : Me.Columns.Add(Col)
    End Sub
    ''' <summary>
    ''' Both Int64 columns give 18 and both string columns give -1. Names matching no case reach End
    ''' Function and return 0.
    ''' </summary>
    Public Shared Function GetMaxLength(ByVal _ColumnName As String) As Integer
        Select Case _ColumnName
            Case _ID_TbXSex : Return 18
            Case _Code_TbXSex : Return 18
            Case _Text_TbXSex : Return -1
            Case _Index_TbXSex : Return -1

        End Select
    End Function
    ''' <summary>
    ''' Matching is done on the lowercased, _FixFarsi_Hokm-processed input. Logical names return
    ''' captions, captions return logical names, and short names return logical names. Example:
    ''' "INDEX" becomes "index", the same as "Index_TbXSex" with "_TbXSex" removed and lowercased,
    ''' so the result is "Index_TbXSex". Unmatched input, including a bare "id", gives an empty
    ''' string.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _ColumnName As String) As String
        _ColumnName = ClsGlobal._FixFarsi_Hokm(_ColumnName).ToLower
        Select Case _ColumnName
            '----------------------------------------------------------------------
            Case _ID_TbXSex.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Code_TbXSex.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد")
            Case _Text_TbXSex.ToLower : Return ClsGlobal._FixFarsi_Hokm("شرح")
            Case _Index_TbXSex.ToLower : Return ClsGlobal._FixFarsi_Hokm("جستجو")
            '----------------------------------------------------------------------
            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _ID_TbXSex
            Case ClsGlobal._FixFarsi_Hokm("کد") : Return _Code_TbXSex
            Case ClsGlobal._FixFarsi_Hokm("شرح") : Return _Text_TbXSex
            Case ClsGlobal._FixFarsi_Hokm("جستجو") : Return _Index_TbXSex
            '----------------------------------------------------------------------
            Case _Code_TbXSex.Replace("_TbXSex", "").ToLower : Return _Code_TbXSex
            Case _Text_TbXSex.Replace("_TbXSex", "").ToLower : Return _Text_TbXSex
            Case _Index_TbXSex.Replace("_TbXSex", "").ToLower : Return _Index_TbXSex
            '----------------------------------------------------------------------
        End Select
        Return String.Empty
    End Function
    ''' <summary>
    ''' No lowercasing is done here, so the logical name should be passed exactly as the constant
    ''' spells it; other input returns an empty string.
    ''' </summary>
    Public Shared Function Get_ColumnName(ByVal _ColumnName As String) As String
        Select Case _ColumnName
            '----------------------------------------------------------------------
            Case _ID_TbXSex : Return _Col_ID_TbXSex
            Case _Code_TbXSex : Return _Col_Code_TbXSex
            Case _Text_TbXSex : Return _Col_Text_TbXSex
            Case _Index_TbXSex : Return _Col_Index_TbXSex
            '----------------------------------------------------------------------
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Each case appends column names separated by " , ". The result is only a column list, and it
    ''' stays empty for an enum value not listed here.
    ''' </summary>
    Public Shared Function GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        Dim _Str_ As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' ID is omitted from both insert kinds, which give identical text: "Col2097 , Col2098
            ' , Col2099".
            Case ClsGlobal._Type_Value_Return._Insert_Header, ClsGlobal._Type_Value_Return._insert_Value
                _Str_ &= _Col_Code_TbXSex & " , "
                _Str_ &= _Col_Text_TbXSex & " , "
                _Str_ &= _Col_Index_TbXSex
            ' Each physical Col name is wrapped by the decrypt helper together with its logical
            ' name.
            Case ClsGlobal._Type_Value_Return._insert_Value_By_DecryptByPassPhrase
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Code_TbXSex, _Code_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Text_TbXSex, _Text_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_Col_Index_TbXSex, _Index_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Unqualified logical names, the same as this DataTable's column names.
            Case ClsGlobal._Type_Value_Return._Select_Header
                _Str_ &= _ID_TbXSex & " , "
                _Str_ &= _Code_TbXSex & " , "
                _Str_ &= _Text_TbXSex & " , "
                _Str_ &= _Index_TbXSex

            ' Here the table prefix goes on the logical names, not the Col names, as in
            ' Tb108.Text_TbXSex. ID is aliased directly, and the rest pass through the decrypt
            ' helper.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                _Str_ &= _TablesName & "." & _ID_TbXSex & " as " & _ID_TbXSex & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code_TbXSex, _Code_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Text_TbXSex, _Text_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Index_TbXSex, _Index_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Produces "Tb108.Col2096 , Tb108.Col2097 , Tb108.Col2098 , Tb108.Col2099", so the
            ' result columns keep their physical names.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                _Str_ &= _TablesName & "." & _Col_ID_TbXSex & " , "
                _Str_ &= _TablesName & "." & _Col_Code_TbXSex & " , "
                _Str_ &= _TablesName & "." & _Col_Text_TbXSex & " , "
                _Str_ &= _TablesName & "." & _Col_Index_TbXSex
            ' Each Col name is aliased to its logical name, as in "Tb108.Col2098 as Text_TbXSex",
            ' so the result column names match this DataTable's columns.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Str_ &= _TablesName & "." & _Col_ID_TbXSex & " as " & _ID_TbXSex & " , "
                _Str_ &= _TablesName & "." & _Col_Code_TbXSex & " as " & _Code_TbXSex & " , "
                _Str_ &= _TablesName & "." & _Col_Text_TbXSex & " as " & _Text_TbXSex & " , "
                _Str_ &= _TablesName & "." & _Col_Index_TbXSex & " as " & _Index_TbXSex
            ' Aliases like the captioned form, but code, text and index are wrapped by the decrypt
            ' helper.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                _Str_ &= _TablesName & "." & _Col_ID_TbXSex & " as " & _ID_TbXSex & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code_TbXSex, _Code_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Text_TbXSex, _Text_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & " , "
                _Str_ &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Index_TbXSex, _Index_TbXSex, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Str_
    End Function

    ''' <summary>
    ''' ذخیره سازی در کلاس
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Field defaults are ID 0 and code -1, which differ from the 0 code a new DataTable row
        ''' receives.
        ''' </summary>
        Public _ID_TbXSex As Int64 = 0
        Public _Code_TbXSex As Int64 = -1
        Public _Text_TbXSex As String = String.Empty
        Public _Index_TbXSex As String = String.Empty

        Public Sub New()

        End Sub
    End Class
End Class
