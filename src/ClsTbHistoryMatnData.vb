' Describes table Tb4 as a DataTable whose columns have readable names. _GetSqlCommand supplies a
' select list that aliases the stored ColNN columns to those same names, so a query result can
' fill this table by column name. InfoTable holds one row's values as typed fields.
Imports System.Data
Public Class ClsTbHistoryMatnData : Inherits DataTable
    Public Const _Tablesname As String = "Tb4"
    Public Const _ID_TbHistoryMatn As String = "ID_TbHistoryMatn"
    Public Const _ID_TbErgaTashvigh As String = "ID_TbErgaTashvigh"
    Public Const _Matn As String = "Matn"
    Public Const _FormatMatn As String = "FormatMatn"
    Public Const _Option As String = "Options"

    Public Const _Col_ID_TbHistoryMatn As String = "Col16"
    Public Const _Col_ID_TbErgaTashvigh As String = "Col17"
    Public Const _Col_Matn As String = "Col18"
    Public Const _Col_Option As String = "Col19"
    Public Const _Col_FormatMatn As String = "Col235"


    Sub New()
        MyBase.New()
        _BuildTable()

    End Sub

    ''' <summary>
    ''' Columns.Add with only a name creates String columns, so the IDs are held as text in the
    ''' table even though InfoTable types them as Long.
    ''' </summary>
    Public Sub _BuildTable()
        Me.TableName = _Tablesname
        Me.Columns.Add(_ID_TbErgaTashvigh)
        Me.Columns.Add(_ID_TbHistoryMatn)
        Me.Columns.Add(_Matn)
        Me.Columns.Add(_FormatMatn)
        Me.Columns.Add(_Option)
    End Sub

    ''' <summary>
    ''' The aliases are written out literally and must stay equal to the constants above. The list
    ''' has no SELECT and no trailing comma, so it only fits between SELECT and FROM.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim str As String = String.Empty
        str &= "Tb4.Col17 as ID_TbErgaTashvigh,"
        str &= "Tb4.Col16 as ID_TbHistoryMatn,"
        str &= "Tb4.Col18 as Matn,"
        str &= "Tb4.Col235 as FormatMatn,"
        str &= "Tb4.Col19 as Options"

        Return str
    End Function

    Public Enum Options
        Disable = 1
        Enable = 2

    End Enum
    Public Class InfoTable
        Public _ID_TbHistoryMatn As Long = 0L
        Public _ID_TbErgaTashvigh As Long = 0L
        Public _Matn As String = String.Empty
        Public _FormatMatn As String = String.Empty
        ''' <summary>
        ''' Starts at 0, which is neither Disable nor Enable.
        ''' </summary>
        Public _Option As ClsTbHistoryMatnData.Options = 0L

        Sub New()
        End Sub
    End Class
End Class
