''' <summary>
''' Defines the in-memory shape of a Tb_Eblagh result: the constructor names the table and adds 18
''' String columns, ten taken from Tb_Eblagh and eight person fields. The shared _GetSqlCommand
''' returns the matching select list in the same order, qualifying the last eight fields with Tb22.
''' A caller embeds that list in its own query and can fill this table by column name. The nested
''' InfoTable holds one such record as typed fields.
''' </summary>
Public Class ClsEblaghView
    Inherits DataTable

    Public Const _TablesName As String = "Tb_Eblagh"

    Public Const _Code As String = "Code"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _DtStart As String = "DtStart"
    Public Const _Maghta As String = "Maghta"
    Public Const _PostGhabl As String = "PostGhabl"
    Public Const _PostJadid As String = "PostJadid"
    Public Const _StatusGhabl As String = "StatusGhabl"
    Public Const _StatusJadid As String = "StatusJadid"
    Public Const _ID_TbEblagh As String = "ID_TbEblagh"
    Public Const _ID_TbPrs As String = "ID_TbPrs"

    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Jensiat As String = "Jensiat"
    Public Const _madrak As String = "madrak"
    Public Const _DtMadrak As String = "DtMadrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    ''' <summary>
    ''' The constant's name differs from its value: the column is named TypeSandoughBazneshastegi so
    ''' that it matches the field name returned by the select list.
    ''' </summary>
    Public Const _Estekhdam As String = "TypeSandoughBazneshastegi"
    Public Const _Post As String = "Post"

    ''' <summary>
    ''' _BuildTable runs once here, and calling it again on the same instance throws
    ''' DuplicateNameException because every column name would already exist.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    Public Sub _BuildTable()
        TableName = _TablesName

        Columns.Add(_Code)
        Columns.Add(_DtSodor)
        Columns.Add(_DtStart)
        Columns.Add(_Maghta)
        Columns.Add(_PostGhabl)
        Columns.Add(_PostJadid)
        Columns.Add(_StatusGhabl)
        Columns.Add(_StatusJadid)
        Columns.Add(_ID_TbEblagh)
        Columns.Add(_ID_TbPrs)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_Jensiat)
        Columns.Add(_madrak)
        Columns.Add(_DtMadrak)
        Columns.Add(_ReshteMadrak)
        Columns.Add(_Estekhdam)
        Columns.Add(_Post)
    End Sub

#Region "SELECT"
    ''' <summary>
    ''' Returns only the comma-separated field list, without SELECT or FROM, and the last item has
    ''' no trailing comma, so a caller can prepend SELECT and append its own FROM clause directly.
    ''' The unqualified result names match the 18 column names from _BuildTable.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim Rslt As String = String.Empty
        Rslt += "Tb_Eblagh.Code,"
        Rslt += "Tb_Eblagh.DtSodor,"
        Rslt += "Tb_Eblagh.DtStart,"
        Rslt += "Tb_Eblagh.Maghta,"
        Rslt += "Tb_Eblagh.PostGhabl,"
        Rslt += "Tb_Eblagh.PostJadid,"
        Rslt += "Tb_Eblagh.StatusGhabl,"
        Rslt += "Tb_Eblagh.StatusJadid,"
        Rslt += "Tb_Eblagh.ID_TbEblagh,"
        Rslt += "Tb_Eblagh.ID_TbPrs,"

        ' The Tb22 qualifier must resolve to a table or alias in the caller's FROM clause, or the
        ' query fails.
        Rslt += "Tb22.Name,"
        Rslt += "Tb22.Family,"
        Rslt += "Tb22.Jensiat,"
        Rslt += "Tb22.madrak,"
        Rslt += "Tb22.DtMadrak,"
        Rslt += "Tb22.ReshteMadrak,"
        Rslt += "Tb22.TypeSandoughBazneshastegi,"
        Rslt += "Tb22.Post"
        Return Rslt
    End Function
#End Region
#Region "Table Info"
    ''' <summary>
    ''' Plain holder for one record. The IDs are Long and start at 0, and every other field starts
    ''' as String.Empty, so no field is Nothing after construction.
    ''' </summary>
    Public Class InfoTable
        Public _Code As String
        Public _DtSodor As String   ''تاریخ صدور ابلاغ
        Public _DtStart As String        ''تاریخ اجرای  ابلاغ
        Public _Maghta As String            ''مقطع
        Public _PostGhabl As String   'پست قبلی
        Public _PostJadid As String   'پست جدید
        Public _StatusGhabl As String  'وضعیت قبلی
        Public _StatusJadid As String    'وضعیت جدید
        Public _ID_TbEblagh As Long
        Public _ID_TbPrs As Long

        Public _Name As String
        Public _Family As String
        Public _Jensiat As String
        Public _madrak As String
        Public _DtMadrak As String
        Public _ReshteMadrak As String
        Public _Estekhdam As String
        Public _Post As String
        Public Sub New()
            _Code = String.Empty
            _DtSodor = String.Empty   ''تاریخ صدور ابلاغ
            _DtStart = String.Empty        ''تاریخ اجرای  ابلاغ
            _Maghta = String.Empty            ''مقطع
            _PostGhabl = String.Empty   'پست قبلی
            _PostJadid = String.Empty   'پست جدید
            _StatusGhabl = String.Empty  'وضعیت قبلی
            _StatusJadid = String.Empty    'وضعیت جدید
            _ID_TbEblagh = 0
            _ID_TbPrs = 0

            _Name = String.Empty
            _Family = String.Empty
            _Jensiat = String.Empty
            _madrak = String.Empty
            _DtMadrak = String.Empty
            _ReshteMadrak = String.Empty
            _Estekhdam = String.Empty
            _Post = String.Empty
        End Sub

    End Class
#End Region
End Class
