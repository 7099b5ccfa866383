''' <summary>
''' A DataTable named Tb39 that builds its three text columns, under logical names, as soon as it is
''' constructed. Shared helpers translate those logical names to display labels or to stored column
''' codes and back. _GetSqlCommand aliases each stored code to its logical name, so selected rows
''' carry the same column names this table defines. InfoTable holds one record's values as typed
''' fields.
''' </summary>
Public Class ClsTbMaghtaData
    Inherits DataTable

    Public Const _TablesName As String = "Tb39"

    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Input is trimmed and lowercased before matching, so " CodeMaghta " still finds its label. A
    ''' label gives back the logical name, and any other text returns Nothing. Passing Nothing fails
    ''' at Trim.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodeMaghta.ToLower
                Return "كد"
            Case _NameMaghta.ToLower
                Return "مقطع"
            Case "كد"
                Return _CodeMaghta
            Case "مقطع"
                Return _NameMaghta
            Case Else
                Return Nothing
        End Select
    End Function
    '-------------------- Constans ------------------------
    Public Const _NameMaghta As String = "NameMaghta"
    Public Const _CodeMaghta As String = "CodeMaghta"
    Public Const _ID_TbMaghta As String = "ID_TbMaghta"

    '-----------------------------------------------------
    Public Sub _BuildTable()
        With Me
            .TableName = _TablesName

            .Columns.Add(_NameMaghta)
            .Columns.Add(_CodeMaghta)
            .Columns.Add(_ID_TbMaghta)


        End With
    End Sub
    ''' <summary>
    ''' Maps CodeMaghta and NameMaghta to Col394 and Col393 and back again. ID_TbMaghta has no case
    ''' here, so it returns Nothing.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodeMaghta.ToLower
                Return _Col_CodeMaghta
            Case _NameMaghta.ToLower
                Return _Col_NameMaghta
            Case _Col_CodeMaghta.ToLower
                Return _CodeMaghta
            Case _Col_NameMaghta.ToLower
                Return _NameMaghta
            Case Else
                Return Nothing
        End Select
    End Function
    '-----------------------------------------------------
    Public Const _Col_NameMaghta As String = "Col393"
    Public Const _Col_CodeMaghta As String = "Col394"
    Public Const _Col_ID_TbMaghta As String = "Col395"


    '-----------------------------------------------------
    Public Shared Function _GetSqlCommand() As String
        Dim _Out_Str As String = String.Empty
        _Out_Str += "Tb39.Col393 as NameMaghta,"
        _Out_Str += "Tb39.Col394 as CodeMaghta,"
        _Out_Str += "Tb39.Col395 as ID_TbMaghta"
        Return _Out_Str

    End Function
    Public Class InfoTable
        Public _NameMaghta As String = String.Empty
        Public _CodeMaghta As Integer = Nothing
        Public _ID_TbMaghta As Long = Nothing

    End Class
End Class
