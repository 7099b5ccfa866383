''' <summary>
''' Defines a DataTable schema for rows holding a description, start and end values, day, month and
''' year counts, a parallel set of Bime counts, and several link ids. Public constants hold the
''' column names so that other code can address columns without string literals. The constructor
''' builds the schema, and InfoTable carries one row's values plus an _Updated flag for each
''' editable field and two selection settings. _GetSqlCommand returns the matching select-column
''' list, read mostly from alias Tb23 and using aliases equal to the constants, so results can be
''' matched to columns by name.
''' </summary>
Public Class ClsTbOne_PadashPaianKhedmatView
    Inherits DataTable

    ''' <summary>
    ''' The table name is TbOneView rather than a name derived from the class, so any lookup by
    ''' table name in a DataSet must use this constant.
    ''' </summary>
    Public Const _TablesName As String = "TbOneView"
    Public Const _Sharhe As String = "Sharhe_TbOne"
    Public Const _StartDate As String = "StartDate_TbOne"
    Public Const _EndDate As String = "EndDate_TbOne"
    Public Const _Days As String = "Days_TbOne"
    Public Const _Month As String = "Month_TbOne"
    Public Const _Years As String = "Years_TbOne"
    Public Const _SharheBime As String = "SharheBime_TbOne"
    Public Const _DaysBime As String = "DaysBime_TbOne"
    Public Const _MonthsBime As String = "MonthsBime_TbOne"
    Public Const _YearsBime As String = "YearsBime_TbOne"
    Public Const _Id_TbPrs As String = "Id_TbPrs"
    Public Const _ID_TabOne As String = "ID_TabOne"
    Public Const _ID_TbH580 As String = "ID_TbH580"
    ''' <summary>
    ''' The column name keeps its leading underscore, which matches Tb23._ID_TbUser in
    ''' _GetSqlCommand.
    ''' </summary>
    Public Const _ID_TbUser As String = "_ID_TbUser"
    Public Const _ID_TabOne_Transfer As String = "ID_TabOne_Transfer"
    Public Const _Type_For_Form_TbOne As String = "Type_For_Form_TbOne"
    Public Const _By_Sanavat_Bime_TbOne As String = "By_Bime_TbOne"
    ''' <summary>
    ''' These two names match aliases returned by _GetSqlCommand, but _BuildTable adds no column for
    ''' either of them.
    ''' </summary>
    Public Const _Col_Options As String = "Col_Options"
    Public Const _Col_Ghanon As String = "Col_Ghanon"
    Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns added without a type default to String. Only the six count columns are Integer.
    ''' </summary>
    Sub _BuildTable(Optional ByVal _for_Print As Boolean = False)
        TableName = _TablesName
        Columns.Add(_Sharhe)
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        ' Each Integer count gets DefaultValue 0, so NewRow yields 0 instead of DBNull, consistent
        ' with COALESCE(...,0) in the query.
        Columns.Add(_Days, GetType(Integer))
        Columns(_Days).DefaultValue = 0
        Columns.Add(_Month, GetType(Integer))
        Columns(_Month).DefaultValue = 0
        Columns.Add(_Years, GetType(Integer))
        Columns(_Years).DefaultValue = 0

        Columns.Add(_DaysBime, GetType(Integer))
        Columns(_DaysBime).DefaultValue = 0
        Columns.Add(_MonthsBime, GetType(Integer))
        Columns(_MonthsBime).DefaultValue = 0
        Columns.Add(_YearsBime, GetType(Integer))
        Columns(_YearsBime).DefaultValue = 0

        Columns.Add(_SharheBime)
        ' The id columns are added without a type, so they store strings even though InfoTable
        ' keeps these ids as Long.
        Columns.Add(_Id_TbPrs)
        Columns.Add(_ID_TabOne)
        Columns.Add(_ID_TbH580)
        Columns.Add(_ID_TbUser)
        Columns.Add(_ID_TabOne_Transfer)
        Columns.Add(_Type_For_Form_TbOne)
        Columns.Add(_By_Sanavat_Bime_TbOne)

    End Sub

    Public Class InfoTable
