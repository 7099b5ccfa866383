''' <summary>
''' Builds an in-memory table whose constructor creates a fixed set of columns named exactly like
''' the aliases in the select list from _GetSqlCommand, so rows read with that list can be loaded
''' into it by name. _GetSqlCommand returns only comma-separated column expressions over a source
''' aliased Tb121. The surrounding query must provide the SELECT keyword, the FROM clause that
''' defines Tb121, and the source of Col_Ghanon and Col_Options. The nested InfoTable keeps one
''' row's values in typed fields, each paired with an update marker, and every marker starts at _No.
''' </summary>
Public Class ClsTbItemHokmHazineSafarTransferView

    Inherits DataTable

    ''' <summary>
    ''' A fixed label for TableName. It is the same text used by ClsTbItemHokmFormAzKarOftadegiView
    ''' and is not the Tb121 alias the select list reads.
    ''' </summary>
    Public Const _TablesName As String = "Tb118"

    ''' <summary>
    ''' Each constant is used both as a DataTable column name and as the alias of the matching
    ''' select expression; the two must stay identical for loading by name to fill the column.
    ''' </summary>
    Public Const _CodePardakht_TbItemHokmHazineSafarTransfer As String = "CodePardakht_TbItemHokmHazineSafarTransfer"
    Public Const _SharhePardakht_TbItemHokmHazineSafarTransfer As String = "SharhePardakht_TbItemHokmHazineSafarTransfer"
    Public Const _FiNew_TbItemHokmHazineSafarTransfer As String = "FiNew_TbItemHokmHazineSafarTransfer"
    Public Const _FiOld_TbItemHokmHazineSafarTransfer As String = "FiOld_TbItemHokmHazineSafarTransfer"
    Public Const _ScoreNew_TbItemHokmHazineSafarTransfer As String = "ScoreNew_TbItemHokmHazineSafarTransfer"
    Public Const _ScoreOld_TbItemHokmHazineSafarTransfer As String = "ScoreOld_TbItemHokmHazineSafarTransfer"
    Public Const _ID_TbHHazineSafarTransfer As String = "ID_TbHHazineSafarTransfer"

    Public Const _ID_TbItemHokmHazineSafarTransfer As String = "ID_TbItemHokmHazineSafarTransfer"
    Public Const _ID_TbItemHokmHazineSafarTransfer_Transfer As String = "ID_TbItemHokmHazineSafarTransfer_Transfer"
    Public Const _Sharh_TbItemHokmHazineSafarTransfer As String = "Sharh_TbItemHokmHazineSafarTransfer"

    Public Const _IsGhanon_TbItemHokmHazineSafarTransfer As String = "IsGhanon_TbItemHokmHazineSafarTransfer"
    Public Const _IsOptions_TbItemHokmHazineSafarTransfer As String = "IsOptions_TbItemHokmHazineSafarTransfer"
    Public Const _IsMisarel_TbItemHokmHazineSafarTransfer As String = "IsMisarel_TbItemHokmHazineSafarTransfer"

    Public Const _ID_TBUser_TbItemHokmHazineSafarTransfer As String = "ID_TBUser_TbItemHokmHazineSafarTransfer"
    Public Const _Col_Options As String = "Col_Options"


    ''' <summary>
    ''' Col_Ghanon and Col_Options carry no table suffix and are selected without the Tb121 prefix,
    ''' so SQL takes them from whichever joined source in the caller's query defines them.
    ''' </summary>
    Public Const _Col_Ghanon As String = "Col_Ghanon"

    ''' <summary>
    ''' Fi_Ghanon and Fi_Options equal FiNew when the matching Col_ flag is true and 0 otherwise, as
    ''' computed by the select list.
    ''' </summary>
    Public Const _Fi_Ghanon As String = "Fi_Ghanon"

    Public Const _Fi_Options As String = "Fi_Options"

    ''' <summary>
    ''' The Fi_Is columns hold FiNew gated by the IsGhanon, IsOptions and IsMisarel flags
    ''' respectively.
    ''' </summary>
    Public Const _Fi_IsGhanon_TbItemHokmHazineSafarTransfer As String = "Fi_IsGhanon_TbItemHokmHazineSafarTransfer"

    Public Const _Fi_IsOptions_TbItemHokmHazineSafarTransfer As String = "Fi_IsOptions_TbItemHokmHazineSafarTransfer"

    Public Const _Fi_IsMisarel_TbItemHokmHazineSafarTransfer As String = "Fi_IsMisarel_TbItemHokmHazineSafarTransfer"


