' Describes the shape of the "Tb10" table and how to read it. The class is a DataTable whose seven
' columns use readable names, and each readable name has a matching physical column constant from
' Col46 to Col52. _GetSqlCommand emits a select-list that reads the physical columns under those
' readable names, so the rows come back named like this table's columns. InfoTable carries one
' row's values as typed fields.
Imports System.Data
Imports System.Data.SqlClient
Public Class ClsTbRequnceFaraiandData
    Inherits DataTable

    ''' <summary>
    ''' The SQL text in _GetSqlCommand spells "Tb10" and each Col name literally, so editing these
    ''' constants does not change that text.
    ''' </summary>
    Public Const _TablesName As String = "Tb10"
    Public Const _ID_After As String = "ID_After"
    Public Const _ID_Before As String = "ID_Before"
    Public Const _ID_TbRequnceFaraiand As String = "ID_TbRequnceFaraiand"
    Public Const _Dt As String = "Dt"
    Public Const _ID_TbFaraiand As String = "ID_TbFaraiand"
    Public Const _Status As String = "Status"
    Public Const _Level As String = "Level"

    ''' <summary>
    ''' Each _Col_ constant is the physical column that holds the value of the readable constant
    ''' with the same suffix.
    ''' </summary>
    Public Const _Col_ID_After As String = "Col46"
    Public Const _Col_ID_Before As String = "Col47"
    Public Const _Col_ID_TbRequnceFaraiand As String = "Col48"
    Public Const _Col_Dt As String = "Col49"
    Public Const _Col_ID_TbFaraiand As String = "Col50"
    Public Const _Col_Status As String = "Col51"
    Public Const _Col_Level As String = "Col52"

    Sub New()
        _BuildTable()
    End Sub

    Public Sub _BuildTable()
        Me.TableName = _TablesName

        ' Adding a column by name alone gives it the String type, so IDs and levels are held as
        ' text here.
        Me.Columns.Add(_ID_Before)
        Me.Columns.Add(_ID_TbRequnceFaraiand)
        Me.Columns.Add(_ID_After)
        Me.Columns.Add(_Dt)
        Me.Columns.Add(_ID_TbFaraiand)
        Me.Columns.Add(_Status)
        Me.Columns.Add(_Level)
    End Sub

    Public Shared Function _GetSqlCommand() As String
        Dim Ok_Back As String = String.Empty

        ' The fragment carries neither SELECT nor FROM. Every piece but the last ends with a
        ' comma, so the joined text is one valid column list.
        Ok_Back &= "Tb10.Col47 as ID_Before,"
        Ok_Back &= "Tb10.Col48 as ID_TbRequnceFaraiand,"
        Ok_Back &= "Tb10.Col50 as ID_TbFaraiand,"
        Ok_Back &= "Tb10.Col49 as Dt,"
        Ok_Back &= "Tb10.Col51 as Status,"
        Ok_Back &= "Tb10.Col52 as Level,"
        Ok_Back &= "Tb10.Col46 as ID_After"

        Return Ok_Back
    End Function

    Public Class InfoTable
        Public _ID_After As Long = 0
        Public _ID_Before As Long = 0
        Public _ID_TbRequnceFaraiand As Long = 0
        Public _Dt As String = String.Empty
        Public _ID_TbFaraiand As Long = 0
        Public _Status As Long = 0
        Public _Level As Long = 0
    End Class

End Class
