' Defines an in-memory table named Tb71 for notice records, and the SQL column list that selects
' them from Tb71 together with person details from Tb22. infoTable holds one record's values with
' change flags for some fields, and _Selected lists the kinds of selection the holder can record.
Imports misarel.ClsGlobal

Public Class ClsTbEblaghView
    Inherits DataTable
    Public Sub New()
        MyBase.New()
        TableName = "Tb71"
        ' Columns.Add with only a name creates String columns, so the IDs, hours and dates all
        ' land here as text.
        Columns.Add("ID_TbEblagh")
        Columns.Add("ID_TbHBedehiKosor")
        Columns.Add("Sn_TbEblagh")
        Columns.Add("Dt_Register_TbEblagh")
        Columns.Add("DtStart")
        Columns.Add("DtEnd")
        Columns.Add("Hour")
        Columns.Add("HourHesab")
        Columns.Add("ID_TbUser")
        Columns.Add("ID_TbPost")
        Columns.Add("ID_TbPrs")
        Columns.Add("Dt_TbEblagh")
        Columns.Add("Unit_TbEblagh")
        Columns.Add("Status_TbEblagh")
        Columns.Add("Dt_Request_TbEblagh")
    End Sub

    ''' <summary>
    ''' The list ends with a comma after DtBorn, so any text joined after the result is read as a
    ''' further select item. The Tb22 aliases have no column in this table's constructor.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String

        Dim sb As String = String.Empty

        sb &= "Tb71.Col856 as ID_TbEblagh,"
        sb &= "Tb71.Col857 as ID_TbHBedehiKosor,"
        sb &= "Tb71.Col858 as Sn_TbEblagh,"
        sb &= "Tb71.Col859 as Dt_Register_TbEblagh,"
        sb &= "Tb71.Col860 as DtStart,"
        sb &= "Tb71.Col861 as DtEnd,"
        sb &= "Tb71.Col862 as Hour,"
        sb &= "Tb71.Col863 as HourHesab,"

        sb &= "Tb71.Col864 as ID_TbUser,"
        sb &= "Tb71.Col865 as ID_TbPost,"
        sb &= "Tb71.Col866 as ID_TbPrs,"
        sb &= "Tb71.Col867 as Dt_TbEblagh,"
        sb &= "Tb71.Col868 as Unit_TbEblagh,"
        ' Col870 and Col869 appear in the reverse of their order in the constructor, since the
        ' aliases, not the positions, carry the names.
        sb &= "Tb71.Col870 as Dt_Request_TbEblagh,"
        sb &= "Tb71.Col869 as Status_TbEblagh,"

        sb &= "Tb22.Col135 as Code,"
        sb &= "Tb22.Col136 as Name,"
        sb &= "Tb22.Col137 as Family,"
        sb &= "Tb22.Col138 as NFather,"
        sb &= "Tb22.Col139 as CMeli,"
        sb &= "Tb22.Col140 as ShSh,"
        sb &= "Tb22.Col177 as Mborn,"
        sb &= "Tb22.Col143 as MSodor,"
        sb &= "Tb22.Col142 as DtBorn,"

        Return sb
    End Function

    Public Class infoTable
        Public _ID_TbEblagh As Long = 0
        Public _ID_TbHBedehiKosor As Long = 0
        Public _Sn_TbEblagh As String = String.Empty
        Public _Dt_Register_TbEblagh As String = String.Empty
        Public _DtStart As String = String.Empty
        Public _DtEnd As String = String.Empty
        Public _hour As Integer = 0
        Public _HourHesab As Integer = 0
        Public _ID_TBUser As Long = 0
        Public _ID_TBPost As Long = 0
        Public _ID_TbPrs As Long = 0
        Public _Dt_TbEblagh As String = String.Empty
        Public _Unit_TbEblagh As String = String.Empty
        ''' <summary>
        ''' Status is held as a _StateHokm value starting at _None, while the table column for it is
        ''' a String column.
        ''' </summary>
        Public _Status_TbEblagh As _StateHokm = _StateHokm._None
        Public _Dt_Request_TbEblagh As String = String.Empty

        Public _Update_Sn_TbEblagh As _Updated = _Updated._No
        Public _Update_Dt_Register_TbEblagh As _Updated = _Updated._No

        Public _Update_hour As _Updated = _Updated._No
        Public _Update_HourHesab As _Updated = _Updated._No
        Public _Update_ID_TBUser As _Updated = _Updated._No
        Public _Update_Dt_TbEblagh As _Updated = _Updated._No
        Public _Update_Unit_TbEblagh As _Updated = _Updated._No
        Public _Selected As _Selected = _Selected._None
    End Class

    ''' <summary>
    ''' _Selected numbers its values 0 to 3, and a new infoTable starts at _None.
    ''' </summary>
    Public Enum _Selected

        _None = 0
        _Prs = 1
        _Bedhi = 2

        _Unit = 3

    End Enum

End Class
