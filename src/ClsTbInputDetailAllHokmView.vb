' Two DataTable subclasses each declare their column names as constants, create matching columns
' when constructed, and expose a shared function that returns a SELECT column list built from the
' same constants, so query results and table columns match by name. Each column list reads from
' two aliased sources, Tb77 and Tb37, and the first class also adds two Coalesce columns from
' Tb_Options and Tb_Ghanon. Each class nests an InfoTable that holds one row's values as typed
' fields, together with two update flags.
Imports System.Data.SqlServerCe
Public Class ClsTbInputDetailAllHokm_PadashPaianKhedmatView
    Inherits DataTable
    Public Const _TablesName As String = "TbInputDetailAllHokm_PadashPaianKhedmat"
    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _Code As String = "Code"
    Public Const _Fi As String = "Fi"
    Public Const _Score As String = "Score"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbInputDetailAllHokm As String = "ID_TbInputDetailAllHokm"
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' The constant's value is "DtTimeModified", not its own name, so both the query and the table
    ''' column use DtTimeModified.
    ''' </summary>
    Public Const _DtTimeModified_TbInputDetailAllHokm As String = "DtTimeModified"
    Public Const _Sal_TbInputDetailAllHokm As String = "Sal_TbInputDetailAllHokm"
    Public Const _Type_TbInputDetailAllHokm As String = "Type_TbInputDetailAllHokm"
    Public Const _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String = "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
    ''' <summary>
    ''' _GetSqlCommand uses this name and the next only as Coalesce aliases, and _BuildTable creates
    ''' no column for either.
    ''' </summary>
    Public Const _Col_Options As String = "Col_Options"
    Public Const _Col_Ghanon As String = "Col_Ghanon"
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Columns added by name alone become String columns, so only Score compares and sorts as a
    ''' number. The constructor already calls this method, and a second call would throw
    ''' DuplicateNameException because the names repeat.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_CodePardakht)
        Columns.Add(_Code)
        Columns.Add(_Fi)
        Columns.Add(_Score, GetType(Double))
        Columns.Add(_ID_TbPrs)
        Columns.Add(_ID_TbInputDetailAllHokm)
        Columns.Add(_Serial)
        Columns.Add(_DtTimeModified_TbInputDetailAllHokm)
        Columns.Add(_Sal_TbInputDetailAllHokm)
        Columns.Add(_Type_TbInputDetailAllHokm)
        Columns.Add(_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
    End Sub
    ''' <summary>
    ''' Returns only the column list, without SELECT or FROM, so the caller must supply the Tb77,
    ''' Tb37, Tb_Options and Tb_Ghanon aliases. For example, the first line adds
    ''' "Tb77.ID_TbInputDetailAllHokm,". The Tb37 entry has no trailing comma, and each later entry
    ''' starts with one.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Sql As String = String.Empty
        _Sql &= "Tb77." & _ID_TbInputDetailAllHokm & ","
        _Sql &= "Tb77." & _CodePardakht & ","
        _Sql &= "Tb77." & _Code & ","
        _Sql &= "Tb77." & _Fi & ","
        _Sql &= "Tb77." & _Score & ","
        _Sql &= "Tb77." & _Serial & ","
        _Sql &= "Tb77." & _ID_TbPrs & ","
        _Sql &= "Tb77." & _DtTimeModified_TbInputDetailAllHokm & ","
        _Sql &= "Tb77." & _Sal_TbInputDetailAllHokm & ","
        _Sql &= "Tb77." & _Type_TbInputDetailAllHokm & ","
        _Sql &= "Tb37." & _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm
        ' When Tb_Options.Col_Options is null, the result is the string 'False'. The alias keeps
        ' the plain name Col_Options for the result column.
        _Sql &= ",Coalesce(Tb_Options." & _Col_Options & ",'False') as  " & _Col_Options
        _Sql &= ",Coalesce(Tb_Ghanon." & _Col_Ghanon & ",'False') as  " & _Col_Ghanon
        Return _Sql
    End Function
    ''' <summary>
    ''' Typed holder for one row. _CodePardakht is an Integer while the other ids are Long, and
    ''' every value starts at zero. Score starts flagged _No and Fi starts flagged _Yes.
    ''' </summary>
    Public Class InfoTable
        Public _Code As Long = 0
        Public _CodePardakht As Integer = 0
        Public _Fi As Long = 0
        Public _Score As Double = 0
        Public _ID_TbPrs As Long = 0
        Public _ID_TbInputDetailAllHokm As Long = 0
        Public _Serial As Long = 0
        Public _DtTimeModified_TbInputDetailAllHokm As Long = 0
        Public _Sal_TbInputDetailAllHokm As Long = 0
        Public _Type_TbInputDetailAllHokm As Long = 0
        Public _Update_Score As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi As ClsGlobal._Updated = ClsGlobal._Updated._Yes
    End Class
End Class

''' <summary>
''' Has the same eleven columns as the class above but a different TableName, and its query adds no
''' Coalesce columns.
''' </summary>
Public Class ClsTbInputDetailAllHokmView
    Inherits DataTable
    Public Const _TablesName As String = "TbInputDetailAllHokmView"
    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _Code As String = "Code"
    Public Const _Fi As String = "Fi"
    Public Const _Score As String = "Score"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbInputDetailAllHokm As String = "ID_TbInputDetailAllHokm"
    Public Const _Serial As String = "Serial"
    Public Const _DtTimeModified_TbInputDetailAllHokm As String = "DtTimeModified"
    Public Const _Sal_TbInputDetailAllHokm As String = "Sal_TbInputDetailAllHokm"
    Public Const _Type_TbInputDetailAllHokm As String = "Type_TbInputDetailAllHokm"
    Public Const _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String = "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

    Public Sub New()
        _BuildTable()
    End Sub

    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_CodePardakht)
        Columns.Add(_Code)
        Columns.Add(_Fi)
        Columns.Add(_Score, GetType(Double))
        Columns.Add(_ID_TbPrs)
        Columns.Add(_ID_TbInputDetailAllHokm)
        Columns.Add(_Serial)
        Columns.Add(_DtTimeModified_TbInputDetailAllHokm)
        Columns.Add(_Sal_TbInputDetailAllHokm)
        Columns.Add(_Type_TbInputDetailAllHokm)
        Columns.Add(_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)

    End Sub
    ''' <summary>
    ''' The list ends with the Tb37 column and no comma, so a caller that appends more columns must
    ''' start with a comma.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Sql As String = String.Empty
        _Sql &= "Tb77." & _ID_TbInputDetailAllHokm & ","
        _Sql &= "Tb77." & _CodePardakht & ","
        _Sql &= "Tb77." & _Code & ","
        _Sql &= "Tb77." & _Fi & ","
        _Sql &= "Tb77." & _Score & ","
        _Sql &= "Tb77." & _Serial & ","
        _Sql &= "Tb77." & _ID_TbPrs & ","
        _Sql &= "Tb77." & _DtTimeModified_TbInputDetailAllHokm & ","
        _Sql &= "Tb77." & _Sal_TbInputDetailAllHokm & ","
        _Sql &= "Tb77." & _Type_TbInputDetailAllHokm & ","
        _Sql &= "Tb37." & _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm
        Return _Sql
    End Function
#Region "Class Of Parameters"
    ''' <summary>
    ''' Has the same fields and defaults as the other InfoTable, but the two are separate types and
    ''' one cannot be passed where the other is expected.
    ''' </summary>
    Public Class InfoTable
        Public _Code As Long = 0
        Public _CodePardakht As Integer = 0
        Public _Fi As Long = 0
        Public _Score As Double = 0
        Public _ID_TbPrs As Long = 0
        Public _ID_TbInputDetailAllHokm As Long = 0
        Public _Serial As Long = 0
        Public _DtTimeModified_TbInputDetailAllHokm As Long = 0
        Public _Sal_TbInputDetailAllHokm As Long = 0
        Public _Type_TbInputDetailAllHokm As Long = 0
        Public _Update_Score As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi As ClsGlobal._Updated = ClsGlobal._Updated._Yes
    End Class
#End Region
End Class
