''' <summary>
''' Schema holder for the decree header table Tb37. It is the in-memory DataTable, whose columns
''' carry the logical field names. It also holds shared helpers that map those names to Persian
''' captions and to the physical ColNNN codes, and that build the column lists used in SQL text.
''' Each field appears as a logical-name constant, a ColNNN constant, and an entry in each mapping
''' and each list, so adding or renaming a field means changing all of them.
''' </summary>
Public Class ClsTbInputHeaderAllHokmData
    Inherits DataTable

#Region "Definition Constante"
    'TableName 
    Public Const _TablesName As String = "Tb37"

    'Name Columns Caption 
    Public Const _DtEjra As String = "DtEjra"
    ''' <summary>
    ''' Logical field names. They name the DataTable columns, the aliases in the caption selects and
    ''' the keys that the mapping functions accept. Those functions compare them without regard to
    ''' case, after trimming.
    ''' </summary>
    Public Const _Code As String = "Code"
    ''' <summary>
    ''' Post is a String both in InfoTable and in its DataTable column. Its sibling CodePost below
    ''' is a String column but a Long in InfoTable.
    ''' </summary>
    Public Const _Post As String = "Post"
    ''' <summary>
    ''' In the INSERT column list CodePost is entry 24 of 37, right after Post at 23, not among the
    ''' identity fields at the head. Insert values must be placed at that position too.
    ''' </summary>
    Public Const _CodePost As String = "CodePost"
    ''' <summary>
    ''' The caption "رتبه شغلی" belongs to this field. The longer "رتبه شغلی حرفه ای" belongs to
    ''' RotbeHerfei. Cases compare whole strings, so the shorter caption never matches the longer
    ''' one.
    ''' </summary>
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    ''' <summary>
    ''' PerfectTalent has a change marker in InfoTable, while Tabaghe and Post, declared next to it,
    ''' have none.
    ''' </summary>
    Public Const _PerfectTalent As String = "PerfectTalent"
    ''' <summary>
    ''' Tabaghe is a String in InfoTable and in the DataTable, and it has no change marker. Nothing
    ''' in this class records whether it was edited.
    ''' </summary>
    Public Const _Tabaghe As String = "Tabaghe"
    ''' <summary>
    ''' ID_TbPrs is Long in both InfoTable and the DataTable, so it moves between them without
    ''' conversion. In the SQL lists it is an ordinary field: it is inserted at entry 7 and is
    ''' wrapped like the other data columns in the decrypted selects.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    ''' <summary>
    ''' Of the 38 DataTable columns this is the one the INSERT list leaves out. That gives 37 insert
    ''' columns against 38 columns in every select shape.
    ''' </summary>
    Public Const _ID_TbInputHeaderAllHokm As String = "ID_TbInputHeaderAllHokm"
    ''' <summary>
    ''' Serial is a String in InfoTable but a Long column in the DataTable, so a value moving either
    ''' way needs a conversion. A Serial text that is not a whole number cannot be stored in a row.
    ''' </summary>
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' The value is RotbeHerfei, without the _TbInputHeaderAllHokm suffix that the constant name
    ''' carries. The DataTable column, the aliases and the mapping keys all use this shorter string,
    ''' so search for the value as well as the constant name.
    ''' </summary>
    Public Const _RotbeHerfei_TbInputHeaderAllHokm As String = "RotbeHerfei"
    ''' <summary>
    ''' Unlike RotbeHerfei, this value keeps the _TbInputHeaderAllHokm suffix. The DataTable column,
    ''' the alias in the caption select and the mapping key are therefore the full string
    ''' Raste_TbInputHeaderAllHokm.
    ''' </summary>
    Public Const _Raste_TbInputHeaderAllHokm As String = "Raste_TbInputHeaderAllHokm"
    ''' <summary>
    ''' TypeEstekhdam is a String in InfoTable and in the DataTable. Its change marker is
    ''' _Update_TypeEstekhdam_TbInputHeaderAllHokm.
    ''' </summary>
    Public Const _TypeEstekhdam_TbInputHeaderAllHokm As String = "TypeEstekhdam_TbInputHeaderAllHokm"
    ''' <summary>
    ''' TypeIsar keeps the full suffixed name as its value, like Raste and TypeEstekhdam. It is a
    ''' String everywhere in this class.
    ''' </summary>
    Public Const _TypeIsar_TbInputHeaderAllHokm As String = "TypeIsar_TbInputHeaderAllHokm"
    ''' <summary>
    ''' GradeRotbe has the bare caption "رتبه", distinct from "رتبه معلم" used by Rank. InfoTable
    ''' holds it as a Long, while its DataTable column is a String.
    ''' </summary>
    Public Const _GradeRotbe As String = "GradeRotbe"
    ''' <summary>
    ''' In every SQL list Course comes before GradeRotbe, as entries 12 and 13 of the insert list.
    ''' This is the reverse of their order in _BuildTable.
    ''' </summary>
    Public Const _Course As String = "Course"
    ''' <summary>
    ''' Two Persian captions lead back to ChildNo in _GetStringName. InfoTable holds it as a Long,
    ''' while the DataTable column is a String.
    ''' </summary>
    Public Const _ChildNo As String = "ChildNo"
    ''' <summary>
    ''' Rank is a String both in InfoTable and in the DataTable, and it has its own change marker.
    ''' </summary>
    Public Const _Rank As String = "Rank"
    ''' <summary>
    ''' EventCode is a Long in InfoTable, a String column in the DataTable, and has no change
    ''' marker.
    ''' </summary>
    Public Const _EventCode As String = "EventCode"
    ''' <summary>
    ''' The modification stamp has no Persian caption and no change marker. It is still entry 17 of
    ''' the INSERT list and appears in every select shape.
    ''' </summary>
    Public Const _DtTimeModified_TbInputHeaderAllHokm As String = "DtTimeModified_TbInputHeaderAllHokm"
    ''' <summary>
    ''' DtSodor is a String in InfoTable and in the DataTable, unlike DtEjra, whose DataTable column
    ''' is a Long.
    ''' </summary>
    Public Const _DtSodor As String = "DtSodor"
    ''' <summary>
    ''' NoSodor has the caption "شماره حکم", which differs as a whole string from "شماره پرسنلی"
    ''' used by Code, so the two never match each other.
    ''' </summary>
    Public Const _NoSodor As String = "NoSodor"
    ''' <summary>
    ''' The INSERT list puts ReshteMadrak before Madrak, as entries 21 and 22 of 37, while
    ''' _BuildTable adds Madrak first. Match values by position in the list, not by table order.
    ''' </summary>
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    ''' <summary>
    ''' ReshteShoghli is entry 25 of the insert list, placed after CodePost and before StatusTaahol.
    ''' </summary>
    Public Const _ReshteShoghli As String = "ReshteShoghli"
    Public Const _StatusTaahol As String = "StatusTaahol"
    ''' <summary>
    ''' Type has no caption and no change marker. It is a Long in InfoTable and a String column in
    ''' the DataTable, so _GetStringName returns Nothing for it.
    ''' </summary>
    Public Const _Type_TbInputHeaderAllHokm As String = "Type_TbInputHeaderAllHokm"
    ''' <summary>
    ''' BandZ has a change marker. It is a Long in InfoTable and a String in the DataTable, so the
    ''' two forms differ in type.
    ''' </summary>
    Public Const _BandZ_TbInputHeaderAllHokm As String = "BandZ_TbInputHeaderAllHokm"
    ''' <summary>
    ''' FlgCheck_Id_Mantaghe is a String in InfoTable and in the DataTable, and it has no marker. In
    ''' the INSERT list it is entry 28 of 37, the last field before the nine date parts.
    ''' </summary>
    Public Const _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String = "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
    ''' <summary>
    ''' Year, month and day are kept as three separate fields for each group (Gov, Erfaghi, baz).
    ''' Each part has its own physical column, caption and change marker.
    ''' </summary>
    Public Const _YearGov As String = "YearGov"
    ''' <summary>
    ''' The month and day of each group are separate fields. This class never combines the three
    ''' parts into one date value, so each part is mapped, listed and marked on its own.
    ''' </summary>
    Public Const _MonthGov As String = "MonthGov"
    Public Const _DayGov As String = "DayGov"
    ''' <summary>
    ''' The Erfaghi group's captions end in "ارفاقی". They reuse the same Year, Month and Day words
    ''' as the Gov and baz groups, so only the last word tells the groups apart.
    ''' </summary>
    Public Const _YearErfaghi As String = "YearErfaghi"
    Public Const _MonthErfaghi As String = "MonthErfaghi"
    Public Const _DayErfaghi As String = "DayErfaghi"
    ''' <summary>
    ''' The baz group's names are lower-case after Year, Month and Day, for example "Yearbaz".
    ''' Matching ignores case, so "YEARBAZ" also finds it.
    ''' </summary>
    Public Const _Yearbaz As String = "Yearbaz"
    Public Const _Monthbaz As String = "Monthbaz"
    Public Const _Daybaz As String = "Daybaz"

    'Name Columns Table
    Public Const _Col_Code As String = "Col383"
    ''' <summary>
    ''' Physical column codes of Tb37. They are written into SQL text as bare identifiers, so each
    ''' one must name a column that exists in the database table. None of them has the form of a
    ''' logical name, so _AddColumns can accept either kind of name without ambiguity.
    ''' </summary>
    Public Const _Col_DtEjra As String = "Col378"
    ''' <summary>
    ''' Post, RotbehShoghli, Tabaghe and Serial use the consecutive codes Col603, Col604, Col605 and
    ''' Col606.
    ''' </summary>
    Public Const _Col_Post As String = "Col603"
    Public Const _Col_RotbehShoghli As String = "Col604"
    ''' <summary>
    ''' PerfectTalent's code, Col2137, is far from the Col603 to Col606 run of its neighbours. The
    ''' codes do not follow declaration order, so look each one up instead of inferring it.
    ''' </summary>
    Public Const _Col_PerfectTalent As String = "Col2137"
    Public Const _Col_Tabaghe As String = "Col605"
    ''' <summary>
    ''' The two ID fields use Col381 and Col382, next to Code at Col383 and close to DtEjra at
    ''' Col378.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col381"
    Public Const _Col_ID_TbInputHeaderAllHokm As String = "Col382"
    Public Const _Col_Serial As String = "Col606"
    ''' <summary>
    ''' RotbeHerfei maps to Col832. _AddColumns("col832") returns the short value "RotbeHerfei", not
    ''' the longer constant name.
    ''' </summary>
    Public Const _Col_RotbeHerfei_TbInputHeaderAllHokm As String = "Col832"
    ''' <summary>
    ''' Raste, TypeEstekhdam and TypeIsar use the consecutive codes Col803, Col804 and Col805.
    ''' </summary>
    Public Const _Col_Raste_TbInputHeaderAllHokm As String = "Col803"
    Public Const _Col_TypeEstekhdam_TbInputHeaderAllHokm As String = "Col804"
    Public Const _Col_TypeIsar_TbInputHeaderAllHokm As String = "Col805"
    Public Const _Col_GradeRotbe As String = "Col962"
    Public Const _Col_Course As String = "Col963"
    Public Const _Col_ChildNo As String = "Col965"
    ''' <summary>
    ''' Rank uses Col1058 and EventCode uses Col1063, while GradeRotbe, Course and ChildNo use the
    ''' Col962 to Col965 range just above.
    ''' </summary>
    Public Const _Col_Rank As String = "Col1058"
    Public Const _Col_EventCode As String = "Col1063"
    Public Const _Col_DtTimeModified_TbInputHeaderAllHokm As String = "Col1067"
    Public Const _Col_DtSodor As String = "Col1069"
    Public Const _Col_NoSodor As String = "Col1070"
    Public Const _Col_Madrak As String = "Col1073"
    Public Const _Col_ReshteMadrak As String = "Col1074"
    ''' <summary>
    ''' ReshteShoghli, CodePost and StatusTaahol use the consecutive codes Col1189, Col1190 and
    ''' Col1191. Among the logical names, though, CodePost is declared with the identity fields near
    ''' the top.
    ''' </summary>
    Public Const _Col_ReshteShoghli As String = "Col1189"
    Public Const _Col_CodePost As String = "Col1190"
    Public Const _Col_StatusTaahol As String = "Col1191"
    ''' <summary>
    ''' Type uses Col2130 and BandZ uses Col2165. Both fall in the high range with PerfectTalent at
    ''' Col2137.
    ''' </summary>
    Public Const _Col_Type_TbInputHeaderAllHokm As String = "Col2130"
    Public Const _Col_BandZ_TbInputHeaderAllHokm As String = "Col2165"
    ''' <summary>
    ''' FlgCheck_Id_Mantaghe uses Col2292, the highest code below the date parts.
    ''' </summary>
    Public Const _Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String = "Col2292"
    ''' <summary>
    ''' The nine date parts use the consecutive codes Col2487 to Col2495, in Year, Month, Day order
    ''' within each group.
    ''' </summary>
    Public Const _Col_YearGov As String = "Col2487"
    ''' <summary>
    ''' For example, _AddColumns("col2488") returns "MonthGov", and _AddColumns("MonthGov") returns
    ''' "Col2488".
    ''' </summary>
    Public Const _Col_MonthGov As String = "Col2488"
    Public Const _Col_DayGov As String = "Col2489"
    Public Const _Col_YearErfaghi As String = "Col2490"
    Public Const _Col_MonthErfaghi As String = "Col2491"
    Public Const _Col_DayErfaghi As String = "Col2492"
    Public Const _Col_Yearbaz As String = "Col2493"
    Public Const _Col_Monthbaz As String = "Col2494"
    Public Const _Col_Daybaz As String = "Col2495"
