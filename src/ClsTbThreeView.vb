''' <summary>
''' Defines a DataTable of per-person entries and the column list that reads them from a source
''' aliased Tb25, joined with Tb69 and Tb22. Column names live in public constants, and some
''' constant names differ from their values, so callers should index columns through the constants.
''' The constructor calls _BuildTable, which adds sixteen untyped String columns. The shared
''' _GetSqlCommand returns only the column list for the caller's query. InfoTable is a plain field
''' holder with _Update flags for eight of its values.
''' </summary>
Public Class ClsTbThreeView
    Inherits DataTable
    Public Const _TablesName As String = "ClsTbThreeView"
    Public Const _Sharhe_TbThree As String = "Sharhe_TbThree"
    Public Const _StartDate_TbThree As String = "StartDate_TbThree"
    Public Const _EndDate_TbThree As String = "EndDate_TbThree"
    Public Const _Days_TbThree As String = "Days_TbThree"
    Public Const _Months_TbThree As String = "Months_TbThree"
    Public Const _Years_TbThree As String = "Years_TbThree"
    ''' <summary>
    ''' The constant's name omits the suffix, but its value Id_TbPrs_TbThree is the real column name
    ''' and matches Tb25.Id_TbPrs_TbThree in the query.
    ''' </summary>
    Public Const _Id_TbPrs As String = "Id_TbPrs_TbThree"
    Public Const _ID_TbThree As String = "ID_TbThree"
    ''' <summary>
    ''' The three sum constants map to the shorter names SumDays, SumMonths and SumYears.
    ''' </summary>
    Public Const _SumDays_TbThree As String = "SumDays"
    Public Const _SumMonths_TbThree As String = "SumMonths"
    Public Const _SumYears_TbThree As String = "SumYears"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    Public Const _ID_TbUser As String = "ID_TbUser"
    Public Const _ID_TbThree_Transfer As String = "ID_TbThree_Transfer"
    Public Const _AccetedInSanavat_TbThree As String = "AccetedInSanavat_TbThree"
    Public Const _Type_For_Form_TbThree As String = "Type_For_Form_TbThree"
    Public Const _CMeli As String = "CMeli"
    Public Const _Name As String = "Name"
    Public Const _Family As String = "Family"
    Public Const _Status_TbH580 As String = "Status_TbH580"
    Public Const _Code As String = "Code"
    Public Sub New()
        Call _BuildTable()
    End Sub
    Public Sub _BuildTable()
        Me.TableName = _TablesName
        Columns.Add(_Sharhe_TbThree)
        Columns.Add(_StartDate_TbThree)
        Columns.Add(_EndDate_TbThree)
        Columns.Add(_Days_TbThree)
        Columns.Add(_Months_TbThree)
        Columns.Add(_Years_TbThree)
        Columns.Add(_Id_TbPrs)

        Columns.Add(_ID_TbThree)

        ' The sum columns are added in years, days, months order, which differs from the constant
        ' order. Lookups by name are not affected.
        Columns.Add(_SumYears_TbThree)
        Columns.Add(_SumDays_TbThree)
        Columns.Add(_SumMonths_TbThree)
        Columns.Add(_ID_TbH580)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TbThree_Transfer)
        Columns.Add(_AccetedInSanavat_TbThree)
        Columns.Add(_Type_For_Form_TbThree)
    End Sub
    Public Shared Function _GetSqlCommand() As String
        Dim _Sql As String = String.Empty

        _Sql &= "Tb25.Sharhe_TbThree,"
        _Sql &= "Tb25.StartDate_TbThree,"
        _Sql &= "Tb25.EndDate_TbThree,"

        ' COALESCE turns a null count into 0, and CONVERT makes the result numeric(18, 0). A
        ' stored null therefore reads as 0, while a stored 12 stays 12.
        _Sql &= "CONVERT(numeric(18, 0),COALESCE(Tb25.Days_TbThree,0)) as Days_TbThree,"
        _Sql &= "CONVERT(numeric(18, 0),COALESCE(Tb25.Months_TbThree,0)) as Months_TbThree,"
        _Sql &= "CONVERT(numeric(18, 0),COALESCE(Tb25.Years_TbThree,0)) as Years_TbThree,"

        _Sql &= "Tb25.Id_TbPrs_TbThree,"
        _Sql &= "Tb25.ID_TbH580,"
        _Sql &= "Tb25.ID_TbUser,"
        _Sql &= "Tb25.ID_TbThree_Transfer,"
        _Sql &= "Tb25.AccetedInSanavat_TbThree,"
        _Sql &= "Tb25.ID_TbThree,"

        _Sql &= "Tb69.Name,"
        _Sql &= "Tb69.Family,"
        _Sql &= "Tb69.CMeli,"

        ' The last item carries no trailing comma. The caller's query must define the Tb25, Tb69
        ' and Tb22 aliases.
        _Sql &= "Tb22.Code"
        Return _Sql
    End Function

    Public Class InfoTable
        ''' <summary>
        ''' These four fields have no matching table column. They start as empty strings or as
        ''' _StateHokm._None.
        ''' </summary>
        Public _Start As String = String.Empty
        Public _End As String = String.Empty
        Public _Status As _StateHokm = _StateHokm._None
        Public _dtEjra As String = String.Empty


        Public _Sharhe_TbThree As String = String.Empty
        Public _StartDate_TbThree As String = String.Empty
        Public _EndDate_TbThree As String = String.Empty
        Public _Days_TbThree As Integer = 0
        Public _Months_TbThree As Integer = 0
        Public _Years_TbThree As Integer = 0

        Public _Id_TbPrs As Long = 0
        Public _ID_TbThree As Long = 0
        Public _ID_TbH580 As Long = 0
        Public _ID_TbUser As Long = 0
        Public _ID_TbThree_Transfer As Long = 0
        ''' <summary>
        ''' _selection starts as _Selection._By_Prs, not as a None value like _Selected below.
        ''' </summary>
        Public _selection As _Selection = _Selection._By_Prs

        Public _AccetedInSanavat_TbThree As Long = 0
        Public _Type_For_Form_TbThree As Long = 0


        ''------------------------------------
        Public _Type_Selected As ClsPrintAllFormView._Selected
        Public _Selected As _Select_Date = _Select_Date._None
        ''------------------------------


        Public _Update_Sharhe As _Updated = _Updated._No
        Public _Update_StartDate As _Updated = _Updated._No
        Public _Update_EndDate As _Updated = _Updated._No
        Public _Update_Days As _Updated = _Updated._No
        Public _Update_Months As _Updated = _Updated._No
        Public _Update_Years As _Updated = _Updated._No
        Public _Update_AccetedInSanavat_TbThree As _Updated = _Updated._No
        Public _Update_Type_For_Form_TbThree As _Updated = _Updated._No


    End Class
End Class
