''' <summary>
''' Names the columns of table Tb48 both logically and physically and builds a DataTable with a
''' String column per logical name. Both lookups trim and lowercase their input, so a Nothing
''' argument throws and matching ignores case and outer spaces: _AddColumns(" NameVahed ") returns
''' Col410, and "COL409" returns CodeVahed. _AddColumns translates either way between logical and
''' physical names, and _GetStringName between logical names and fixed literal labels, each for
''' CodeVahed, NameVahed and ID_TbMantaghe only; other input returns Nothing. _GetSqlCommand returns
''' one fixed select list aliasing Col411, Col409, Col414 and Col410 to logical names.
''' </summary>
Public Class ClsTbVahedData
#Region "Declarations"
    Inherits DataTable
    Public Const _TablesName As String = "Tb48"
    '***********************************************************
    Public Const _CodeVahed As String = "CodeVahed"
    Public Const _NameVahed As String = "NameVahed"

    Public Const _ID_TbMantagh As String = "ID_TbMantaghe"
    Public Const _ID_TbVahed As String = "ID_TbVahed"
    '***********************************************************
    Public Const _Col_CodeVahed As String = "Col409"
    Public Const _Col_NameVahed As String = "Col410"
    Public Const _Col_ID_TbVahed As String = "Col411"
    '***********************************************************

    Public Const _Col_ID_TbMantagh As String = "Col414"
#End Region
#Region "Classe Info"
    Public Class InfoTable
        Public _CodeVahed As Int64 = 0
        Public _NameVahed As String = String.Empty
        '*******************
        Public _ID_TbMantagh As Int64 = 0
        Public _ID_TbVahed As Int64 = 0
    End Class
#End Region
#Region "New Method"
    Public Sub New()
        Call _BuildTable()
    End Sub
#End Region
#Region "BuildTable"
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_ID_TbVahed)
        Columns.Add(_ID_TbMantagh)
        '*******************************************
        Columns.Add(_CodeVahed)
        Columns.Add(_NameVahed)
    End Sub
#End Region
#Region "AddColumns"
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodeVahed.ToLower
                Return "كد واحد"
            Case _NameVahed.ToLower
                Return "نام واحد"

            Case _ID_TbMantagh.ToLower
                Return "منطقه"


            Case "كد واحد"
                Return _CodeVahed
            Case "نام واحد"
                Return _NameVahed

            Case "منطقه"
                Return _ID_TbMantagh


            Case Else
                Return Nothing
        End Select
    End Function
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodeVahed.ToLower
                Return _Col_CodeVahed
            Case _NameVahed.ToLower
                Return _Col_NameVahed

            Case _ID_TbMantagh.ToLower
                Return _Col_ID_TbMantagh


            Case _Col_CodeVahed.ToLower
                Return _CodeVahed
            Case _Col_NameVahed.ToLower
                Return _NameVahed

            Case _Col_ID_TbMantagh.ToLower
                Return _ID_TbMantagh


            Case Else
                Return Nothing
        End Select
    End Function
#End Region
#Region "CommandSql"
    Public Shared Function _GetSqlCommand() As String
        Dim _ObjSelectCommand As String = String.Empty

        _ObjSelectCommand &= "Tb48.Col411 as ID_TbVahed,"

        _ObjSelectCommand &= "Tb48.Col409 as CodeVahed,"

        _ObjSelectCommand &= "Tb48.Col414 as ID_TbMantaghe,"
        _ObjSelectCommand &= "Tb48.Col410 as NameVahed"

        Return _ObjSelectCommand
    End Function
#End Region

End Class
