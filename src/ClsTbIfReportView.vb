''' <summary>
''' Defines a DataTable whose column names match the aliases in the select list from _GetSqlCommand,
''' so query results can fill it by name. InfoTable holds the same fields as typed values. The
''' select list draws from Tb68 and Tb66 but has no FROM or JOIN, so a query using it must name both
''' tables.
''' </summary>
Public Class ClsTbIfReportView
    Inherits DataTable
    ''' <summary>
    ''' Used both as the prefix of Tb68 columns in the SQL and as the name of an extra DataTable
    ''' column.
    ''' </summary>
    Public Const _TablesName As String = "Tb68"
    Public Const _CodeIf As String = "CodeIF"
    Public Const _CodeColumns As String = "CodeColumns"
    Public Const _TypeConnection_TbIfReport As String = "TypeConnection_TbIfReport"
    Public Const _Id_TbTablesReport As String = "Id_TbTablesReport"
    Public Const _Id_TbIfReport As String = "Id_TbIfReport"
    Public Const _Values_TbIfReport As String = "Values_TbIfReport"
    Public Const _AfterParantez_TbIfReport As String = "AfterParantez_TbIfReport"
    Public Const _BeforeParantez_TbIfReport As String = "BeforeParantez_TbIfReport"
    Public Const _Index As String = "_Index"
    Public Const _CodeTables As String = "CodeTables"
    Public Const _Id_TbHdrReport As String = "Id_TbHdrReport"

    Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns.Add with only a name creates String columns, so numeric ids are held as text. A
    ''' second call throws DuplicateNameException because the names are already present.
    ''' </summary>
    Public Sub _BuildTable()

        Columns.Add(_CodeIf)
        Columns.Add(_CodeColumns)
        Columns.Add(_TypeConnection_TbIfReport)

        Columns.Add(_Id_TbTablesReport)
        Columns.Add(_Id_TbIfReport)
        Columns.Add(_Values_TbIfReport)
        Columns.Add(_AfterParantez_TbIfReport)
        Columns.Add(_BeforeParantez_TbIfReport)
        Columns.Add(_Index)
        Columns.Add(_CodeTables)

        Columns.Add(_Id_TbHdrReport)


        ' No alias in _GetSqlCommand produces this name, so that select list never gives it a
        ' value.
        Columns.Add(_TablesName)
    End Sub


    ''' <summary>
    ''' The first item is "Tb68.Col739 as CodeIF". The last item has no trailing comma, so the list
    ''' can go straight before FROM.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _String As String = String.Empty


        _String &= _TablesName & "." & "Col739" & " as " & _CodeIf & ","
        _String &= _TablesName & "." & "Col736" & " as " & _CodeColumns & ","
        _String &= _TablesName & "." & "Col741" & " as " & _TypeConnection_TbIfReport & ","
        _String &= _TablesName & "." & "Col740" & " as " & _Values_TbIfReport & ","
        _String &= _TablesName & "." & "Col738" & " as " & _Id_TbTablesReport & ","
        _String &= _TablesName & "." & "Col737" & " as " & _Id_TbIfReport & ","
        _String &= _TablesName & "." & "Col743" & " as " & _AfterParantez_TbIfReport & ","
        _String &= _TablesName & "." & "Col742" & " as " & _BeforeParantez_TbIfReport & ","
        _String &= "Tb66" & "." & "Col730" & " as " & _Id_TbHdrReport & ","
        _String &= "Tb66" & "." & "Col728" & " as " & _CodeTables & ","
        _String &= "Tb66" & "." & "Col731" & " as " & _Index

        Return _String
    End Function

    ''' <summary>
    ''' Fields start at zero or an empty string, which stand for values not yet set.
    ''' </summary>
    Public Class InfoTable


        Public _CodeIf As Long = 0
        Public _CodeColumns As Long = 0
        Public _TypeConnection_TbIfReport As Integer = 0
        Public _Id_TbTablesReport As Long = 0
        Public _Id_TbIfReport As Long = 0
        Public _Values_TbIfReport As String = String.Empty
        Public _AfterParantez_TbIfReport As String = String.Empty
        Public _BeforeParantez_TbIfReport As String = String.Empty
        Public _Index As Long = 0
        Public _CodeTables As Long = 0
        Public _Id_TbHdrReport As Long = 0


    End Class
End Class
