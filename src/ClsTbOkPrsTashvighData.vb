''' <summary>
''' A DataTable named TbOkPrsTashvigh whose constructor builds five text columns, where the logical
''' names and stored column names are the same strings. _GetSqlCommand therefore aliases each column
''' to itself, and unlike the other tables it does not prefix the columns with a table name.
''' InfoTable holds one record plus a Selection value.
''' </summary>
Public Class ClsTbOkPrsTashvighData
    Inherits DataTable

    Public Const _Tablesname As String = "TbOkPrsTashvigh"

    Public Sub New()
        _BuildTable()
    End Sub
    Public Enum Selection
        _None
        _All
        _Ok
        _NotOK
    End Enum
    '----------- Constans --------------------------------------------
    Public Const _ID_TbOkPrsTashvigh As String = "ID_TbOkPrsTashvigh"
    Public Const _ID_TbErgaTashvigh As String = "ID_TbErgaTashvigh"
    Public Const _ID_TbPrsTashvigh As String = "ID_TbPrsTashvigh"
    Public Const _Mantaghe_ok As String = "Mantaghe_ok"
    Public Const _Option As String = "Option"

    '-----------------------------------------------------------------
    Public Sub _BuildTable()
        With Me
            .TableName = _Tablesname
            ' These literals equal the values of the constants above, so the column names match
            ' those constants.
            .Columns.Add("ID_TbErgaTashvigh")
            .Columns.Add("ID_TbOkPrsTashvigh")
            .Columns.Add("ID_TbPrsTashvigh")
            .Columns.Add("Mantaghe_ok")
            .Columns.Add("Option")
        End With
    End Sub
    '-------------------- Fields ------------------------
    Public Const _Col_ID_TbOkPrsTashvigh As String = "ID_TbOkPrsTashvigh"
    Public Const _Col_ID_TbErgaTashvigh As String = "ID_TbErgaTashvigh"
    Public Const _Col_ID_TbPrsTashvigh As String = "ID_TbPrsTashvigh"
    Public Const _Col_Mantaghe_ok As String = "Mantaghe_ok"
    Public Const _Col_Option As String = "Option"

    '-----------------------------------------------------
    Public Shared Function _GetSqlCommand() As String
        Dim _Out_Str As String = String.Empty
        _Out_Str += "ID_TbErgaTashvigh as ID_TbErgaTashvigh,"
        _Out_Str += "ID_TbOkPrsTashvigh as ID_TbOkPrsTashvigh,"
        _Out_Str += "ID_TbPrsTashvigh as ID_TbPrsTashvigh,"
        _Out_Str += "Option as Option,"
        _Out_Str += "Mantaghe_ok as Mantaghe_ok"

        Return _Out_Str

    End Function
    Public Class InfoTable
        Public _ID_TbOkPrsTashvigh As Long = 0
        Public _ID_TbErgaTashvigh As Long = 0
        Public _ID_TbPrsTashvigh As Long = 0
        ''' <summary>
        ''' CStr(0) gives the text "0", so an unset record reads as zero rather than empty.
        ''' </summary>
        Public _Mantaghe_Ok As String = CStr(0)
        Public _Option As Integer = 0
        ''' <summary>
        ''' _None is the first member, so it is also the default value of any Selection variable.
        ''' </summary>
        Public _Selection As Selection = Selection._None
    End Class
End Class
