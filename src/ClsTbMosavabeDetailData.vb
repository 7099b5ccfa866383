''' <summary>
''' A DataTable named Tb6 whose constructor builds six text columns under logical names, each paired
''' with a stored column code from Col27 to Col32. _GetSqlCommand aliases every stored code to its
''' logical name. InfoTable holds one record with typed fields. Unlike the other tables, this class
''' has no helper that translates between names and labels.
''' </summary>
Public Class ClsTbMosavabeDetailData
    Inherits DataTable

    Public Const _TablesName As String = "Tb6"

    Public Sub New()
        _BuildTable()
    End Sub

    '-------------------- Constans ------------------------
    Public Const _Name_detail As String = "Name_Detail"
    Public Const _ID_TbMosavabe As String = "ID_TbMosavabe"
    Public Const _ID_TbMosavabeDetail As String = "ID_TbMosavabeDetail"
    Public Const _Status_Detail As String = "Status_Detail"
    Public Const _Paraf_Detail As String = "Paraf_Detail"
    Public Const _ID_TbTarhDetail As String = "ID_TbTarhDetail"

    '-----------------------------------------------------
    Public Sub _BuildTable()
        With Me
            .TableName = _TablesName
            .Columns.Add(_ID_TbMosavabe)
            .Columns.Add(_ID_TbMosavabeDetail)
            .Columns.Add(_ID_TbTarhDetail)
            .Columns.Add(_Name_detail)
            .Columns.Add(_Paraf_Detail)
            .Columns.Add(_Status_Detail)
        End With
    End Sub

    '-----------------------------------------------------
    Public Const _Col_Name_detail As String = "Col27"
    Public Const _Col_ID_TbMosavabe As String = "Col28"
    Public Const _Col_ID_TbMosavabeDetail As String = "Col29"
    Public Const _Col_Status_Detail As String = "Col30"
    Public Const _Col_Paraf_Detail As String = "Col31"
    Public Const _Col_ID_TbTarhDetail As String = "Col32"

    '-----------------------------------------------------
    Public Shared Function _GetSqlCommand() As String
        Dim _Out_Str As String = String.Empty
        ' The select order differs from the column order in _BuildTable. Each alias still equals a
        ' column name, so the two agree by name rather than by position.
        _Out_Str += "Tb6.Col29 as ID_TbMosavabeDetail,"
        _Out_Str += "Tb6.Col32 as ID_TbTarhDetail,"
        _Out_Str += "Tb6.Col28 as ID_TbMosavabe,"
        _Out_Str += "Tb6.Col31 as Paraf_Detail,"
        _Out_Str += "Tb6.Col30 as Status_Detail,"
        _Out_Str += "Tb6.Col27 as Name_Detail"
        Return _Out_Str
    End Function
    Public Class InfoTable
        Public _Name_Detail As String = String.Empty
        Public _ID_TbMosavabeDetail As Long = 0
        Public _ID_TbMosavabe As Long = 0
        Public _ID_TbTarhDetail As Long = 0
        ''' <summary>
        ''' Assigning Nothing here gives the enum's zero value, as it does for any value type.
        ''' </summary>
        Public _Status_Detail As ClsGlobal._Options = Nothing
        Public _Paraf_Detail As String = String.Empty

    End Class
End Class
