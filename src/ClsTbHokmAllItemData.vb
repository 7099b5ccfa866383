' Describes Tb60, a detail table with its own ID_TbHokmAllItem and an ID_TbHokmAll value, as a
' DataTable with readable column names. _AddColumns turns one of those names into its stored
' ColNNN name. _GetSqlCommand gives the aliased select list that lets query results line up with
' the DataTable columns, and infoTable holds one row's values.
Imports System.Data
Public Class ClsTbHokmAllItemData : Inherits DataTable
    'name table
    'using : pardakht
    'detail
    Public Const _TablesName As String = "Tb60"
    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _SharhPardakht As String = "SharhPardakht"
    Public Const _FiNew As String = "FiNew"
    Public Const _ID_TbHokmAll As String = "Id_TbHokmAll"
    Public Const _ID_TbHokmAllItem As String = "ID_TbHokmAllItem"


    'name columns
    Public Const _Col_CodePardakht As String = "Col660"
    Public Const _Col_SharhPardakht As String = "Col668"
    Public Const _Col_FiNew As String = "Col662"
    Public Const _Col_ID_TbHokmAll As String = "Col664"
    Public Const _Col_ID_TbHokmAllItem As String = "Col665"

    Sub New()
        MyBase.New()
        _BuildTable()

    End Sub

    ''' <summary>
    ''' The column order here differs from the select list, where SharhPardakht comes last instead
    ''' of second, so rows must be copied by column name, not by position.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        Me.Columns.Add(_CodePardakht)
        Me.Columns.Add(_SharhPardakht)
        Me.Columns.Add(_FiNew)
        Me.Columns.Add(_ID_TbHokmAll)
        Me.Columns.Add(_ID_TbHokmAllItem)
    End Sub

    ''' <summary>
    ''' Returns Nothing for any other name; for example, "FiNew" gives "Col662".
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _str As String) As String
        Select Case _str
            Case _CodePardakht : Return _Col_CodePardakht
            Case _FiNew : Return _Col_FiNew
            Case _ID_TbHokmAll : Return _Col_ID_TbHokmAll
            Case _ID_TbHokmAllItem : Return _Col_ID_TbHokmAllItem
            Case _SharhPardakht : Return _Col_SharhPardakht
        End Select
        Return Nothing
    End Function

    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty
        str &= "Tb60.Col660 as CodePardakht,"
        str &= "Tb60.Col662 as FiNew,"
        ' This alias is spelled Id_TbHokmAll, as in the _ID_TbHokmAll constant here, while Tb59
        ' uses ID_TbHokmAll.
        str &= "Tb60.Col664 as Id_TbHokmAll,"
        str &= "Tb60.Col665 as ID_TbHokmAllItem,"
        str &= "Tb60.Col668 as SharhPardakht"
        Return str
    End Function

    Public Class infoTable
        Public _CodePardakht As Int32 = 0L
        Public _FiNew As Long = 0L
        Public _SharhPardakht As String = String.Empty
        Public _ID_TbHokmAll As Long = 0L
        Public _ID_TbHokmAllItem As Long = 0L

        Sub New()
        End Sub

    End Class
End Class
