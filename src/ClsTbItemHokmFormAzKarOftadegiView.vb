''' <summary>
''' Defines an in-memory table whose columns are created once by the constructor and named to match
''' the aliases in the select list that _GetSqlCommand returns, so rows read with that list can be
''' loaded into it by column name. _GetSqlCommand supplies only the comma-separated column
''' expressions over a source aliased Tb123. The calling query therefore has to add the SELECT
''' keyword, the FROM clause that defines Tb123, and whatever source supplies Col_Ghanon and
''' Col_Options. The nested InfoTable holds one row's values in typed fields, each with its own
''' update marker, and starts with zeros, empty text, False flags and every marker at _No.
''' </summary>
Public Class ClsTbItemHokmFormAzKarOftadegiView

    Inherits DataTable

    ''' <summary>
    ''' Assigned to TableName by _BuildTable as a fixed label; it is not the Tb123 alias that the
    ''' select list reads from.
    ''' </summary>
    Public Const _TablesName As String = "Tb118"

    ''' <summary>
    ''' Each constant is both a column name in this table and the alias that the select list gives
    ''' the matching expression, so renaming only one side breaks loading by name.
    ''' </summary>
    Public Const _CodePardakht_TbItemHokmFormAzKarOftadegi As String = "CodePardakht_TbItemHokmFormAzKarOftadegi"
    Public Const _SharhePardakht_TbItemHokmFormAzKarOftadegi As String = "SharhePardakht_TbItemHokmFormAzKarOftadegi"
    Public Const _FiNew_TbItemHokmFormAzKarOftadegi As String = "FiNew_TbItemHokmFormAzKarOftadegi"
    Public Const _FiOld_TbItemHokmFormAzKarOftadegi As String = "FiOld_TbItemHokmFormAzKarOftadegi"
    Public Const _ScoreNew_TbItemHokmFormAzKarOftadegi As String = "ScoreNew_TbItemHokmFormAzKarOftadegi"
    Public Const _ScoreOld_TbItemHokmFormAzKarOftadegi As String = "ScoreOld_TbItemHokmFormAzKarOftadegi"
    Public Const _ID_TbHFormAzKarOftadegi As String = "ID_TbHFormAzKarOftadegi"

    Public Const _ID_TbItemHokmFormAzKarOftadegi As String = "ID_TbItemHokmFormAzKarOftadegi"
    Public Const _ID_TbItemHokmFormAzKarOftadegi_Transfer As String = "ID_TbItemHokmFormAzKarOftadegi_Transfer"
    Public Const _Sharh_TbItemHokmFormAzKarOftadegi As String = "Sharh_TbItemHokmFormAzKarOftadegi"

    Public Const _IsGhanon_TbItemHokmFormAzKarOftadegi As String = "IsGhanon_TbItemHokmFormAzKarOftadegi"
    Public Const _IsOptions_TbItemHokmFormAzKarOftadegi As String = "IsOptions_TbItemHokmFormAzKarOftadegi"
    Public Const _IsMisarel_TbItemHokmFormAzKarOftadegi As String = "IsMisarel_TbItemHokmFormAzKarOftadegi"

    Public Const _ID_TBUser_TbItemHokmFormAzKarOftadegi As String = "ID_TBUser_TbItemHokmFormAzKarOftadegi"
    Public Const _Col_Options As String = "Col_Options"


    ''' <summary>
    ''' Col_Ghanon and Col_Options have no table suffix and _GetSqlCommand reads them unqualified,
    ''' so SQL resolves them against whichever joined source in the caller's query has such a
    ''' column.
    ''' </summary>
    Public Const _Col_Ghanon As String = "Col_Ghanon"

    ''' <summary>
    ''' Fi_Ghanon and Fi_Options hold FiNew when the matching Col_ flag is true and zero otherwise;
    ''' the value is computed in SQL, not in this class.
    ''' </summary>
    Public Const _Fi_Ghanon As String = "Fi_Ghanon"

    Public Const _Fi_Options As String = "Fi_Options"

    ''' <summary>
    ''' The three Fi_Is columns apply the same gating, each multiplying FiNew by one of the
    ''' IsGhanon, IsOptions or IsMisarel flags.
    ''' </summary>
    Public Const _Fi_IsGhanon_TbItemHokmFormAzKarOftadegi As String = "Fi_IsGhanon_TbItemHokmFormAzKarOftadegi"

    Public Const _Fi_IsOptions_TbItemHokmFormAzKarOftadegi As String = "Fi_IsOptions_TbItemHokmFormAzKarOftadegi"

    Public Const _Fi_IsMisarel_TbItemHokmFormAzKarOftadegi As String = "Fi_IsMisarel_TbItemHokmFormAzKarOftadegi"


