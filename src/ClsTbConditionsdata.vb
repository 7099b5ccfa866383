''' <summary>
''' Describes table Tb28 as an untyped DataTable whose columns use readable names, and as a select
''' list over the physical columns Col230 to Col233. _GetSqlCommand reads those columns back under
''' the same readable names. InfoTable holds one row's values as numbers that default to zero.
''' </summary>
Public Class ClsTbConditionsdata
    Inherits DataTable
    Public Const _TablesName As String = "Tb28"
    Public Const _Type As String = "Type_Condition"
    Public Const _Value As String = "Value_Condition"
    Public Const _TypeAlert As String = "TypeAlert"
    Public Const _Id_TbConditions As String = "Id_TbConditions"
    Public Const _Col_Type As String = "Col230"
    Public Const _Col_Value As String = "Col231"
    Public Const _Col_TypeAlert As String = "Col232"
    Public Const _Col_Id_TbConditions As String = "Col233"
    Public Sub New()
        _BuildTable()
    End Sub
    Public Sub _BuildTable()
        '------------------------------------
        Me.TableName = _TablesName
        '------------------------------------
        Me.Columns.Add(_Type)
        Me.Columns.Add(_Value)
        Me.Columns.Add(_Id_TbConditions)
        Me.Columns.Add(_TypeAlert)
        '------------------------------------
    End Sub
    Public Class InfoTable
        Public _Type As Integer = 0
        Public _Value As Integer = 0
        Public _TypeAlert As Integer = 0
        Public _Id_TbConditions As Int64 = 0


    End Class
    ''' <summary>
    ''' The select order is Id, Type, TypeAlert, Value, which differs from the order _BuildTable
    ''' adds columns, so only the aliases line results up with table columns. The output begins
    ''' Tb28.Col233 as Id_TbConditions, and only its last item has no comma.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Var_Str As String = String.Empty

        _Var_Str += _TablesName & "." & _Col_Id_TbConditions & " as Id_TbConditions" & ","
        _Var_Str += _TablesName & "." & _Col_Type & " as Type_Condition" & ","
        _Var_Str += _TablesName & "." & _Col_TypeAlert & " as TypeAlert" & ","
        _Var_Str += _TablesName & "." & _Col_Value & " as Value_Condition"


        Return _Var_Str
    End Function
End Class