#Region "ClsProperty"
        Public _Sharhe As String = String.Empty
        Public _StartDate As String = String.Empty
        Public _EndDate As String = String.Empty
        Public _Days As Integer = 0
        Public _Month As Integer = 0
        Public _Years As Integer = 0
        Public _SharheBime As String = String.Empty
        Public _DaysBime As Integer = 0
        Public _MonthsBime As Integer = 0
        Public _YearsBime As Integer = 0
        Public _Id_TbPrs As Long = 0
        Public _ID_TabOne As Long = 0
        Public _ID_TbH580 As Long = 0
        Public _ID_TBUser As Long = 0
        Public _Selection As _Selection = _Selection._By_Prs
        Public _Selected As _Select_Date = _Select_Date._None
        Public _ID_TabOne_Transfer As Long = 0
        Public _Type_For_Form_TbOne As Integer = 0
        Public _By_Sanavat_Bime_TbOne As Integer = 0
        ''' <summary>
        ''' Every _Update_ flag starts at _No and pairs with the like-named value field above. The
        ''' ids, _Selection and _Selected have no flag.
        ''' </summary>
        Public _Update_Sharhe As _Updated = _Updated._No
        Public _Update_StartDate As _Updated = _Updated._No
        Public _Update_EndDate As _Updated = _Updated._No
        Public _Update_Days As _Updated = _Updated._No
        Public _Update_Month As _Updated = _Updated._No
        Public _Update_Years As _Updated = _Updated._No
        Public _Update_SharheBime As _Updated = _Updated._No
        Public _Update_DaysBime As _Updated = _Updated._No
        Public _Update_MonthsBime As _Updated = _Updated._No
        Public _Update_YearsBime As _Updated = _Updated._No
        Public _Update_Type_For_Form_TbOne As _Updated = _Updated._No
        Public _Update_By_Sanavat_Bime_TbOne As _Updated = _Updated._No

#End Region

    End Class

    ''' <summary>
    ''' Returns only the column list after SELECT. The caller's FROM clause must alias the main
    ''' table as Tb23 and also provide Tb_Options.Col_Options and a Col_Ghanon column.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim strQuery As String = "Tb23.ID_TabOne,"
        strQuery &= "Tb23.ID_TbH580,"
        strQuery &= "Tb23.Sharhe_TbOne,"
        strQuery &= "Tb23.StartDate_TbOne,"
        strQuery &= "Tb23.EndDate_TbOne,"
        strQuery &= "Tb23.SharheBime_TbOne,"
        ' COALESCE replaces a NULL count with 0 and CONVERT casts it to numeric(18,0), so a NULL
        ' Days_TbOne comes back as 0. Loading these values into the Integer columns requires them
        ' to fit the Int32 range.
        strQuery &= "CONVERT(numeric(18, 0),COALESCE(Tb23.Days_TbOne,0)) as Days_TbOne,"
        strQuery &= "CONVERT(numeric(18, 0),COALESCE(Tb23.Month_TbOne,0)) as Month_TbOne,"
        strQuery &= "CONVERT(numeric(18, 0),COALESCE(Tb23.Years_TbOne,0)) as Years_TbOne,"
        strQuery &= "CONVERT(numeric(18, 0),COALESCE(Tb23.DaysBime_TbOne,0)) as DaysBime_TbOne,"
        strQuery &= "CONVERT(numeric(18, 0),COALESCE(Tb23.MonthsBime_TbOne,0)) as MonthsBime_TbOne,"
        strQuery &= "CONVERT(numeric(18, 0),COALESCE(Tb23.YearsBime_TbOne,0)) as YearsBime_TbOne,"
        strQuery &= "Tb23._ID_TbUser,"
        strQuery &= "Tb23.Type_For_Form_TbOne,"
        strQuery &= "Tb23.By_Bime_TbOne,"
        strQuery &= "Tb23.Id_TbPrs"
        ' These fragments start with a comma because the Id_TbPrs line has none. A missing option
        ' value comes back as the text 'False' instead of NULL.
        strQuery &= ",Coalesce(Tb_Options.Col_Options,'False') as Col_Options "
        strQuery &= ",Coalesce( Col_Ghanon,'False') as Col_Ghanon "

        Return strQuery

    End Function

End Class
