''' <summary>
''' A DataTable whose column names also form the select list returned by the shared _GetSqlCommand.
''' That list takes twelve fields from alias Tb22 and seven from alias TbEnteghal, in the same order
''' that _BuildTable adds the columns. The caller supplies the FROM clause and the join that defines
''' both aliases. InfoTable holds one row's values as fields.
''' </summary>
Public Class ClsPrs_EnteghalView
    Inherits DataTable
    Public Sub New()
        MyBase.New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' _BuildTable does not assign this to TableName, so the constant matters only to callers that
    ''' set or compare the name themselves.
    ''' </summary>
    Public Const _TablesName As String = "TbPrs_Enteghal"
    Public Const _Code As String = "Code"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Jensiat As String = "Jensiat"
    Public Const _madrak As String = "madrak"
    Public Const _DtMadrak As String = "DtMadrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    ''' <summary>
    ''' The constant's name and its value differ. The column and the SQL use the text
    ''' TypeSandoughBazneshastegi, while InfoTable names the matching field _Estekhdam.
    ''' </summary>
    Public Const _Estekhdam As String = "TypeSandoughBazneshastegi"
    Public Const _Post As String = "Post"
    Public Const _Tel As String = "Tel"
    Public Const _Mob As String = "Mob"
    Public Const _Id_TbPrs As String = "ID_TbPrs"
    Public Const _maghta_m As String = "maghta_m"
    Public Const _Maghta As String = "Maghta"
    Public Const _State_Enteghal As String = "State_Enteghal"
    Public Const _Type_Enteghal As String = "Type_Enteghal"
    Public Const _ostan_m As String = "ostan_m"
    Public Const _shahr_m As String = "shahr_m"
    Public Const _ID_TbEnteghal As String = "ID_TbEnteghal"

    ''' <summary>
    ''' Adds nineteen String columns in exactly the order _GetSqlCommand selects them, including the
    ''' two ID columns.
    ''' </summary>
    Public Sub _BuildTable()
        Columns.Add(_Code)
        Columns.Add(_Name)
        Columns.Add(_Family)
        Columns.Add(_Jensiat)
        Columns.Add(_madrak)
        Columns.Add(_DtMadrak)
        Columns.Add(_ReshteMadrak)
        Columns.Add(_Estekhdam)
        Columns.Add(_Post)
        Columns.Add(_Tel)
        Columns.Add(_Mob)
        Columns.Add(_Id_TbPrs)
        Columns.Add(_maghta_m)
        Columns.Add(_Maghta)
        Columns.Add(_State_Enteghal)
        Columns.Add(_Type_Enteghal)
        Columns.Add(_ostan_m)
        Columns.Add(_shahr_m)
        Columns.Add(_ID_TbEnteghal)
    End Sub

    ''' <summary>
    ''' Builds a comma-separated select list only. Each item is qualified by its table alias, and
    ''' the resulting column names equal the constants above.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim Str As String = String.Empty

        Str &= "Tb22.Code,"
        Str &= "Tb22.Name,"
        Str &= "Tb22.Family,"
        Str &= "Tb22.Jensiat,"
        Str &= "Tb22.madrak,"
        Str &= "Tb22.DtMadrak,"
        Str &= "Tb22.ReshteMadrak,"
        Str &= "Tb22.TypeSandoughBazneshastegi,"
        Str &= "Tb22.Post,"
        Str &= "Tb22.Tel,"
        Str &= "Tb22.Mob,"
        Str &= "Tb22.ID_TbPrs,"

        Str &= "TbEnteghal.maghta_m,"
        Str &= "TbEnteghal.Maghta,"
        Str &= "TbEnteghal.State_Enteghal,"
        Str &= "TbEnteghal.Type_Enteghal,"
        Str &= "TbEnteghal.ostan_m,"
        Str &= "TbEnteghal.shahr_m,"
        ' The last item has no trailing comma, so a caller can append FROM directly.
        Str &= "TbEnteghal.ID_TbEnteghal"
        Return Str
    End Function

    ''' <summary>
    ''' The two IDs are Long with an initial value of 0, and every other field is a String that
    ''' starts empty. The table stores the same IDs in String columns.
    ''' </summary>
    Public Class InfoTable
        Public _Code As String = String.Empty
        Public _Name As String = String.Empty
        Public _Family As String = String.Empty
        Public _Jensiat As String = String.Empty
        Public _madrak As String = String.Empty
        Public _DtMadrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _Estekhdam As String = String.Empty
        Public _Post As String = String.Empty
        Public _Tel As String = String.Empty
        Public _Mob As String = String.Empty
        Public _Id_TbPrs As Long = 0
        Public _maghta_m As String = String.Empty
        Public _Maghta As String = String.Empty
        Public _State_Enteghal As String = String.Empty
        Public _Type_Enteghal As String = String.Empty
        Public _ostan_m As String = String.Empty
        Public _shahr_m As String = String.Empty
        Public _ID_TbEnteghal As Long = 0
    End Class
End Class
