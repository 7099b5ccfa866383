''' <summary>
''' A DataTable named Tb38 whose constructor builds four text columns under logical names, one of
''' them the ID_TbOstan link. Shared helpers map each logical name to a display label or to a stored
''' column code and back. _GetSqlCommand aliases the stored codes Col389 to Col392 to those logical
''' names, so selected rows match these columns. InfoTable carries one record with typed fields.
''' </summary>
Public Class ClsTbMantagheData
    Inherits DataTable
    ''' <summary>
    ''' Nested selector whose first member, None, is also its default value.
    ''' </summary>
    Public Enum _Selection
        None
        ParameterSystem
        Form580_Mantaghe
    End Enum
    Public Const _TablesName As String = "Tb38"

    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Matching uses trimmed, lowercased input, so "id_tbostan" returns the same label as
    ''' "ID_TbOstan". Each label maps back to its logical name, and unmatched text gives Nothing.
    ''' ID_TbMantaghe has no label.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodeMantaghe.ToLower
                Return "كد منطقه"
            Case _NameMantaghe.ToLower
                Return "منطقه"
            Case _ID_TbOstan.ToLower
                Return "كد استان"
            Case "كد منطقه"
                Return _CodeMantaghe
            Case "منطقه"
                Return _NameMantaghe
            Case "كد استان"
                Return _ID_TbOstan
            Case Else
                Return Nothing
        End Select
    End Function
    '-------------------- Constans ------------------------
    Public Const _NameMantaghe As String = "NameMantaghe"
    Public Const _CodeMantaghe As String = "CodeMantaghe"
    Public Const _ID_TbMantaghe As String = "ID_TbMantaghe"
    Public Const _ID_TbOstan As String = "ID_TbOstan"

    '-----------------------------------------------------
    Public Sub _BuildTable()
        With Me
            .TableName = _TablesName

            ' Columns are added in the same order that _GetSqlCommand lists them, starting with
            ' ID_TbMantaghe.
            .Columns.Add(_ID_TbMantaghe)
            .Columns.Add(_NameMantaghe)
            .Columns.Add(_CodeMantaghe)
            .Columns.Add(_ID_TbOstan)


        End With
    End Sub
    ''' <summary>
    ''' ID_TbMantaghe and Col391 are not among the cases, so both return Nothing. The other three
    ''' logical names map to their codes and back.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodeMantaghe.ToLower
                Return _Col_CodeMantaghe
            Case _NameMantaghe.ToLower
                Return _Col_NameMantaghe
            Case _ID_TbOstan.ToLower
                Return _Col_ID_TbOstan
            Case _Col_CodeMantaghe.ToLower
                Return _CodeMantaghe
            Case _Col_NameMantaghe.ToLower
                Return _NameMantaghe
            Case _Col_ID_TbOstan.ToLower
                Return _ID_TbOstan
            Case Else
                Return Nothing
        End Select
    End Function
    '-----------------------------------------------------
    Public Const _Col_NameMantaghe As String = "Col389"
    Public Const _Col_CodeMantaghe As String = "Col390"
    Public Const _Col_ID_TbMantaghe As String = "Col391"
    Public Const _Col_ID_TbOstan As String = "Col392"


    '-----------------------------------------------------
    Public Shared Function _GetSqlCommand() As String
        Dim _Out_Str As String = String.Empty


        _Out_Str += "Tb38.Col391 as ID_TbMantaghe,"
        _Out_Str += "Tb38.Col389 as NameMantaghe,"
        _Out_Str += "Tb38.Col390 as CodeMantaghe,"
        _Out_Str += "Tb38.Col392 as ID_TbOstan"


        Return _Out_Str

    End Function
    Public Class InfoTable
        Public _NameMantaghe As String = String.Empty
        Public _CodeMantaghe As Integer = Nothing
        Public _ID_TbMantaghe As Long = Nothing
        Public _ID_TbOstan As Long = Nothing

    End Class
End Class