#Region "_BuildTable"
    ''' <summary>
    ''' Building the schema in the constructor gives every new instance its full column set before
    ''' rows are added.
    ''' </summary>
    Public Sub New()

        _BuildTable()
    End Sub

    ''' <summary>
    ''' Calling this again on the same instance fails, since DataColumnCollection.Add throws on a
    ''' column name that already exists and the constructor has already added them all.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName


        ' A typed column converts values as they are assigned, and a value that cannot convert
        ' raises an error rather than being stored.
        Columns.Add(_CodePardakht_TbItemHokmHazineSafarTransfer, GetType(Integer))
        Columns.Add(_SharhePardakht_TbItemHokmHazineSafarTransfer, GetType(String))
        ' Rows made through NewRow start with empty text here instead of DBNull.
        Columns(_SharhePardakht_TbItemHokmHazineSafarTransfer).DefaultValue = ""

        Columns.Add(_FiOld_TbItemHokmHazineSafarTransfer, GetType(Long))
        Columns.Add(_FiNew_TbItemHokmHazineSafarTransfer, GetType(Long))
        Columns.Add(_ScoreOld_TbItemHokmHazineSafarTransfer, GetType(Double))
        Columns.Add(_ScoreNew_TbItemHokmHazineSafarTransfer, GetType(Double))

        ' With no type given, these ID columns are String columns, while InfoTable holds the same
        ' IDs as Long, so copying between them requires conversion.
        Columns.Add(_ID_TbHHazineSafarTransfer)
        Columns.Add(_ID_TbItemHokmHazineSafarTransfer)
        Columns.Add(_ID_TbItemHokmHazineSafarTransfer_Transfer)
        Columns.Add(_Sharh_TbItemHokmHazineSafarTransfer, GetType(String))
        Columns(_Sharh_TbItemHokmHazineSafarTransfer).DefaultValue = ""

        ' Boolean flags. Since the select list coalesces NULL to 'False', a loaded row holds False
        ' here rather than DBNull.
        Columns.Add(_IsGhanon_TbItemHokmHazineSafarTransfer, GetType(Boolean))
        Columns.Add(_IsOptions_TbItemHokmHazineSafarTransfer, GetType(Boolean))
        Columns.Add(_IsMisarel_TbItemHokmHazineSafarTransfer, GetType(Boolean))

        Columns.Add(_Col_Ghanon, GetType(Boolean))
        Columns.Add(_Col_Options, GetType(Boolean))

        ' This user ID column is untyped and therefore String.
        Columns.Add(_ID_TBUser_TbItemHokmHazineSafarTransfer)

        ' These Long columns hold the gated products. numeric(18,0) allows up to 18 digits, which
        ' is within Long's range.
        Columns.Add(_Fi_IsGhanon_TbItemHokmHazineSafarTransfer, GetType(Long))
        Columns.Add(_Fi_IsOptions_TbItemHokmHazineSafarTransfer, GetType(Long))
        Columns.Add(_Fi_IsMisarel_TbItemHokmHazineSafarTransfer, GetType(Long))

        Columns.Add(_Fi_Ghanon, GetType(Long))
        Columns.Add(_Fi_Options, GetType(Long))

    End Sub


#End Region

    ''' <summary>
    ''' Builds and returns just the column expressions, without SELECT, FROM or a trailing comma,
    ''' for the caller to place into a full statement. No state is read, so every call returns the
    ''' same text.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String

        Dim SqlCommand As String = String.Empty

        ' The ID comes first here but not in the DataTable; the difference matters only if loading
        ' maps columns by position instead of by name.
        SqlCommand += "Tb121.ID_TbItemHokmHazineSafarTransfer,"

        SqlCommand += "Tb121.CodePardakht_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Tb121.SharhePardakht_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Tb121.FiNew_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Tb121.FiOld_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Tb121.ScoreNew_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Tb121.ScoreOld_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Tb121.ID_TbHHazineSafarTransfer,"
        SqlCommand += "Tb121.ID_TbItemHokmHazineSafarTransfer_Transfer,"
        SqlCommand += "Tb121.Sharh_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Tb121.ID_TBUser_TbItemHokmHazineSafarTransfer,"
        ' Coalesce turns a NULL flag into 'False', which SQL Server converts to bit 0, so these
        ' three flag columns always arrive as True or False.
        SqlCommand += "Coalesce(Tb121.IsGhanon_TbItemHokmHazineSafarTransfer,'False') as IsGhanon_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Coalesce(Tb121.IsOptions_TbItemHokmHazineSafarTransfer,'False') as IsOptions_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Coalesce(Tb121.IsMisarel_TbItemHokmHazineSafarTransfer,'False') as IsMisarel_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "Coalesce(Col_Ghanon,'False') as Col_Ghanon,"
        SqlCommand += "Coalesce(Col_Options,'False') as Col_Options,"
        ' Casting the flag to bit gives 0 or 1, and multiplying by FiNew keeps or zeroes the
        ' amount. Example: a flag of 'True' with FiNew 800000 gives 1 * 800000 = 800000. A flag of
        ' 'False' gives 0 * 800000 = 0, and a NULL FiNew is coalesced to 0, so the result is 0
        ' even with the flag set.
        SqlCommand += "convert(bit,Coalesce(Tb121.IsGhanon_TbItemHokmHazineSafarTransfer,'False')) * "
        ' FiNew here has no Tb121 prefix, unlike the flag, so it must not be ambiguous among the
        ' sources joined by the caller.
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmHazineSafarTransfer,0)) as Fi_IsGhanon_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "convert(bit,Coalesce(Tb121.IsOptions_TbItemHokmHazineSafarTransfer,'False')) * "
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmHazineSafarTransfer,0)) as Fi_IsOptions_TbItemHokmHazineSafarTransfer,"
        SqlCommand += "convert(bit,Coalesce(Tb121.IsMisarel_TbItemHokmHazineSafarTransfer,'False')) * "
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmHazineSafarTransfer,0)) as Fi_IsMisarel_TbItemHokmHazineSafarTransfer,"
        ' Col_Ghanon and Col_Options go through the same gating, with both names read unqualified.
        SqlCommand += "convert(bit,Coalesce(Col_Ghanon,'False')) * "
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmHazineSafarTransfer,0)) as Fi_Ghanon,"
        SqlCommand += "convert(bit,Coalesce(Col_Options,'False')) * "
        ' The final expression ends without a comma, so text the caller appends must begin with
        ' its own separator or keyword.
        SqlCommand += "convert(numeric(18,0),Coalesce(FiNew_TbItemHokmHazineSafarTransfer,0)) as Fi_Options"

        Return SqlCommand
    End Function

    ''' <summary>
    ''' A holder for one item's values. It has no link to the DataTable and no member that moves
    ''' data to or from a row.
    ''' </summary>
    Public Class InfoTable
        Public _CodePardakht_TbItemHokmHazineSafarTransfer As Long
        Public _FiNew_TbItemHokmHazineSafarTransfer As Long
        Public _FiOld_TbItemHokmHazineSafarTransfer As Long
        Public _ScoreNew_TbItemHokmHazineSafarTransfer As Double
        Public _ScoreOld_TbItemHokmHazineSafarTransfer As Double
        Public _ID_TbHHazineSafarTransfer As Long
        Public _ID_TbItemHokmHazineSafarTransfer As Long
        Public _ID_TbItemHokmHazineSafarTransfer_Transfer As Long
        Public _Sharh_TbItemHokmHazineSafarTransfer As String
        Public _IsGhanon_TbItemHokmHazineSafarTransfer As Boolean
        Public _IsOptions_TbItemHokmHazineSafarTransfer As Boolean
        Public _IsMisarel_TbItemHokmHazineSafarTransfer As Boolean
        Public _ID_TBUser_TbItemHokmHazineSafarTransfer As Long
        ''' <summary>
        ''' There is one _Updated marker per editable value, and within this class each is only ever
        ''' set to _No.
        ''' </summary>
        Public _Update_Sharh_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated
        Public _Update_ScoreNew_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated
        Public _Update_ScoreOld_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated
        Public _Update_FiNew_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated
        Public _Update_FiOld_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated
        Public _Update_IsGhanon_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated
        Public _Update_IsOptions_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated
        Public _Update_IsMisarel_TbItemHokmHazineSafarTransfer As ClsGlobal._Updated

        ''' <summary>
        ''' The text field starts as String.Empty rather than Nothing, and the numbers and flags
        ''' start at 0 and False.
        ''' </summary>
        Public Sub New()
            _CodePardakht_TbItemHokmHazineSafarTransfer = 0
            _FiNew_TbItemHokmHazineSafarTransfer = 0
            _FiOld_TbItemHokmHazineSafarTransfer = 0
            _ScoreNew_TbItemHokmHazineSafarTransfer = 0
            _ScoreOld_TbItemHokmHazineSafarTransfer = 0
            _ID_TbHHazineSafarTransfer = 0
            _ID_TbItemHokmHazineSafarTransfer = 0
            _ID_TbItemHokmHazineSafarTransfer_Transfer = 0
            _Sharh_TbItemHokmHazineSafarTransfer = String.Empty
            _IsGhanon_TbItemHokmHazineSafarTransfer = False
            _IsOptions_TbItemHokmHazineSafarTransfer = False
            _IsMisarel_TbItemHokmHazineSafarTransfer = False
            _ID_TBUser_TbItemHokmHazineSafarTransfer = 0
            ' Every marker begins at _No, so a fresh instance shows no field as changed until code
            ' assigns another marker value.
            _Update_Sharh_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
            _Update_ScoreNew_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
            _Update_ScoreOld_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
            _Update_FiNew_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
            _Update_FiOld_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
            _Update_IsGhanon_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
            _Update_IsOptions_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
            _Update_IsMisarel_TbItemHokmHazineSafarTransfer = ClsGlobal._Updated._No
        End Sub
    End Class
End Class