#Region "_BuildTable"
    ''' <summary>
    ''' Because the schema is built here, every instance already has all its columns before any row
    ''' is added or loaded.
    ''' </summary>
    Public Sub New()

        _BuildTable()
    End Sub

    ''' <summary>
    ''' A second call on the same instance throws, because DataColumnCollection.Add rejects a
    ''' duplicate column name, and the constructor has already called it once.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName


        ' Typed columns convert incoming values as they are stored, and a value that cannot
        ' convert to the column type raises an error instead of being kept as text.
        Columns.Add(_CodePardakht_TbItemHokmFormAzKarOftadegi, GetType(Integer))
        Columns.Add(_SharhePardakht_TbItemHokmFormAzKarOftadegi, GetType(String))
        ' With an empty-text DefaultValue, a row created through NewRow starts with empty text in
        ' this column instead of DBNull.
        Columns(_SharhePardakht_TbItemHokmFormAzKarOftadegi).DefaultValue = ""

        Columns.Add(_FiOld_TbItemHokmFormAzKarOftadegi, GetType(Long))
        Columns.Add(_FiNew_TbItemHokmFormAzKarOftadegi, GetType(Long))
        Columns.Add(_ScoreOld_TbItemHokmFormAzKarOftadegi, GetType(Double))
        Columns.Add(_ScoreNew_TbItemHokmFormAzKarOftadegi, GetType(Double))

        ' These ID columns are added without a type, so they hold String, while InfoTable keeps
        ' the same IDs as Long; any copy between the two needs a conversion.
        Columns.Add(_ID_TbHFormAzKarOftadegi)
        Columns.Add(_ID_TbItemHokmFormAzKarOftadegi)
        Columns.Add(_ID_TbItemHokmFormAzKarOftadegi_Transfer)
        Columns.Add(_Sharh_TbItemHokmFormAzKarOftadegi, GetType(String))
        Columns(_Sharh_TbItemHokmFormAzKarOftadegi).DefaultValue = ""

        ' The select list coalesces NULL flags to 'False', so loaded rows carry False in these
        ' Boolean columns rather than DBNull.
        Columns.Add(_IsGhanon_TbItemHokmFormAzKarOftadegi, GetType(Boolean))
        Columns.Add(_IsOptions_TbItemHokmFormAzKarOftadegi, GetType(Boolean))
        Columns.Add(_IsMisarel_TbItemHokmFormAzKarOftadegi, GetType(Boolean))

        Columns.Add(_Col_Ghanon, GetType(Boolean))
        Columns.Add(_Col_Options, GetType(Boolean))

        ' Also untyped, so the user ID is stored as String.
        Columns.Add(_ID_TBUser_TbItemHokmFormAzKarOftadegi)

        ' These Long columns receive flag-times-FiNew products. A numeric(18,0) value has at most
        ' 18 digits and so fits within Long's range.
        Columns.Add(_Fi_IsGhanon_TbItemHokmFormAzKarOftadegi, GetType(Long))

        Columns.Add(_Fi_IsOptions_TbItemHokmFormAzKarOftadegi, GetType(Long))
        Columns.Add(_Fi_IsMisarel_TbItemHokmFormAzKarOftadegi, GetType(Long))

        Columns.Add(_Fi_Ghanon, GetType(Long))
        Columns.Add(_Fi_Options, GetType(Long))

    End Sub


#End Region


    ''' <summary>
    ''' Returns only the column expressions, with no SELECT, no FROM and no trailing comma, so the
    ''' caller can splice the text into a larger statement. Each call builds a new string and reads
    ''' no shared state.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim SqlCommand As String = String.Empty

        ' The expression order here differs from the DataTable's column order, which is harmless
        ' only while loading maps columns by name.
        SqlCommand += "Tb123.ID_TbItemHokmFormAzKarOftadegi,"

        SqlCommand += "Tb123.CodePardakht_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Tb123.SharhePardakht_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Tb123.FiNew_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Tb123.FiOld_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Tb123.ScoreNew_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Tb123.ScoreOld_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Tb123.ID_TbHFormAzKarOftadegi,"
        SqlCommand += "Tb123.ID_TbItemHokmFormAzKarOftadegi_Transfer,"
        SqlCommand += "Tb123.Sharh_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Tb123.ID_TBUser_TbItemHokmFormAzKarOftadegi,"
        ' Coalesce replaces a NULL flag with 'False', which SQL Server converts to bit 0, so this
        ' list never delivers DBNull to the Boolean columns.
        SqlCommand += "Coalesce(Tb123.IsGhanon_TbItemHokmFormAzKarOftadegi,'False') as IsGhanon_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Coalesce(Tb123.IsOptions_TbItemHokmFormAzKarOftadegi,'False') as IsOptions_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Coalesce(Tb123.IsMisarel_TbItemHokmFormAzKarOftadegi,'False') as IsMisarel_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "Coalesce(Col_Ghanon,'False') as Col_Ghanon,"
        SqlCommand += "Coalesce(Col_Options,'False') as Col_Options,"
        ' The flag is cast to bit (0 or 1) and multiplied by FiNew, giving FiNew when the flag is
        ' set and 0 otherwise. Example: with the flag 'True' and FiNew 2500000, 1 * 2500000 =
        ' 2500000. A NULL flag becomes 'False' and gives 0 whatever FiNew is, and a NULL FiNew
        ' becomes 0 and gives 0 even when the flag is set.
        SqlCommand += "convert(bit,Coalesce(Tb123.IsGhanon_TbItemHokmFormAzKarOftadegi,'False')) * "
        ' Unlike the flag, FiNew is read without the Tb123 prefix, so the name must be unambiguous
        ' among all sources the caller joins.
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmFormAzKarOftadegi,0)) as Fi_IsGhanon_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "convert(bit,Coalesce(Tb123.IsOptions_TbItemHokmFormAzKarOftadegi,'False')) * "
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmFormAzKarOftadegi,0)) as Fi_IsOptions_TbItemHokmFormAzKarOftadegi,"
        SqlCommand += "convert(bit,Coalesce(Tb123.IsMisarel_TbItemHokmFormAzKarOftadegi,'False')) * "
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmFormAzKarOftadegi,0)) as Fi_IsMisarel_TbItemHokmFormAzKarOftadegi,"
        ' The same gating is applied to the unqualified Col_Ghanon and Col_Options flags to
        ' produce Fi_Ghanon and Fi_Options.
        SqlCommand += "convert(bit,Coalesce(Col_Ghanon,'False')) * "
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmFormAzKarOftadegi,0)) as Fi_Ghanon,"
        SqlCommand += "convert(bit,Coalesce(Col_Options,'False')) * "
        ' The last expression has no trailing comma, so any text the caller appends must start
        ' with its own comma or keyword.
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmFormAzKarOftadegi,0)) as Fi_Options"

        Return SqlCommand
    End Function

    ''' <summary>
    ''' A plain holder for one item's values; it has no link to the DataTable above and no member
    ''' that reads or writes a row.
    ''' </summary>
    Public Class InfoTable
        Public _CodePardakht_TbItemHokmFormAzKarOftadegi As Long
        Public _FiNew_TbItemHokmFormAzKarOftadegi As Long
        Public _FiOld_TbItemHokmFormAzKarOftadegi As Long
        Public _ScoreNew_TbItemHokmFormAzKarOftadegi As Double
        Public _ScoreOld_TbItemHokmFormAzKarOftadegi As Double
        Public _ID_TbHFormAzKarOftadegi As Long
        Public _ID_TbItemHokmFormAzKarOftadegi As Long
        Public _ID_TbItemHokmFormAzKarOftadegi_Transfer As Long
        Public _Sharh_TbItemHokmFormAzKarOftadegi As String
        Public _IsGhanon_TbItemHokmFormAzKarOftadegi As Boolean
        Public _IsOptions_TbItemHokmFormAzKarOftadegi As Boolean
        Public _IsMisarel_TbItemHokmFormAzKarOftadegi As Boolean
        Public _ID_TBUser_TbItemHokmFormAzKarOftadegi As Long
        ''' <summary>
        ''' There is one _Updated marker per editable value, and this class itself only ever sets
        ''' them to _No.
        ''' </summary>
        Public _Update_Sharh_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated
        Public _Update_ScoreNew_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated
        Public _Update_ScoreOld_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated
        Public _Update_FiNew_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated
        Public _Update_FiOld_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated
        Public _Update_IsGhanon_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated
        Public _Update_IsOptions_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated
        Public _Update_IsMisarel_TbItemHokmFormAzKarOftadegi As ClsGlobal._Updated

        ''' <summary>
        ''' The string starts as String.Empty rather than Nothing, so
        ''' _Sharh_TbItemHokmFormAzKarOftadegi is never Nothing on a fresh instance.
        ''' </summary>
        Public Sub New()
            _CodePardakht_TbItemHokmFormAzKarOftadegi = 0
            _FiNew_TbItemHokmFormAzKarOftadegi = 0
            _FiOld_TbItemHokmFormAzKarOftadegi = 0
            _ScoreNew_TbItemHokmFormAzKarOftadegi = 0
            _ScoreOld_TbItemHokmFormAzKarOftadegi = 0
            _ID_TbHFormAzKarOftadegi = 0
            _ID_TbItemHokmFormAzKarOftadegi = 0
            _ID_TbItemHokmFormAzKarOftadegi_Transfer = 0
            _Sharh_TbItemHokmFormAzKarOftadegi = String.Empty
            _IsGhanon_TbItemHokmFormAzKarOftadegi = False
            _IsOptions_TbItemHokmFormAzKarOftadegi = False
            _IsMisarel_TbItemHokmFormAzKarOftadegi = False
            _ID_TBUser_TbItemHokmFormAzKarOftadegi = 0
            ' Every marker starts at _No, so a new instance reports no field as changed until code
            ' sets one.
            _Update_Sharh_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
            _Update_ScoreNew_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
            _Update_ScoreOld_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
            _Update_FiNew_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
            _Update_FiOld_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
            _Update_IsGhanon_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
            _Update_IsOptions_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
            _Update_IsMisarel_TbItemHokmFormAzKarOftadegi = ClsGlobal._Updated._No
        End Sub
    End Class

End Class
