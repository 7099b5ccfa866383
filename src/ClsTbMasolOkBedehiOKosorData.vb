''' <summary>
''' Describes table Tb57 in two naming layers: logical names for the in-memory DataTable, and Col614
''' to Col617 as storage names. _ColumnName maps between the two layers, and _GetSqlCommand builds
''' comma-separated column lists from them. The constructor adds six columns, but only four of them
''' have storage names and appear in any generated list; Sn and Dt exist only in the DataTable.
''' infoTable holds one row's values under the logical names.
''' </summary>
Public Class ClsTbMasolOkBedehiOKosorData
    Inherits DataTable
    Public Const _TablesName As String = "Tb57"

    Public Const _ID_TbMasolOkBedehiOKosor As String = "ID_TbMasolOkBedehiOKosor"
    Public Const _Name_Family As String = "Name_Family"
    Public Const _Post As String = "Post"
    Public Const _Type As String = "Type"
    Public Const _Sn As String = "Sn"
    Public Const _Dt As String = "Dt"

    Public Const _Col_ID_TbMasolOkBedehiOKosor As String = "Col617"
    Public Const _Col_Name_Family As String = "Col614"
    Public Const _Col_Post As String = "Col615"
    Public Const _Col_Type As String = "Col616"
    ''' <summary>
    ''' Columns.Add with only a name creates String columns, so the ID and Type columns hold text
    ''' here, while infoTable types them as Int64 and Integer.
    ''' </summary>
    Sub New()
        TableName = _TablesName
        Columns.Add(_ID_TbMasolOkBedehiOKosor)
        Columns.Add(_Name_Family)
        Columns.Add(_Post)
        Columns.Add(_Type)
        Columns.Add(_Sn)
        Columns.Add(_Dt)
    End Sub
    ''' <summary>
    ''' Maps a logical name to its storage name, e.g. "Post" gives "Col615". Sn and Dt are matched
    ''' explicitly, yet they return Nothing just like an unknown name, because neither has a storage
    ''' constant.
    ''' </summary>
    Public Shared Function _ColumnName(_str As String) As String
        Select Case _str
            Case _Post : Return _Col_Post
            Case _Name_Family : Return _Col_Name_Family
            Case _Type : Return _Col_Type
            Case _ID_TbMasolOkBedehiOKosor : Return _Col_ID_TbMasolOkBedehiOKosor
            Case _Sn, _Dt : Return Nothing
        End Select
        Return Nothing
    End Function

    Public Shared Function _GetSqlCommand(_Var_Type_Value_Return_Select As _Type_Value_Return) As String
        Dim _Str_SqlCommand As String = String.Empty
        Select Case _Var_Type_Value_Return_Select
            ' Lists three storage names, without the ID and with no trailing comma:
            ' "Col614,Col615,Col616".
            Case _Type_Value_Return._Insert_Header
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _Col_Name_Family & ","
                _Str_SqlCommand &= _Col_Post & ","
                _Str_SqlCommand &= _Col_Type

            ' Uses the logical names qualified by table, e.g. "Tb57.Name_Family"; Sn and Dt are
            ' not included.
            Case _Type_Value_Return._Select_Header
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _ID_TbMasolOkBedehiOKosor & ","
                _Str_SqlCommand &= _TablesName & "." & _Name_Family & ","
                _Str_SqlCommand &= _TablesName & "." & _Post & ","
                _Str_SqlCommand &= _TablesName & "." & _Type
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _ID_TbMasolOkBedehiOKosor & " as " & _ID_TbMasolOkBedehiOKosor & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Name_Family, _Name_Family, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Post, _Post, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Type, _Type, _TypeItem._Select_Hedear, False, "", False)

            Case _Type_Value_Return._Select_Source_Without_Caption
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbMasolOkBedehiOKosor & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Name_Family & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Post & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Type

            ' Aliases each storage column to its logical name, e.g. "Tb57.Col614 as Name_Family",
            ' so the result columns match those the constructor adds, apart from Sn and Dt.
            Case _Type_Value_Return._Select_Source_By_Caption
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbMasolOkBedehiOKosor & " as " & _ID_TbMasolOkBedehiOKosor & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Name_Family & " as " & _Name_Family & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Post & " as " & _Post & ","
                _Str_SqlCommand &= _TablesName & "." & _Col_Type & " as " & _Type
            ' Handles the ID as _Select_Source_By_Caption does. Name_Family, Post and Type go
            ' through _GetString_DecryptByPassPhrase, which receives the qualified storage column
            ' and the logical name.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
                _Str_SqlCommand &= _TablesName & "." & _Col_ID_TbMasolOkBedehiOKosor & " as " & _ID_TbMasolOkBedehiOKosor & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Name_Family, _Name_Family, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Post, _Post, _TypeItem._Select_Hedear, False, "", False) & ","
                _Str_SqlCommand &= _GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type, _Type, _TypeItem._Select_Hedear, False, "", False)

        End Select
        Return _Str_SqlCommand
    End Function
    ''' <summary>
    ''' Holds one row's values: the strings start empty and the numbers start at 0. It has no Sn or
    ''' Dt field.
    ''' </summary>
    Class infoTable
        Public _ID_TbMasolOkBedehiOKosor As Int64 = 0
        Public _Name_Family As String = String.Empty
        Public _Post As String = String.Empty
        Public _Type As Integer = 0
    End Class
End Class