#End Region

#Region "Type Information Table"
    ''' <summary>
    ''' Stored in InfoTable._selection. A new InfoTable starts at _None.
    ''' </summary>
    Public Enum Selection
        ''' <summary>
        ''' _None is the first member, so its value is 0. It is also what an enum field holds before
        ''' anything is assigned to it.
        ''' </summary>
        _None
        ''' <summary>
        ''' Only _None is assigned in this file. The remaining members are available for _selection
        ''' without changing the enum's default.
        ''' </summary>
        _All
        _NotExistCodePardakht
        _NumPrs
        _NumHokm
    End Enum
    ''' <summary>
    ''' Plain data holder for one header row. Some field types differ from the DataTable columns:
    ''' _DtEjra is a String here but a Long column, while _ID_TbInputHeaderAllHokm and _CodePost are
    ''' Long here but String columns. Values need converting when they move between the two.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' _DtEjra goes into a Long column when copied to the DataTable, so its text must convert
        ''' to Int64. A digits-only string such as "14020101" converts, but one containing slashes
        ''' does not.
        ''' </summary>
        Public _DtEjra As String
        ''' <summary>
        ''' _Code is a Long here and in the DataTable. Apart from _ID_TbPrs, it is the only Long
        ''' field whose column type matches, so these two need no conversion.
        ''' </summary>
        Public _Code As Long
        Public _Post As String
        Public _CodePost As Long
        Public _RotbehShoghli As String
        Public _PerfectTalent As String
        ''' <summary>
        ''' Tabaghe stays a String across InfoTable and the DataTable, so its text can be copied as
        ''' it is.
        ''' </summary>
        Public _Tabaghe As String
        ''' <summary>
        ''' FlgCheck_Id_Mantaghe is a String here and in its DataTable column. It starts as an empty
        ''' string, and no marker tracks it.
        ''' </summary>
        Public _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String
        Public _ID_TbPrs As Long
        Public _ID_TbInputHeaderAllHokm As Long
        ''' <summary>
        ''' _Serial is text here but a Long column in the DataTable, so it must parse as a whole
        ''' number before being stored in a row.
        ''' </summary>
        Public _Serial As String
        ''' <summary>
        ''' _selection is the only member with no DataTable column, no code mapping and no SQL
        ''' entry. It exists only on this object.
        ''' </summary>
        Public _selection As ClsTbInputHeaderAllHokmData.Selection

        ''' <summary>
        ''' RotbeHerfei is a String here and in its DataTable column. Its marker field is spelled
        ''' with a lower-case r further down.
        ''' </summary>
        Public _RotbeHerfei_TbInputHeaderAllHokm As String
        Public _Raste_TbInputHeaderAllHokm As String
        Public _TypeEstekhdam_TbInputHeaderAllHokm As String
        Public _TypeIsar_TbInputHeaderAllHokm As String
        ''' <summary>
        ''' DtSodor is kept as text here and in the DataTable, so no numeric conversion applies to
        ''' it, unlike DtEjra.
        ''' </summary>
        Public _DtSodor As String
        Public _NoSodor As String
        Public _Madrak As String
        Public _ReshteMadrak As String
        Public _ReshteShoghli As String
        Public _StatusTaahol As String

        ''' <summary>
        ''' GradeRotbe is a Long here but a String column in the DataTable. Filling it from a row
        ''' needs a parse, and until one happens it keeps the constructor's 0.
        ''' </summary>
        Public _GradeRotbe As Long
        Public _Course As String
        ''' <summary>
        ''' ChildNo is a Long here and a String column. A count of 0 children and an unset field
        ''' both read as 0.
        ''' </summary>
        Public _ChildNo As Long
        Public _Rank As String
        ''' <summary>
        ''' EventCode is a Long here and a String column, and there is no marker to show it was set.
        ''' </summary>
        Public _EventCode As Long
        ''' <summary>
        ''' The modification stamp is a Long here but a String column in the DataTable, so it is
        ''' converted in both directions.
        ''' </summary>
        Public _DtTimeModified_TbInputHeaderAllHokm As Long
        ''' <summary>
        ''' Type and BandZ are Longs here and String columns in the DataTable. Only BandZ has a
        ''' change marker.
        ''' </summary>
        Public _Type_TbInputHeaderAllHokm As Long
        Public _BandZ_TbInputHeaderAllHokm As Long

        ''' <summary>
        ''' All nine date parts are Longs here but String columns in the DataTable. A month stored
        ''' in a row as "7" must be parsed to become 7 here.
        ''' </summary>
        Public _YearGov As Long
        Public _MonthGov As Long
        Public _DayGov As Long
        Public _YearErfaghi As Long
        Public _MonthErfaghi As Long
        Public _DayErfaghi As Long
        Public _Yearbaz As Long
        Public _Monthbaz As Long
        Public _Daybaz As Long

        ''' <summary>
        ''' Per-field change markers. Only the fields listed here have one. _Code, _DtEjra, _Post,
        ''' _CodePost, _Tabaghe, _Serial, both IDs, _EventCode, _Type, the modification stamp and
        ''' _FlgCheck_Id_Mantaghe have no marker.
        ''' </summary>
        Public _Update_GradeRotbe As ClsGlobal._Updated
        Public _Update_Course As ClsGlobal._Updated
        Public _Update_ChildNo As ClsGlobal._Updated
        Public _Update_Rank As ClsGlobal._Updated
        Public _Update_DtSodor As ClsGlobal._Updated
        Public _Update_NoSodor As ClsGlobal._Updated
        Public _Update_Madrak As ClsGlobal._Updated
        Public _Update_ReshteMadrak As ClsGlobal._Updated
        Public _Update_Raste_TbInputHeaderAllHokm As ClsGlobal._Updated
        Public _Update_TypeEstekhdam_TbInputHeaderAllHokm As ClsGlobal._Updated
        Public _Update_TypeIsar_TbInputHeaderAllHokm As ClsGlobal._Updated
        Public _Update_StatusTaahol As ClsGlobal._Updated
        Public _Update_PerfectTalent As ClsGlobal._Updated
        Public _Update_ReshteShoghli As ClsGlobal._Updated
        Public _Update_RotbehShoghli As ClsGlobal._Updated
        ''' <summary>
        ''' This is declared with a lower-case r. VB identifiers ignore case, so writing
        ''' _Update_RotbeHerfei_TbInputHeaderAllHokm refers to this same field.
        ''' </summary>
        Public _Update_rotbeherfei_TbInputHeaderAllHokm As ClsGlobal._Updated
        Public _Update_BandZ_TbInputHeaderAllHokm As ClsGlobal._Updated

        ''' <summary>
        ''' There is one marker per date part, so a change to the month of a group can be flagged
        ''' without flagging its year or day.
        ''' </summary>
        Public _Update_YearGov As ClsGlobal._Updated
        Public _Update_MonthGov As ClsGlobal._Updated
        Public _Update_DayGov As ClsGlobal._Updated
        Public _Update_YearErfaghi As ClsGlobal._Updated
        Public _Update_MonthErfaghi As ClsGlobal._Updated
        Public _Update_DayErfaghi As ClsGlobal._Updated
        Public _Update_Yearbaz As ClsGlobal._Updated
        Public _Update_Monthbaz As ClsGlobal._Updated
        Public _Update_Daybaz As ClsGlobal._Updated

        ''' <summary>
        ''' Long fields set to Nothing become 0, strings become empty, and each marker assigned
        ''' below becomes _No. So 0 or an empty string also means "not set", and a real 0 cannot be
        ''' told apart from an unset value.
        ''' </summary>
        Public Sub New()
            ' In VB, Nothing assigned to a Long yields 0, so _Code starts at 0, not at a null.
            _Code = Nothing
            ' Strings start as String.Empty rather than Nothing. A fresh object's string fields
            ' can therefore take Trim or Length without a NullReferenceException.
            _DtEjra = String.Empty
            _ID_TbPrs = Nothing
            _ID_TbInputHeaderAllHokm = Nothing
            _Post = String.Empty
            _CodePost = Nothing
            _RotbehShoghli = String.Empty
            _PerfectTalent = String.Empty
            _Tabaghe = String.Empty
            _Serial = String.Empty
            ' The explicit _None matches the value an unassigned enum field would hold anyway, so
            ' a new object always starts in that state.
            _selection = ClsTbInputHeaderAllHokmData.Selection._None

            _RotbeHerfei_TbInputHeaderAllHokm = String.Empty
            _Raste_TbInputHeaderAllHokm = String.Empty
            _TypeEstekhdam_TbInputHeaderAllHokm = String.Empty
            _TypeIsar_TbInputHeaderAllHokm = String.Empty
            _GradeRotbe = Nothing
            _Course = String.Empty
            _ChildNo = Nothing
            _Rank = String.Empty
            _EventCode = Nothing
            _DtSodor = String.Empty
            _NoSodor = String.Empty
            _Madrak = String.Empty
            _ReshteMadrak = String.Empty
            _ReshteShoghli = String.Empty
            _StatusTaahol = String.Empty
            ' The modification stamp starts at 0 and has no marker, so nothing on the object shows
            ' whether it was ever filled.
            _DtTimeModified_TbInputHeaderAllHokm = Nothing
            _Type_TbInputHeaderAllHokm = Nothing
            _BandZ_TbInputHeaderAllHokm = Nothing
            _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm = String.Empty
            ' The date parts all start at 0, which is outside any real month or day. A part still
            ' at 0 was never assigned or was stored as 0.
            _YearGov = Nothing
            _MonthGov = Nothing
            _DayGov = Nothing
            _YearErfaghi = Nothing
            _MonthErfaghi = Nothing
            _DayErfaghi = Nothing
            _Yearbaz = Nothing
            _Monthbaz = Nothing
            _Daybaz = Nothing

            ' Markers start at _No, so a fresh object reports none of these fields as changed.
            _Update_GradeRotbe = ClsGlobal._Updated._No
            _Update_Course = ClsGlobal._Updated._No
            _Update_ChildNo = ClsGlobal._Updated._No
            _Update_DtSodor = ClsGlobal._Updated._No
            _Update_NoSodor = ClsGlobal._Updated._No
            _Update_Madrak = ClsGlobal._Updated._No
            _Update_ReshteMadrak = ClsGlobal._Updated._No
            _Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._No
            _Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._No
            _Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._No
            _Update_StatusTaahol = ClsGlobal._Updated._No
            _Update_PerfectTalent = ClsGlobal._Updated._No
            _Update_ReshteShoghli = ClsGlobal._Updated._No
            _Update_RotbehShoghli = ClsGlobal._Updated._No
            _Update_rotbeherfei_TbInputHeaderAllHokm = ClsGlobal._Updated._No
            _Update_BandZ_TbInputHeaderAllHokm = ClsGlobal._Updated._No

            ' The date-part markers start at _No like the others, one for each of the nine fields
            ' initialised above.
            _Update_YearGov = ClsGlobal._Updated._No
            _Update_MonthGov = ClsGlobal._Updated._No
            _Update_DayGov = ClsGlobal._Updated._No
            _Update_YearErfaghi = ClsGlobal._Updated._No
            _Update_MonthErfaghi = ClsGlobal._Updated._No
            _Update_DayErfaghi = ClsGlobal._Updated._No
            _Update_Yearbaz = ClsGlobal._Updated._No
            _Update_Monthbaz = ClsGlobal._Updated._No
            _Update_Daybaz = ClsGlobal._Updated._No
        End Sub

    End Class
#End Region

#Region "Declear Table"
    ''' <summary>
    ''' The constructor adds the columns at once, so a new instance can take rows with no further
    ''' setup.
    ''' </summary>
    Public Sub New()
        ' VB calls the base DataTable constructor before this line, so the Columns collection
        ' exists when _BuildTable adds to it.
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Adds one column per logical name. The constructor has already called it, so calling it again
    ''' on the same instance makes Columns.Add throw DuplicateNameException. The order here differs
    ''' from the order of the SQL column lists, so match result columns to these by name, not by
    ''' position.
    ''' </summary>
    Public Sub _BuildTable()
        ' The in-memory table gets the same name as the Tb37 qualifier used in the SQL lists, so
        ' both refer to the table by one string.
        TableName = _TablesName
        ' DtEjra, Code, ID_TbPrs and Serial are Long columns. Storing a value that cannot convert
        ' to Int64, such as "12a", makes the row assignment throw an ArgumentException. DBNull is
        ' accepted.
        Columns.Add(_DtEjra, GetType(Long))
        ' Code is a Long column, the same type as InfoTable._Code, so values copy across without
        ' parsing.
        Columns.Add(_Code, GetType(Long))
        ' Post and CodePost are both String columns, even though InfoTable stores CodePost as a
        ' Long.
        Columns.Add(_Post, GetType(String))
        Columns.Add(_CodePost, GetType(String))
        Columns.Add(_RotbehShoghli, GetType(String))
        Columns.Add(_PerfectTalent, GetType(String))
        Columns.Add(_Tabaghe, GetType(String))
        Columns.Add(_ID_TbPrs, GetType(Long))
        ' The header ID column is a String, unlike ID_TbPrs, which is Long.
        Columns.Add(_ID_TbInputHeaderAllHokm, GetType(String))
        Columns.Add(_Serial, GetType(Long))
        ' Raste, TypeEstekhdam and TypeIsar are added before RotbeHerfei. In every SQL list
        ' RotbeHerfei comes first of these four.
        Columns.Add(_Raste_TbInputHeaderAllHokm, GetType(String))
        Columns.Add(_TypeEstekhdam_TbInputHeaderAllHokm, GetType(String))
        Columns.Add(_TypeIsar_TbInputHeaderAllHokm, GetType(String))
        Columns.Add(_RotbeHerfei_TbInputHeaderAllHokm, GetType(String))
        ' GradeRotbe and every column after it are Strings, whatever type InfoTable uses for the
        ' matching field.
        Columns.Add(_GradeRotbe, GetType(String))
        Columns.Add(_Course, GetType(String))
        Columns.Add(_ChildNo, GetType(String))
        Columns.Add(_Rank, GetType(String))
        ' EventCode is a String column, while InfoTable holds a Long.
        Columns.Add(_EventCode, GetType(String))
        Columns.Add(_DtTimeModified_TbInputHeaderAllHokm, GetType(String))
        Columns.Add(_Type_TbInputHeaderAllHokm, GetType(String))
        Columns.Add(_DtSodor, GetType(String))
        Columns.Add(_NoSodor, GetType(String))
        Columns.Add(_Madrak, GetType(String))
        Columns.Add(_ReshteMadrak, GetType(String))
        Columns.Add(_ReshteShoghli, GetType(String))
        Columns.Add(_StatusTaahol, GetType(String))
        Columns.Add(_BandZ_TbInputHeaderAllHokm, GetType(String))
        Columns.Add(_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm, GetType(String))
        ' The nine date-part columns are Strings and come last, in the same Gov, Erfaghi, baz
        ' order used in the SQL lists.
        Columns.Add(_YearGov, GetType(String))
        Columns.Add(_MonthGov, GetType(String))
        Columns.Add(_DayGov, GetType(String))
        Columns.Add(_YearErfaghi, GetType(String))
        Columns.Add(_MonthErfaghi, GetType(String))
        Columns.Add(_DayErfaghi, GetType(String))
        Columns.Add(_Yearbaz, GetType(String))
        Columns.Add(_Monthbaz, GetType(String))
        Columns.Add(_Daybaz, GetType(String))
    End Sub
    ''' <summary>
    ''' Two-way lookup between a logical field name and its Persian caption. The input is trimmed,
    ''' lower-cased and passed through ClsGlobal._FixFarsi_Hokm. Every caption below goes through
    ''' the same helper, so both sides are compared in one form. Returns Nothing when no case
    ''' matches; this includes ID_TbPrs, ID_TbInputHeaderAllHokm,
    ''' DtTimeModified_TbInputHeaderAllHokm and Type_TbInputHeaderAllHokm, which have no caption. A
    ''' Nothing argument throws at Trim.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        ' ToLower runs before _FixFarsi_Hokm. Persian letters have no case, so lower-casing only
        ' affects Latin names, such as turning "DTEJRA" into "dtejra".
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim.ToLower)
        ' Select Case stops at the first match. Field-name cases come before caption cases, so a
        ' string that matched both would return a caption.
        Select Case _Var_Str.ToLower
            ' Cases are tried from the top. A logical name matches in this first half, and only
            ' its own Return calls _FixFarsi_Hokm.
            Case _DtEjra.ToLower : Return ClsGlobal._FixFarsi_Hokm("تاریخ اجراء")
            ' For example, " Code " becomes "code" and matches here, returning the
            ' personnel-number caption after it passes through _FixFarsi_Hokm.
            Case _Code.ToLower : Return ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case _Tabaghe.ToLower : Return ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
            Case _RotbehShoghli.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
            Case _PerfectTalent.ToLower : Return ClsGlobal._FixFarsi_Hokm("استعداد")
            Case _Post.ToLower : Return ClsGlobal._FixFarsi_Hokm("پست")
            Case _CodePost.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد پست")
            Case _Serial.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")
            Case _Raste_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("رسته شغلی")
            Case _TypeEstekhdam_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("نوع استخدام")
            ' This caption is written with the identical literal in its forward and reverse cases.
            ' A round trip through both directions therefore gives TypeIsar_TbInputHeaderAllHokm
            ' back, whatever _FixFarsi_Hokm does to the letters.
            Case _TypeIsar_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("نوع ايثارگري")
            Case _RotbeHerfei_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")
            Case _Course.ToLower : Return ClsGlobal._FixFarsi_Hokm("مقطع")
            ' "رتبه" belongs to GradeRotbe and "رتبه معلم" to Rank. Because Select Case compares
            ' whole strings, the shorter caption never captures the longer one.
            Case _GradeRotbe.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه")
            Case _Rank.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه معلم")
            Case _EventCode.ToLower : Return ClsGlobal._FixFarsi_Hokm("نوع حکم")
            Case _DtSodor.ToLower : Return ClsGlobal._FixFarsi_Hokm("تاریخ صدور")
            Case _NoSodor.ToLower : Return ClsGlobal._FixFarsi_Hokm("شماره حکم")
            Case _Madrak.ToLower : Return ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی")
            Case _ReshteMadrak.ToLower : Return ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
            ' ChildNo maps to the singular caption. The reverse direction accepts both this
            ' caption and the plural "تعداد فرزندان". A round trip from either caption therefore
            ' gives ChildNo, and going forward again gives the singular form.
            Case _ChildNo.ToLower : Return ClsGlobal._FixFarsi_Hokm("تعداد فرزند")
            Case _ReshteShoghli.ToLower : Return ClsGlobal._FixFarsi_Hokm("رشته شغلی")
            Case _StatusTaahol.ToLower : Return ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")
            ' BandZ has the caption "بند ذ" in both directions, so it round-trips to
            ' BandZ_TbInputHeaderAllHokm.
            Case _BandZ_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("بند ذ")
            ' FlgCheck_Id_Mantaghe has the caption "وضعیت آخرین حکم". The reverse case further
            ' down returns the full suffixed name.
            Case _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("وضعیت آخرین حکم")
            ' The nine date-part captions pair a Year, Month or Day word with a group word. Each
            ' maps to exactly one field in both directions.
            Case _YearGov.ToLower : Return ClsGlobal._FixFarsi_Hokm("سال دولتی")
            Case _MonthGov.ToLower : Return ClsGlobal._FixFarsi_Hokm("ماه دولتی")
            Case _DayGov.ToLower : Return ClsGlobal._FixFarsi_Hokm("روز دولتی")
            Case _YearErfaghi.ToLower : Return ClsGlobal._FixFarsi_Hokm("سال ارفاقی")
            Case _MonthErfaghi.ToLower : Return ClsGlobal._FixFarsi_Hokm("ماه ارفاقی")
            Case _DayErfaghi.ToLower : Return ClsGlobal._FixFarsi_Hokm("روز ارفاقی")
            Case _Yearbaz.ToLower : Return ClsGlobal._FixFarsi_Hokm("سال بازنشستگی")
            Case _Monthbaz.ToLower : Return ClsGlobal._FixFarsi_Hokm("ماه بازنشستگی")
            Case _Daybaz.ToLower : Return ClsGlobal._FixFarsi_Hokm("روز بازنشستگی")
            ' Reverse direction: caption to logical name. The returned name keeps its declared
            ' casing, not the lower-cased form used for matching.
            Case ClsGlobal._FixFarsi_Hokm("تاریخ اجراء") : Return _DtEjra
            Case ClsGlobal._FixFarsi_Hokm("شماره پرسنلی") : Return _Code
            Case ClsGlobal._FixFarsi_Hokm("طبقه شغلی") : Return _Tabaghe
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی") : Return _RotbehShoghli
            Case ClsGlobal._FixFarsi_Hokm("استعداد") : Return _PerfectTalent
            Case ClsGlobal._FixFarsi_Hokm("پست") : Return _Post
            Case ClsGlobal._FixFarsi_Hokm("کد پست") : Return _CodePost
            Case ClsGlobal._FixFarsi_Hokm("سریال") : Return _Serial
            Case ClsGlobal._FixFarsi_Hokm("رسته شغلی") : Return _Raste_TbInputHeaderAllHokm
            Case ClsGlobal._FixFarsi_Hokm("نوع استخدام") : Return _TypeEstekhdam_TbInputHeaderAllHokm
            Case ClsGlobal._FixFarsi_Hokm("نوع ايثارگري") : Return _TypeIsar_TbInputHeaderAllHokm
            Case ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای") : Return _RotbeHerfei_TbInputHeaderAllHokm
            Case ClsGlobal._FixFarsi_Hokm("مقطع") : Return _Course
            Case ClsGlobal._FixFarsi_Hokm("رتبه") : Return _GradeRotbe
            ' Also maps to _ChildNo. No forward case produces this plural caption.
            Case ClsGlobal._FixFarsi_Hokm("تعداد فرزندان") : Return _ChildNo
            Case ClsGlobal._FixFarsi_Hokm("رتبه معلم") : Return _Rank
            Case ClsGlobal._FixFarsi_Hokm("نوع حکم") : Return _EventCode
            Case ClsGlobal._FixFarsi_Hokm("تاریخ صدور") : Return _DtSodor
            Case ClsGlobal._FixFarsi_Hokm("شماره حکم") : Return _NoSodor
            Case ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی") : Return _Madrak
            Case ClsGlobal._FixFarsi_Hokm("رشته تحصیلی") : Return _ReshteMadrak
            ' The singular caption appears after the plural one. The two strings differ, so their
            ' order does not change which input matches which case.
            Case ClsGlobal._FixFarsi_Hokm("تعداد فرزند") : Return _ChildNo
            Case ClsGlobal._FixFarsi_Hokm("رشته شغلی") : Return _ReshteShoghli
            Case ClsGlobal._FixFarsi_Hokm("وضعیت تاهل") : Return _StatusTaahol
            Case ClsGlobal._FixFarsi_Hokm("بند ذ") : Return _BandZ_TbInputHeaderAllHokm
            Case ClsGlobal._FixFarsi_Hokm("وضعیت آخرین حکم") : Return _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm
            Case ClsGlobal._FixFarsi_Hokm("سال دولتی") : Return _YearGov
            Case ClsGlobal._FixFarsi_Hokm("ماه دولتی") : Return _MonthGov
            Case ClsGlobal._FixFarsi_Hokm("روز دولتی") : Return _DayGov
            Case ClsGlobal._FixFarsi_Hokm("سال ارفاقی") : Return _YearErfaghi
            Case ClsGlobal._FixFarsi_Hokm("ماه ارفاقی") : Return _MonthErfaghi
            Case ClsGlobal._FixFarsi_Hokm("روز ارفاقی") : Return _DayErfaghi
            Case ClsGlobal._FixFarsi_Hokm("سال بازنشستگی") : Return _Yearbaz
            Case ClsGlobal._FixFarsi_Hokm("ماه بازنشستگی") : Return _Monthbaz
            Case ClsGlobal._FixFarsi_Hokm("روز بازنشستگی") : Return _Daybaz
        End Select
        ' Reached for any unknown name or caption. Callers get Nothing, not an empty string.
        Return Nothing
    End Function

    ''' <summary>
    ''' ''''''''''گيرنده نام ستون موجود در جدول مبدا
    ''' </summary>
    ''' <returns>تبديل کالم موجود به ستون موجود در جدول مقصد</returns>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String

        ' Two-way lookup between a logical name and its physical ColNNN code. Matching ignores
        ' case after trimming. For example, "  code " gives "Col383", and "COL383" gives "Code". A
        ' Nothing argument throws at Trim, and an unknown string returns Nothing.
        _Var_Str = _Var_Str.Trim.ToLower

        ' No _FixFarsi_Hokm step happens here, so a Persian caption such as "شماره پرسنلی" returns
        ' Nothing. Pass it through _GetStringName first to get "Code", then map that.
        Select Case _Var_Str
            Case _DtEjra.ToLower : Return _Col_DtEjra
            Case _Code.ToLower : Return _Col_Code
            Case _Tabaghe.ToLower : Return _Col_Tabaghe
            Case _RotbehShoghli.ToLower : Return _Col_RotbehShoghli
            Case _PerfectTalent.ToLower : Return _Col_PerfectTalent
            Case _Post.ToLower : Return _Col_Post
            Case _CodePost.ToLower : Return _Col_CodePost
            Case _Serial.ToLower : Return _Col_Serial
            ' Unlike _GetStringName, this map also covers both IDs, the modification stamp and
            ' Type, so every one of the 38 fields has a physical code.
            Case _ID_TbPrs.ToLower : Return _Col_ID_TbPrs
            Case _ID_TbInputHeaderAllHokm.ToLower : Return _Col_ID_TbInputHeaderAllHokm
            Case _Raste_TbInputHeaderAllHokm.ToLower : Return _Col_Raste_TbInputHeaderAllHokm
            Case _TypeEstekhdam_TbInputHeaderAllHokm.ToLower : Return _Col_TypeEstekhdam_TbInputHeaderAllHokm
            Case _TypeIsar_TbInputHeaderAllHokm.ToLower : Return _Col_TypeIsar_TbInputHeaderAllHokm
            Case _RotbeHerfei_TbInputHeaderAllHokm.ToLower : Return _Col_RotbeHerfei_TbInputHeaderAllHokm
            Case _Course.ToLower : Return _Col_Course
            Case _GradeRotbe.ToLower : Return _Col_GradeRotbe
            Case _ChildNo.ToLower : Return _Col_ChildNo
            Case _Rank.ToLower : Return _Col_Rank
            Case _EventCode.ToLower : Return _Col_EventCode
            ' The modification stamp and Type have codes here, Col1067 and Col2130, even though
            ' they have no Persian caption.
            Case _DtTimeModified_TbInputHeaderAllHokm.ToLower : Return _Col_DtTimeModified_TbInputHeaderAllHokm
            Case _Type_TbInputHeaderAllHokm.ToLower : Return _Col_Type_TbInputHeaderAllHokm
            Case _DtSodor.ToLower : Return _Col_DtSodor
            Case _NoSodor.ToLower : Return _Col_NoSodor
            Case _Madrak.ToLower : Return _Col_Madrak
            Case _ReshteMadrak.ToLower : Return _Col_ReshteMadrak
            Case _ChildNo.ToLower : Return _Col_ChildNo
            Case _ReshteShoghli.ToLower : Return _Col_ReshteShoghli
            Case _StatusTaahol.ToLower : Return _Col_StatusTaahol
            Case _BandZ_TbInputHeaderAllHokm.ToLower : Return _Col_BandZ_TbInputHeaderAllHokm
            Case _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm.ToLower : Return _Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm
            Case _YearGov.ToLower : Return _Col_YearGov
            Case _MonthGov.ToLower : Return _Col_MonthGov
            Case _DayGov.ToLower : Return _Col_DayGov
            Case _YearErfaghi.ToLower : Return _Col_YearErfaghi
            Case _MonthErfaghi.ToLower : Return _Col_MonthErfaghi
            Case _DayErfaghi.ToLower : Return _Col_DayErfaghi
            Case _Yearbaz.ToLower : Return _Col_Yearbaz
            Case _Monthbaz.ToLower : Return _Col_Monthbaz
            Case _Daybaz.ToLower : Return _Col_Daybaz
            ' Reverse direction: physical code back to the logical name. This lets a result
            ' selected without aliases be mapped to the DataTable columns.
            Case _Col_DtEjra.ToLower : Return _DtEjra
            Case _Col_Code.ToLower : Return _Code
            Case _Col_Tabaghe.ToLower : Return _Tabaghe
            Case _Col_RotbehShoghli.ToLower : Return _RotbehShoghli
            Case _Col_PerfectTalent.ToLower : Return _PerfectTalent
            Case _Col_Post.ToLower : Return _Post
            Case _Col_CodePost.ToLower : Return _CodePost
            Case _Col_Serial.ToLower : Return _Serial
            Case _Col_ID_TbPrs.ToLower : Return _ID_TbPrs
            Case _Col_ID_TbInputHeaderAllHokm.ToLower : Return _ID_TbInputHeaderAllHokm
            Case _Col_Raste_TbInputHeaderAllHokm.ToLower : Return _Raste_TbInputHeaderAllHokm.ToLower
            Case _Col_TypeEstekhdam_TbInputHeaderAllHokm.ToLower : Return _TypeEstekhdam_TbInputHeaderAllHokm
            Case _Col_TypeIsar_TbInputHeaderAllHokm.ToLower : Return _TypeIsar_TbInputHeaderAllHokm
            ' Col832 maps back to "RotbeHerfei", the constant's short value, which is also the
            ' DataTable column name.
            Case _Col_RotbeHerfei_TbInputHeaderAllHokm.ToLower : Return _RotbeHerfei_TbInputHeaderAllHokm
            Case _Col_Course.ToLower : Return _Course
            Case _Col_GradeRotbe.ToLower : Return _GradeRotbe
            Case _Col_ChildNo.ToLower : Return _ChildNo
            Case _Col_Rank.ToLower : Return _Rank
            Case _Col_EventCode.ToLower : Return _EventCode
            Case _Col_DtTimeModified_TbInputHeaderAllHokm.ToLower : Return _DtTimeModified_TbInputHeaderAllHokm
            Case _Col_Type_TbInputHeaderAllHokm.ToLower : Return _Type_TbInputHeaderAllHokm
            Case _Col_DtSodor.ToLower : Return _DtSodor
            Case _Col_NoSodor.ToLower : Return _NoSodor
            Case _Col_Madrak.ToLower : Return _Madrak
            Case _Col_ReshteMadrak.ToLower : Return _ReshteMadrak
            Case _Col_ChildNo.ToLower : Return _ChildNo
            Case _Col_ReshteShoghli.ToLower : Return _ReshteShoghli
            Case _Col_StatusTaahol.ToLower : Return _StatusTaahol
            Case _Col_BandZ_TbInputHeaderAllHokm.ToLower : Return _BandZ_TbInputHeaderAllHokm
            Case _Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm.ToLower : Return _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm
            Case _Col_YearGov.ToLower : Return _YearGov
            Case _Col_MonthGov.ToLower : Return _MonthGov
            Case _Col_DayGov.ToLower : Return _DayGov
            Case _Col_YearErfaghi.ToLower : Return _YearErfaghi
            Case _Col_MonthErfaghi.ToLower : Return _MonthErfaghi
            Case _Col_DayErfaghi.ToLower : Return _DayErfaghi
            Case _Col_Yearbaz.ToLower : Return _Yearbaz
            Case _Col_Monthbaz.ToLower : Return _Monthbaz
            Case _Col_Daybaz.ToLower : Return _Daybaz
        End Select
        ' No match in either direction returns Nothing.
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Builds the comma-separated column list for one statement shape, with no leading or trailing
    ''' comma. A _Type_Value_Return value with no branch here yields an empty string. Every branch
    ''' follows the same field order, with the header ID first wherever it appears. Put a new field
    ''' at the same place in each branch.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return) As String
        ' The list is built by appending to this string, and no branch adds a leading separator,
        ' so the text starts directly with the first column.
        Dim _Var_SqlCommand As String = String.Empty

        Select Case _Var_Type_Value_Return_Select
            ' INSERT column list of physical codes, without a table qualifier. The header ID is
            ' not in it. SQL pairs an INSERT column list with its values by position, so the
            ' values supplied must follow this order.
            Case ClsGlobal._Type_Value_Return._Insert_Header
                ' Code is entry 1 of 37 here and entry 2 of 38 in the select shapes, and Daybaz is
                ' entry 37 here and 38 there. The offset of one comes from the leading header ID.
                _Var_SqlCommand &= _Col_Code & ","
                _Var_SqlCommand &= _Col_DtEjra & ","
                _Var_SqlCommand &= _Col_Serial & ","
                _Var_SqlCommand &= _Col_RotbehShoghli & ","
                _Var_SqlCommand &= _Col_PerfectTalent & ","
                _Var_SqlCommand &= _Col_Tabaghe & ","
                ' ID_TbPrs is inserted as an ordinary value at entry 7. Only the header ID is
                ' missing from this list.
                _Var_SqlCommand &= _Col_ID_TbPrs & ","

                ' Entries 8 to 18 run from RotbeHerfei to Type, in the same order used by every
                ' select shape.
                _Var_SqlCommand &= _Col_RotbeHerfei_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _Col_Raste_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _Col_TypeEstekhdam_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _Col_TypeIsar_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _Col_Course & ","
                _Var_SqlCommand &= _Col_GradeRotbe & ","
                _Var_SqlCommand &= _Col_ChildNo & ","
                _Var_SqlCommand &= _Col_Rank & ","
                _Var_SqlCommand &= _Col_EventCode & ","
                _Var_SqlCommand &= _Col_DtTimeModified_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _Col_Type_TbInputHeaderAllHokm & ","

                ' Entries 19 to 28 run from DtSodor to FlgCheck_Id_Mantaghe, with ReshteMadrak
                ' before Madrak.
                _Var_SqlCommand &= _Col_DtSodor & ","
                _Var_SqlCommand &= _Col_NoSodor & ","
                _Var_SqlCommand &= _Col_ReshteMadrak & ","
                _Var_SqlCommand &= _Col_Madrak & ","
                _Var_SqlCommand &= _Col_Post & ","
                _Var_SqlCommand &= _Col_CodePost & ","
                _Var_SqlCommand &= _Col_ReshteShoghli & ","
                _Var_SqlCommand &= _Col_StatusTaahol & ","
                _Var_SqlCommand &= _Col_BandZ_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm & ","

                ' The nine date parts close every list, Gov, Erfaghi and then baz, matching
                ' Col2487 to Col2495 in ascending order.
                _Var_SqlCommand &= _Col_YearGov & ","
                _Var_SqlCommand &= _Col_MonthGov & ","
                _Var_SqlCommand &= _Col_DayGov & ","
                _Var_SqlCommand &= _Col_YearErfaghi & ","
                _Var_SqlCommand &= _Col_MonthErfaghi & ","
                _Var_SqlCommand &= _Col_DayErfaghi & ","
                _Var_SqlCommand &= _Col_Yearbaz & ","
                _Var_SqlCommand &= _Col_Monthbaz & ","
                ' The last entry has no comma. A field added after it needs a comma placed between
                ' the two.
                _Var_SqlCommand &= _Col_Daybaz


            ' Logical names qualified with Tb37, for example
            ' "Tb37.ID_TbInputHeaderAllHokm,Tb37.Code,...". These are logical names, not ColNNN
            ' codes, so they resolve only against a source that exposes those names under the Tb37
            ' qualifier. Unlike the INSERT column list, this one starts with the header ID.
            Case ClsGlobal._Type_Value_Return._insert_Value
                ' String.Format puts Tb37 in place of {0} and the logical name in place of {1},
                ' giving "Tb37.ID_TbInputHeaderAllHokm," with its trailing comma.
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _ID_TbInputHeaderAllHokm)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Code)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _DtEjra)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Serial)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _RotbehShoghli)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _PerfectTalent)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Tabaghe)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _ID_TbPrs)

                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _RotbeHerfei_TbInputHeaderAllHokm)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Raste_TbInputHeaderAllHokm)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _TypeEstekhdam_TbInputHeaderAllHokm)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _TypeIsar_TbInputHeaderAllHokm)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Course)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _GradeRotbe)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _ChildNo)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Rank)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _EventCode)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _DtTimeModified_TbInputHeaderAllHokm)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Type_TbInputHeaderAllHokm)

                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _DtSodor)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _NoSodor)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _ReshteMadrak)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Madrak)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Post)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _CodePost)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _ReshteShoghli)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _StatusTaahol)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _BandZ_TbInputHeaderAllHokm)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)

                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _YearGov)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _MonthGov)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _DayGov)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _YearErfaghi)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _MonthErfaghi)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _DayErfaghi)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Yearbaz)
                _Var_SqlCommand &= String.Format("{0}.{1},", _TablesName, _Monthbaz)
                ' This format string has no comma after {1}, so the list ends on "Tb37.Daybaz".
                _Var_SqlCommand &= String.Format("{0}.{1}", _TablesName, _Daybaz)

            ' Produces the same text as the value list, element for element, built by
            ' concatenation instead of String.Format.
            Case ClsGlobal._Type_Value_Return._Select_Header
                ' Here Tb37 is joined with a dot and the logical name by concatenation. Each entry
                ' except the last keeps a trailing comma.
                _Var_SqlCommand &= _TablesName & "." & _ID_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Code & ","
                _Var_SqlCommand &= _TablesName & "." & _DtEjra & ","
                _Var_SqlCommand &= _TablesName & "." & _Serial & ","
                _Var_SqlCommand &= _TablesName & "." & _RotbehShoghli & ","
                _Var_SqlCommand &= _TablesName & "." & _PerfectTalent & ","
                _Var_SqlCommand &= _TablesName & "." & _Tabaghe & ","
                _Var_SqlCommand &= _TablesName & "." & _ID_TbPrs & ","

                _Var_SqlCommand &= _TablesName & "." & _RotbeHerfei_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Raste_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _TypeEstekhdam_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _TypeIsar_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Course & ","
                _Var_SqlCommand &= _TablesName & "." & _GradeRotbe & ","
                _Var_SqlCommand &= _TablesName & "." & _ChildNo & ","
                _Var_SqlCommand &= _TablesName & "." & _Rank & ","
                _Var_SqlCommand &= _TablesName & "." & _EventCode & ","
                _Var_SqlCommand &= _TablesName & "." & _DtTimeModified_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Type_TbInputHeaderAllHokm & ","

                _Var_SqlCommand &= _TablesName & "." & _DtSodor & ","
                _Var_SqlCommand &= _TablesName & "." & _NoSodor & ","
                _Var_SqlCommand &= _TablesName & "." & _ReshteMadrak & ","
                _Var_SqlCommand &= _TablesName & "." & _Madrak & ","
                _Var_SqlCommand &= _TablesName & "." & _Post & ","
                _Var_SqlCommand &= _TablesName & "." & _CodePost & ","
                _Var_SqlCommand &= _TablesName & "." & _ReshteShoghli & ","
                _Var_SqlCommand &= _TablesName & "." & _StatusTaahol & ","
                _Var_SqlCommand &= _TablesName & "." & _BandZ_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm & ","

                _Var_SqlCommand &= _TablesName & "." & _YearGov & ","
                _Var_SqlCommand &= _TablesName & "." & _MonthGov & ","
                _Var_SqlCommand &= _TablesName & "." & _DayGov & ","
                _Var_SqlCommand &= _TablesName & "." & _YearErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _MonthErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _DayErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _Yearbaz & ","
                _Var_SqlCommand &= _TablesName & "." & _Monthbaz & ","
                ' The last entry has no comma, so the list ends with "Tb37.Daybaz", the same as
                ' the value list.
                _Var_SqlCommand &= _TablesName & "." & _Daybaz
            ' The header ID is selected as is, with an alias equal to its own name. Every other
            ' column goes through ClsGlobal._GetString_DecryptByPassPhrase, which receives the
            ' qualified logical column, the logical name and the _Select_Hedear item kind.
            Case ClsGlobal._Type_Value_Return._Select_Header_By_DecryptByPassPhrase
                ' The alias keeps the ID's result column name equal to its DataTable column name,
                ' ID_TbInputHeaderAllHokm.
                _Var_SqlCommand &= _TablesName & "." & _ID_TbInputHeaderAllHokm & " as " & _ID_TbInputHeaderAllHokm & ","
                ' Every wrapper call in this branch passes the same last three arguments: False,
                ' an empty string and False. A column given different ones would be built
                ' differently from the rest of the list.
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Code, _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtEjra, _DtEjra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Serial, _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _RotbehShoghli, _RotbehShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _PerfectTalent, _PerfectTalent, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Tabaghe, _Tabaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' ID_TbPrs goes through the wrapper like any data field. The header ID on the
                ' first line is the only column left outside it.
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _RotbeHerfei_TbInputHeaderAllHokm, _RotbeHerfei_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Raste_TbInputHeaderAllHokm, _Raste_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TypeEstekhdam_TbInputHeaderAllHokm, _TypeEstekhdam_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _TypeIsar_TbInputHeaderAllHokm, _TypeIsar_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Course, _Course, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _GradeRotbe, _GradeRotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ChildNo, _ChildNo, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Rank, _Rank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _EventCode, _EventCode, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtTimeModified_TbInputHeaderAllHokm, _DtTimeModified_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Type_TbInputHeaderAllHokm, _Type_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DtSodor, _DtSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _NoSodor, _NoSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ReshteMadrak, _ReshteMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Madrak, _Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Post, _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _CodePost, _CodePost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _ReshteShoghli, _ReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _StatusTaahol, _StatusTaahol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _BandZ_TbInputHeaderAllHokm, _BandZ_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm, _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _YearGov, _YearGov, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _MonthGov, _MonthGov, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DayGov, _DayGov, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _YearErfaghi, _YearErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _MonthErfaghi, _MonthErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _DayErfaghi, _DayErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Yearbaz, _Yearbaz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Monthbaz, _Monthbaz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' This last wrapper call has no comma appended, which ends the list without a
                ' trailing separator.
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Daybaz, _Daybaz, ClsGlobal._TypeItem._Select_Hedear, False, "", False)

            ' Physical codes qualified with Tb37 and no aliases. The result columns come back
            ' named ColNNN, which do not match the DataTable columns until _AddColumns maps them
            ' back.
            Case ClsGlobal._Type_Value_Return._Select_Source_Without_Caption
                ' The ID comes first as Tb37.Col382, matching its leading position in the other
                ' select shapes.
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Code & ","
                ' Without an alias this column comes back named Col378. Calling
                ' _AddColumns("Col378") gives "DtEjra", the DataTable column to copy it into.
                _Var_SqlCommand &= _TablesName & "." & _Col_DtEjra & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Serial & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_RotbehShoghli & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_PerfectTalent & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Tabaghe & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbPrs & ","

                _Var_SqlCommand &= _TablesName & "." & _Col_RotbeHerfei_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Raste_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_TypeEstekhdam_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_TypeIsar_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Course & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_GradeRotbe & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ChildNo & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Rank & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_EventCode & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_DtTimeModified_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Type_TbInputHeaderAllHokm & ","

                _Var_SqlCommand &= _TablesName & "." & _Col_DtSodor & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_NoSodor & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ReshteMadrak & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Madrak & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Post & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_CodePost & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ReshteShoghli & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_StatusTaahol & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_BandZ_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm & ","

                _Var_SqlCommand &= _TablesName & "." & _Col_YearGov & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_MonthGov & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_DayGov & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_YearErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_MonthErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_DayErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Yearbaz & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Monthbaz & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Daybaz

            ' Here "Caption" means the logical name, not the Persian caption. Each physical column
            ' is aliased to it, for example "Tb37.Col383 as Code", so the result columns carry the
            ' same names as the columns that _BuildTable creates.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_Caption
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbInputHeaderAllHokm & " as " & _ID_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Code & " as " & _Code & ","
                ' An alias changes only the result name. The physical columns read are the same
                ' ones the list without aliases reads.
                _Var_SqlCommand &= _TablesName & "." & _Col_DtEjra & " as " & _DtEjra & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Serial & " as " & _Serial & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_RotbehShoghli & " as " & _RotbehShoghli & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_PerfectTalent & " as " & _PerfectTalent & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Tabaghe & " as " & _Tabaghe & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbPrs & " as " & _ID_TbPrs & ","

                ' The alias here is "RotbeHerfei", the constant's value, not the longer
                ' identifier, so it matches the DataTable column.
                _Var_SqlCommand &= _TablesName & "." & _Col_RotbeHerfei_TbInputHeaderAllHokm & " as " & _RotbeHerfei_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Raste_TbInputHeaderAllHokm & " as " & _Raste_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_TypeEstekhdam_TbInputHeaderAllHokm & " as " & _TypeEstekhdam_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_TypeIsar_TbInputHeaderAllHokm & " as " & _TypeIsar_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Course & " as " & _Course & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_GradeRotbe & " as " & _GradeRotbe & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ChildNo & " as " & _ChildNo & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Rank & " as " & _Rank & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_EventCode & " as " & _EventCode & ","
                ' The alias is the full DtTimeModified_TbInputHeaderAllHokm, the same name
                ' _BuildTable gives that column.
                _Var_SqlCommand &= _TablesName & "." & _Col_DtTimeModified_TbInputHeaderAllHokm & " as " & _DtTimeModified_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Type_TbInputHeaderAllHokm & " as " & _Type_TbInputHeaderAllHokm & ","

                _Var_SqlCommand &= _TablesName & "." & _Col_DtSodor & " as " & _DtSodor & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_NoSodor & " as " & _NoSodor & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ReshteMadrak & " as " & _ReshteMadrak & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Madrak & " as " & _Madrak & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Post & " as " & _Post & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_CodePost & " as " & _CodePost & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_ReshteShoghli & " as " & _ReshteShoghli & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_StatusTaahol & " as " & _StatusTaahol & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_BandZ_TbInputHeaderAllHokm & " as " & _BandZ_TbInputHeaderAllHokm & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm & " as " & _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm & ","

                _Var_SqlCommand &= _TablesName & "." & _Col_YearGov & " as " & _YearGov & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_MonthGov & " as " & _MonthGov & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_DayGov & " as " & _DayGov & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_YearErfaghi & " as " & _YearErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_MonthErfaghi & " as " & _MonthErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_DayErfaghi & " as " & _DayErfaghi & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Yearbaz & " as " & _Yearbaz & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Monthbaz & " as " & _Monthbaz & ","
                _Var_SqlCommand &= _TablesName & "." & _Col_Daybaz & " as " & _Daybaz
            ' Same shape as the decrypted header select, but it reads the physical ColNNN columns.
            ' The second argument passed for each column is the same logical name the header
            ' variant uses, and the ID again stays outside the wrapper.
            Case ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase
                ' The ID is read from Col382 and aliased to its logical name, the same ID line as
                ' in the other aliased select.
                _Var_SqlCommand &= _TablesName & "." & _Col_ID_TbInputHeaderAllHokm & " as " & _ID_TbInputHeaderAllHokm & ","
                ' The first argument reads Tb37.Col383 while the second is "Code". The column read
                ' and the name passed differ here, while in the header variant both are the
                ' logical name.
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Code, _Code, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtEjra, _DtEjra, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Serial, _Serial, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_RotbehShoghli, _RotbehShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_PerfectTalent, _PerfectTalent, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Tabaghe, _Tabaghe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ID_TbPrs, _ID_TbPrs, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_RotbeHerfei_TbInputHeaderAllHokm, _RotbeHerfei_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Raste_TbInputHeaderAllHokm, _Raste_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_TypeEstekhdam_TbInputHeaderAllHokm, _TypeEstekhdam_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_TypeIsar_TbInputHeaderAllHokm, _TypeIsar_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Course, _Course, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_GradeRotbe, _GradeRotbe, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ChildNo, _ChildNo, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Rank, _Rank, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_EventCode, _EventCode, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtTimeModified_TbInputHeaderAllHokm, _DtTimeModified_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Type_TbInputHeaderAllHokm, _Type_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DtSodor, _DtSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_NoSodor, _NoSodor, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ReshteMadrak, _ReshteMadrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Madrak, _Madrak, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Post, _Post, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' CodePost is read from Col1190 and passed the logical name CodePost, keeping the
                ' same position as in the other lists.
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_CodePost, _CodePost, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_ReshteShoghli, _ReshteShoghli, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_StatusTaahol, _StatusTaahol, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_BandZ_TbInputHeaderAllHokm, _BandZ_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm, _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","

                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_YearGov, _YearGov, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_MonthGov, _MonthGov, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DayGov, _DayGov, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_YearErfaghi, _YearErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_MonthErfaghi, _MonthErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_DayErfaghi, _DayErfaghi, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Yearbaz, _Yearbaz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Monthbaz, _Monthbaz, ClsGlobal._TypeItem._Select_Hedear, False, "", False) & ","
                ' The final call has no comma appended, so all 38 entries are separated by exactly
                ' 37 commas.
                _Var_SqlCommand &= ClsGlobal._GetString_DecryptByPassPhrase(_TablesName & "." & _Col_Daybaz, _Daybaz, ClsGlobal._TypeItem._Select_Hedear, False, "", False)
        End Select

        ' Empty when the requested type has no branch above.
        Return _Var_SqlCommand
    End Function
End Class
