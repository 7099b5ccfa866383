''' <summary>
''' Defines a DataTable whose schema is built in the constructor, taking the table name and every
''' column name from the string constants at the end of the class, so other code can read and write
''' rows through those constants instead of literals. The nested InfoTable is a plain field holder
''' for one record's values, plus a Selection mode and per-field update flags, none of which become
''' columns. Columns are added by name only, so each one gets the DataTable default type of String,
''' even where the matching InfoTable field is a Long.
''' </summary>
Public Class ClsTbInputHeaderAllHokmView_ForBedhiKosor
    'Tb37
    Inherits DataTable

    ''' <summary>
    ''' Every new instance builds its schema here, so it can take rows right after construction.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Run this only once per instance. Adding a column name that already exists makes the column
    ''' collection throw, so a second call after the constructor fails at the first Add. Column
    ''' ordinals follow the Add order: DtEjra is column 0, Code is 1 and Post is 2.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_DtEjra)
        Columns.Add(_Code)

        Columns.Add(_Post)
        Columns.Add(_CodePost)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_PerfectTalent)
        Columns.Add(_Tabaghe)

        Columns.Add(_ID_TbPrs)

        Columns.Add(_ID_TbInputHeaderAllHokm)
        Columns.Add(_Serial)
        Columns.Add(_Raste_TbInputHeaderAllHokm)

        Columns.Add(_TypeEstekhdam_TbInputHeaderAllHokm)
        Columns.Add(_TypeIsar_TbInputHeaderAllHokm)

        Columns.Add(_RotbeHerfei_TbInputHeaderAllHokm)
        Columns.Add(_GradeRotbe)
        Columns.Add(_Course)
        Columns.Add(_ChildNo)
        Columns.Add(_Rank)
        Columns.Add(_EventCode)
        Columns.Add(_DtTimeModified_TbInputHeaderAllHokm)
        Columns.Add(_Type_TbInputHeaderAllHokm)
        Columns.Add(_DtSodor)
        Columns.Add(_NoSodor)

        Columns.Add(_Madrak)
        Columns.Add(_ReshteMadrak)
        Columns.Add(_ReshteShoghli)
        Columns.Add(_StatusTaahol)
        Columns.Add(_BandZ_TbInputHeaderAllHokm)
        Columns.Add(_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
    End Sub
    ''' <summary>
    ''' Holds the values of one record. Its fields start at 0 or String.Empty, and the class has no
    ''' members that copy them into or out of a DataRow.
    ''' </summary>
    Public Class InfoTable
        Public Sub New()

        End Sub
        Public _DtEjra As String = String.Empty
        Public _Code As Long = 0
        Public _Post As String = String.Empty
        Public _CodePost As Long = 0
        Public _RotbehShoghli As String = String.Empty
        Public _PerfectTalent As String = String.Empty
        Public _Tabaghe As String = String.Empty

        Public _ID_TbPrs As Long = 0
        Public _ID_TbInputHeaderAllHokm As Long = 0
        Public _Serial As String = String.Empty

        Public _RotbeHerfei_TbInputHeaderAllHokm As String = String.Empty
        Public _Raste_TbInputHeaderAllHokm As String = String.Empty
        Public _TypeEstekhdam_TbInputHeaderAllHokm As String = String.Empty
        Public _TypeIsar_TbInputHeaderAllHokm As String = String.Empty
        Public _DtSodor As String = String.Empty
        Public _NoSodor As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _ReshteShoghli As String = String.Empty
        Public _StatusTaahol As String = String.Empty

        Public _BandZ_TbInputHeaderAllHokm As Long = 0
        Public _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As Long = 0

        Public _GradeRotbe As Long = 0
        Public _Course As String = String.Empty
        Public _ChildNo As Long = 0
        Public _Rank As String = String.Empty
        Public _EventCode As Long = 0
        Public _DtTimeModified_TbInputHeaderAllHokm As Long = 0
        Public _Type_TbInputHeaderAllHokm As Long = 0
        ''' <summary>
        ''' No column in the table backs this field; it records which Selection mode goes with the
        ''' record.
        ''' </summary>
        Public _selection As Selection = Selection._None


        ''' <summary>
        ''' These flags are not columns either. Only some fields have one: _Code, _Post and _Serial,
        ''' among others, have no matching update flag.
        ''' </summary>
        Public _Update_TypeEstekhdam_TbInputHeaderAllHokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_TypeIsar_TbInputHeaderAllHokm As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Unlike the other flags, this one has no initializer, so it starts at the zero value of
        ''' ClsGlobal._Updated instead of an explicit _No.
        ''' </summary>
        Public _Update_Rank As ClsGlobal._Updated
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NoSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ReshteMadrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Raste_TbInputHeaderAllHokm As ClsGlobal._Updated = ClsGlobal._Updated._No

        Public _Update_StatusTaahol As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BandZ_TbInputHeaderAllHokm As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class

    ''' <summary>
    ''' After _None = 0 the members number upward in order, so _All is 1, _NotExistCodePardakht is
    ''' 2, _NumPrs is 3 and _NumHokm is 4.
    ''' </summary>
    Public Enum Selection
        _None = 0
        _All
        _NotExistCodePardakht
        _NumPrs
        _NumHokm

    End Enum


    Public Const _TablesName As String = "Tb37"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _Code As String = "Code"

    Public Const _Post As String = "Post"
    Public Const _CodePost As String = "CodePost"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Tabaghe As String = "Tabaghe"

    Public Const _ID_TbPrs As String = "ID_TbPrs"

    Public Const _ID_TbInputHeaderAllHokm As String = "ID_TbInputHeaderAllHokm"
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' The column created from this constant is named "RotbeHerfei", without the
    ''' _TbInputHeaderAllHokm suffix that the constant's own name carries. A lookup by the longer
    ''' text would find no column, so use the constant.
    ''' </summary>
    Public Const _RotbeHerfei_TbInputHeaderAllHokm As String = "RotbeHerfei"
    Public Const _Raste_TbInputHeaderAllHokm As String = "Raste_TbInputHeaderAllHokm"
    Public Const _TypeEstekhdam_TbInputHeaderAllHokm As String = "TypeEstekhdam_TbInputHeaderAllHokm"
    Public Const _TypeIsar_TbInputHeaderAllHokm As String = "TypeIsar_TbInputHeaderAllHokm"
    Public Const _GradeRotbe As String = "GradeRotbe"
    Public Const _Course As String = "Course"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _Rank As String = "Rank"
    Public Const _EventCode As String = "EventCode"
    Public Const _DtTimeModified_TbInputHeaderAllHokm As String = "DtTimeModified_TbInputHeaderAllHokm"
    Public Const _Type_TbInputHeaderAllHokm As String = "Type_TbInputHeaderAllHokm"
    Public Const _DtSodor As String = "DtSodor"
    Public Const _NoSodor As String = "NoSodor"
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    Public Const _ReshteShoghli As String = "ReshteShoghli"
    Public Const _StatusTaahol As String = "StatusTaahol"

    ''' <summary>
    ''' Both of these columns hold String data in the table, while InfoTable keeps the matching
    ''' values as Long, so moving them between a row and an InfoTable needs a conversion.
    ''' </summary>
    Public Const _BandZ_TbInputHeaderAllHokm As String = "BandZ_TbInputHeaderAllHokm"
    Public Const _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String = "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

End Class
