''' <summary>
''' Defines a DataTable whose columns combine fields selected from two aliased sources, Tb77 and
''' Tb37, and shared helpers that translate between names used for the same data. The constructor
''' builds the column set from the string constants, and those same constants are the keys in
''' _GetStringName and _AddColumns and the aliases in _GetSqlCommand. _GetStringName converts a
''' column name to its Farsi display label and a label back to the column name. _AddColumns converts
''' a column name to a storage name of the form ColNNN, and _GetSqlCommand returns a select-list
''' fragment built from those storage names. InfoTable holds the same fields as typed members, with
''' per-field update flags and a Selection value.
''' </summary>
Public Class ClsTbInputFiHokmBazneshastegiView

    Inherits DataTable


    ''' <summary>
    ''' _BuildTable sets TableName from this value, so a lookup by name in a DataSet uses this
    ''' string, not the class name.
    ''' </summary>
    Public Const _TablesName As String = "ClsTbInputDetailAllHokmView"
    ''' <summary>
    ''' Most constant values serve both as a DataTable column name and as an AS alias in
    ''' _GetSqlCommand, so renaming a value means changing the matching alias too, or query results
    ''' will not line up with the columns.
    ''' </summary>
    Public Const _CodePardakht As String = "CodePardakht"
    Public Const _Code As String = "Code"
    Public Const _Fi As String = "Fi"
    ''' <summary>
    ''' Score becomes the only Double column in _BuildTable; the other typed columns are Int64.
    ''' </summary>
    Public Const _Score As String = "Score"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_TbInputDetailAllHokm As String = "ID_TbInputDetailAllHokm"
    Public Const _Serial As String = "Serial"
    ''' <summary>
    ''' The constant name carries a suffix, but its value is the bare DtTimeModified, which is the
    ''' alias _GetSqlCommand gives Tb77.Col1192; the header counterpart further down keeps its
    ''' suffix in the value.
    ''' </summary>
    Public Const _DtTimeModified_TbInputDetailAllHokm As String = "DtTimeModified"
    Public Const _DtEjra As String = "DtEjra"
    Public Const _Post As String = "Post"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Tabaghe As String = "Tabaghe"

    Public Const _ID_TbInputHeaderAllHokm As String = "ID_TbInputHeaderAllHokm"
    ''' <summary>
    ''' The value is RotbeHerfei without the suffix, matching the alias given to Tb37.Col832 in
    ''' _GetSqlCommand.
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


    Public Const _DtSodor As String = "DtSodor"
    Public Const _NoSodor As String = "NoSodor"
    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteMadrak As String = "ReshteMadrak"
    Public Const _ReshteShoghli As String = "ReshteShoghli"
    Public Const _StatusTaahol As String = "StatusTaahol"
    Public Const _CodePost As String = "CodePost"
    Public Const _BandZ_TbInputHeaderAllHokm As String = "BandZ_TbInputHeaderAllHokm"
    Public Const _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String = "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
    ''' <summary>
    ''' The Gov, Erfaghi and baz year, month and day names have table columns, labels and SQL
    ''' aliases but no InfoTable fields, so their values are reached only through DataRow access.
    ''' </summary>
    Public Const _YearGov As String = "YearGov"
    Public Const _MonthGov As String = "MonthGov"
    Public Const _DayGov As String = "DayGov"
    Public Const _YearErfaghi As String = "YearErfaghi"
    Public Const _MonthErfaghi As String = "MonthErfaghi"
    Public Const _DayErfaghi As String = "DayErfaghi"
    Public Const _Yearbaz As String = "Yearbaz"
    Public Const _Monthbaz As String = "Monthbaz"
    Public Const _Daybaz As String = "Daybaz"


    ''' <summary>
    ''' Holds one row's values as public fields; numbers start at 0 and text at String.Empty rather
    ''' than Nothing, so an unset field reads as zero or empty instead of throwing on use.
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

        Public _DtEjra As String = String.Empty
        Public _ID_TbInputHeaderAllHokm As Long = 0
        Public _Post As String = String.Empty
        Public _RotbehShoghli As String = String.Empty
        Public _PerfectTalent As String = String.Empty
        Public _Tabaghe As String = String.Empty
        Public _RotbeHerfei_TbInputHeaderAllHokm As Long = 0
        Public _Raste_TbInputHeaderAllHokm As Integer = 0
        Public _TypeEstekhdam_TbInputHeaderAllHokm As Integer = 0
        Public _TypeIsar_TbInputHeaderAllHokm As Integer = 0

        Public _DtSodor As String = String.Empty
        Public _NoSodor As String = String.Empty
        Public _Madrak As String = String.Empty
        Public _ReshteMadrak As String = String.Empty
        Public _GradeRotbe As Long = 0
        Public _Course As Long = 0
        Public _ChildNo As Long = 0
        Public _Rank As Long = 0
        Public _EventCode As Long = 0
        Public _BandZ_TbInputHeaderAllHokm As Long = 0
        Public _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As Long = 0
        Public _DtTimeModified_TbInputHeaderAllHokm As Long = 0

        ''' <summary>
        ''' Each _Update_ flag is paired by suffix with one field above and starts at
        ''' ClsGlobal._Updated._No; only these fields carry such a flag.
        ''' </summary>
        Public _Update_GradeRotbe As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Course As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ChildNo As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Rank As ClsGlobal._Updated
        Public _Update_DtSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_NoSodor As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Madrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_ReshteMadrak As ClsGlobal._Updated = ClsGlobal._Updated._No
        ''' <summary>
        ''' Starts at Selection._None, the enum member whose value is 0.
        ''' </summary>
        Public _selection As Selection = Selection._None
        Public _Update_Score As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_Fi As ClsGlobal._Updated = ClsGlobal._Updated._No
        Public _Update_BandZ_TbInputHeaderAllHokm As ClsGlobal._Updated = ClsGlobal._Updated._No

    End Class
#Region "Columns"
    ''' <summary>
    ''' Works in both directions: an English column name returns its Farsi label, and a Farsi label
    ''' returns the column-name constant in its original casing. Input is trimmed, lowercased and
    ''' passed through ClsGlobal._FixFarsi_Hokm, the same call applied to every label literal, so
    ''' input and labels are compared in the same normalized form. Any other input returns Nothing,
    ''' and a Nothing argument throws at Trim.
    ''' </summary>
    Public Shared Function _GetStringName(ByVal _Var_Str As String) As String
        _Var_Str = ClsGlobal._FixFarsi_Hokm(_Var_Str.Trim.ToLower)
        ' The English branches compare against each constant lowercased, so callers may pass
        ' column names in any casing.
        Select Case _Var_Str.ToLower
            Case _CodePardakht.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد پرداخت")
            Case _Fi.ToLower : Return ClsGlobal._FixFarsi_Hokm("مبلغ")
            Case _Score.ToLower : Return ClsGlobal._FixFarsi_Hokm("امتیاز")
            Case _Code.ToLower : Return ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case _Serial.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")


            ' Reverse lookups return the constant itself, so feeding the result back into this
            ' function, or into _AddColumns, reaches the English side again.
            Case (ClsGlobal._FixFarsi_Hokm("کد پرداخت")) : Return _CodePardakht
            Case (ClsGlobal._FixFarsi_Hokm("مبلغ")) : Return _Fi
            Case (ClsGlobal._FixFarsi_Hokm("امتیاز")) : Return _Score
            Case (ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")) : Return _Code
            Case (ClsGlobal._FixFarsi_Hokm("سریال")) : Return _Serial

            ' Header-side names follow the same pattern as the first block: one group maps names
            ' to labels, and a matching group further down maps the labels back.
            Case _DtEjra.ToLower : Return ClsGlobal._FixFarsi_Hokm("تاریخ اجراء")
            Case _Code.ToLower : Return ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")
            Case _Tabaghe.ToLower : Return ClsGlobal._FixFarsi_Hokm("طبقه شغلی")
            Case _RotbehShoghli.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه شغلی")
            Case _PerfectTalent.ToLower : Return ClsGlobal._FixFarsi_Hokm("استعداد")
            Case _Post.ToLower : Return ClsGlobal._FixFarsi_Hokm("پست")
            Case _Serial.ToLower : Return ClsGlobal._FixFarsi_Hokm("سریال")

            Case _Raste_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("رسته شغلی")
            Case _TypeEstekhdam_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("نوع استخدام")
            Case _TypeIsar_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("نوع ايثارگري")
            Case _RotbeHerfei_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")

            Case _Course.ToLower : Return ClsGlobal._FixFarsi_Hokm("مقطع")
            Case _GradeRotbe.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه معلم")
            Case _Rank.ToLower : Return ClsGlobal._FixFarsi_Hokm("رتبه بندی معلمان")
            Case _EventCode.ToLower : Return ClsGlobal._FixFarsi_Hokm("نوع حکم")

            Case _DtSodor.ToLower : Return ClsGlobal._FixFarsi_Hokm("تاریخ صدور")
            Case _NoSodor.ToLower : Return ClsGlobal._FixFarsi_Hokm("شماره حکم")
            Case _Madrak.ToLower : Return ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی")
            Case _ReshteMadrak.ToLower : Return ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")
            Case _ChildNo.ToLower : Return ClsGlobal._FixFarsi_Hokm("تعداد فرزند")

            Case _ReshteShoghli.ToLower : Return ClsGlobal._FixFarsi_Hokm("رشته شغلی")
            Case _StatusTaahol.ToLower : Return ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")
            Case _CodePost.ToLower : Return ClsGlobal._FixFarsi_Hokm("کد پست")
            Case _BandZ_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("بند ذ")
            Case _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm.ToLower : Return ClsGlobal._FixFarsi_Hokm("وضعیت آخرین حکم")

            ' Year, month and day each have their own label and their own column rather than one
            ' combined date value.
            Case _YearGov.ToLower : Return ClsGlobal._FixFarsi_Hokm("سال دولتی")
            Case _MonthGov.ToLower : Return ClsGlobal._FixFarsi_Hokm("ماه دولتی")
            Case _DayGov.ToLower : Return ClsGlobal._FixFarsi_Hokm("روز دولتی")
            Case _YearErfaghi.ToLower : Return ClsGlobal._FixFarsi_Hokm("سال ارفاقی")
            Case _MonthErfaghi.ToLower : Return ClsGlobal._FixFarsi_Hokm("ماه ارفاقی")
            Case _DayErfaghi.ToLower : Return ClsGlobal._FixFarsi_Hokm("روز ارفاقی")
            Case _Yearbaz.ToLower : Return ClsGlobal._FixFarsi_Hokm("سال بازنشستگی")
            Case _Monthbaz.ToLower : Return ClsGlobal._FixFarsi_Hokm("ماه بازنشستگی")
            Case _Daybaz.ToLower : Return ClsGlobal._FixFarsi_Hokm("روز بازنشستگی")

            ' Each label here must be identical to the one returned in the name-to-label group
            ' above; editing only one side breaks the round trip between a name and its label.
            Case (ClsGlobal._FixFarsi_Hokm("تاریخ اجراء")) : Return _DtEjra
            Case (ClsGlobal._FixFarsi_Hokm("شماره پرسنلی")) : Return _Code
            Case (ClsGlobal._FixFarsi_Hokm("طبقه شغلی")) : Return _Tabaghe
            Case (ClsGlobal._FixFarsi_Hokm("رتبه شغلی")) : Return _RotbehShoghli
            Case (ClsGlobal._FixFarsi_Hokm("استعداد")) : Return _PerfectTalent
            Case (ClsGlobal._FixFarsi_Hokm("پست")) : Return _Post
            Case (ClsGlobal._FixFarsi_Hokm("سریال")) : Return _Serial

            Case (ClsGlobal._FixFarsi_Hokm("رسته شغلی")) : Return _Raste_TbInputHeaderAllHokm
            Case (ClsGlobal._FixFarsi_Hokm("نوع استخدام")) : Return _TypeEstekhdam_TbInputHeaderAllHokm
            Case (ClsGlobal._FixFarsi_Hokm("نوع ايثارگري")) : Return _TypeIsar_TbInputHeaderAllHokm
            Case (ClsGlobal._FixFarsi_Hokm("رتبه شغلی حرفه ای")) : Return _RotbeHerfei_TbInputHeaderAllHokm

            Case (ClsGlobal._FixFarsi_Hokm("مقطع")) : Return _Course
            Case (ClsGlobal._FixFarsi_Hokm("رتبه معلم")) : Return _GradeRotbe
            Case (ClsGlobal._FixFarsi_Hokm("رتبه بندی معلمان")) : Return _Rank
            Case (ClsGlobal._FixFarsi_Hokm("نوع حکم")) : Return _EventCode

            Case (ClsGlobal._FixFarsi_Hokm("تاریخ صدور")) : Return _DtSodor
            Case (ClsGlobal._FixFarsi_Hokm("شماره حکم")) : Return _NoSodor
            Case (ClsGlobal._FixFarsi_Hokm("مدرک تحصیلی")) : Return _Madrak
            Case (ClsGlobal._FixFarsi_Hokm("رشته تحصیلی")) : Return _ReshteMadrak
            Case (ClsGlobal._FixFarsi_Hokm("تعداد فرزند")) : Return _ChildNo

            Case (ClsGlobal._FixFarsi_Hokm("رشته شغلی")) : Return _ReshteShoghli
            Case (ClsGlobal._FixFarsi_Hokm("وضعیت تاهل")) : Return _StatusTaahol
            Case (ClsGlobal._FixFarsi_Hokm("کد پست")) : Return _CodePost
            Case (ClsGlobal._FixFarsi_Hokm("بند ذ")) : Return _BandZ_TbInputHeaderAllHokm
            Case (ClsGlobal._FixFarsi_Hokm("وضعیت آخرین حکم")) : Return _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm


            Case (ClsGlobal._FixFarsi_Hokm("سال دولتی")) : Return _YearGov
            Case (ClsGlobal._FixFarsi_Hokm("ماه دولتی")) : Return _MonthGov
            Case (ClsGlobal._FixFarsi_Hokm("روز دولتی")) : Return _DayGov
            Case (ClsGlobal._FixFarsi_Hokm("سال ارفاقی")) : Return _YearErfaghi
            Case (ClsGlobal._FixFarsi_Hokm("ماه ارفاقی")) : Return _MonthErfaghi
            Case (ClsGlobal._FixFarsi_Hokm("روز ارفاقی")) : Return _DayErfaghi
            Case (ClsGlobal._FixFarsi_Hokm("سال بازنشستگی")) : Return _Yearbaz
            Case (ClsGlobal._FixFarsi_Hokm("ماه بازنشستگی")) : Return _Monthbaz
            Case (ClsGlobal._FixFarsi_Hokm("روز بازنشستگی")) : Return _Daybaz
        End Select

        ' Reached for any name or label not listed, including ID_TbPrs, both ID_ columns and both
        ' DtTimeModified columns, which have no label.
        Return Nothing
    End Function
    ''' <summary>
    ''' Maps a column-name constant to its ColNNN storage name. Matching ignores case and
    ''' surrounding spaces, but Farsi labels are not accepted. Example: " Score " trims and lowers
    ''' to score, matches _Score.ToLower and returns Col380.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String
        _Var_Str = _Var_Str.Trim.ToLower
        Select Case _Var_Str
            Case _CodePardakht.ToLower : Return "Col377"
            Case _Fi.ToLower : Return "Col379"
            Case _Score.ToLower : Return "Col380"
            Case _Code.ToLower : Return "Col383"
            Case _Serial.ToLower : Return "Col1061"
            Case _ID_TbPrs.ToLower : Return "Col1059"
            Case _ID_TbInputDetailAllHokm.ToLower : Return "Col1060"
            Case _DtTimeModified_TbInputDetailAllHokm.ToLower : Return "Col1192"


            ' Header-side names resolve to a second range of storage names; these are the ones
            ' _GetSqlCommand reads through Tb37.
            Case _DtEjra.ToLower : Return "Col378"
            Case _Code.ToLower : Return "Col383"
            Case _Tabaghe.ToLower : Return "Col605"
            Case _RotbehShoghli.ToLower : Return "Col604"
            Case _PerfectTalent.ToLower : Return "Col2137"
            Case _Post.ToLower : Return "Col603"
            Case _Serial.ToLower : Return "Col606"
            Case _ID_TbPrs.ToLower : Return "Col381"
            Case _ID_TbInputHeaderAllHokm.ToLower : Return "Col382"

            Case _Raste_TbInputHeaderAllHokm.ToLower : Return "Col803"
            Case _TypeEstekhdam_TbInputHeaderAllHokm.ToLower : Return "Col804"
            Case _TypeIsar_TbInputHeaderAllHokm.ToLower : Return "Col805"
            Case _RotbeHerfei_TbInputHeaderAllHokm.ToLower : Return "Col832"

            ' Course, GradeRotbe and ChildNo map to adjacent storage names Col963, Col962 and
            ' Col965, the same ones selected from Tb37 in _GetSqlCommand.
            Case _Course.ToLower : Return "Col963"
            Case _GradeRotbe.ToLower : Return "Col962"
            Case _ChildNo.ToLower : Return "Col965"
            Case _Rank.ToLower : Return "Col1058"
            Case _EventCode.ToLower : Return "Col1063"
            Case _DtTimeModified_TbInputHeaderAllHokm.ToLower : Return "Col1067"

            Case _DtSodor.ToLower : Return "Col1069"
            Case _NoSodor.ToLower : Return "Col1070"
            Case _Madrak.ToLower : Return "Col1073"
            Case _ReshteMadrak.ToLower : Return "Col1074"
            Case _ChildNo.ToLower : Return "Col965"


            Case _ReshteShoghli.ToLower : Return "Col1189"
            Case _StatusTaahol.ToLower : Return "Col1191"
            Case _CodePost.ToLower : Return "Col1190"
            Case _BandZ_TbInputHeaderAllHokm.ToLower : Return "Col2165"
            Case _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm.ToLower : Return "Col2292"

            ' The nine date-part names map to consecutive storage names Col2487 through Col2495,
            ' in the same order as their aliases in _GetSqlCommand.
            Case _YearGov.ToLower : Return "Col2487"
            Case _MonthGov.ToLower : Return "Col2488"
            Case _DayGov.ToLower : Return "Col2489"
            Case _YearErfaghi.ToLower : Return "Col2490"
            Case _MonthErfaghi.ToLower : Return "Col2491"
            Case _DayErfaghi.ToLower : Return "Col2492"
            Case _Yearbaz.ToLower : Return "Col2493"
            Case _Monthbaz.ToLower : Return "Col2494"
            Case _Daybaz.ToLower : Return "Col2495"

        End Select
        ' Unknown names, and labels taken from _GetStringName, end here as Nothing, so a label has
        ' to be converted back to a column name with _GetStringName before it is passed in.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns only a comma-separated select list, with no SELECT, FROM or JOIN keywords, so it
    ''' must be spliced into a query in which Tb77 and Tb37 are defined table aliases. Each AS alias
    ''' is a constant value, so filling this table from the result puts each value in the column of
    ''' the same name.
    ''' </summary>
    Public Shared Function _GetSqlCommand() As String
        Dim _Sql As String = String.Empty

        ' The Tb77 items use the same storage names that _AddColumns returns for CodePardakht, Fi,
        ' Score and Code, so both helpers refer to the same fields.
        _Sql &= "Tb77.Col377 as CodePardakht,"
        _Sql &= "Tb77.Col383 as Code,"
        _Sql &= "Tb77.Col379 as Fi,"
        _Sql &= "Tb77.Col380 as Score,"
        _Sql &= "Tb77.Col1061 as Serial,"
        _Sql &= "Tb77.Col1060 as ID_TbInputDetailAllHokm,"
        _Sql &= "Tb77.Col1059 as ID_TbPrs,"
        _Sql &= "Tb77.Col1192 as DtTimeModified,"
        _Sql &= "Tb77.Col1193 as Sal_TbInputDetailAllHokm,"


        ' The Tb37 items use the storage names from the second group of _AddColumns; for example,
        ' Col604 is read as RotbehShoghli.
        _Sql &= "Tb37.Col604 as RotbehShoghli,"
        _Sql &= "Tb37.Col2137 as PerfectTalent,"
        _Sql &= "Tb37.Col383 as Code,"

        _Sql &= "Tb37.Col378 as DtEjra,"
        _Sql &= "Tb37.Col606 as Serial,"
        _Sql &= "Tb37.Col382 as ID_TbInputHeaderAllHokm,"
        _Sql &= "Tb37.Col381 as ID_TbPrs,"

        _Sql &= "Tb37.Col832 as RotbeHerfei,"
        _Sql &= "Tb37.Col803 as Raste_TbInputHeaderAllHokm,"
        _Sql &= "Tb37.Col804 as TypeEstekhdam_TbInputHeaderAllHokm,"
        _Sql &= "Tb37.Col805 as TypeIsar_TbInputHeaderAllHokm,"


        _Sql &= "Tb37.Col963 as Course,"
        _Sql &= "Tb37.Col962 as GradeRotbe,"
        _Sql &= "Tb37.Col965 as ChildNo,"
        _Sql &= "Tb37.Col1058 as Rank,"
        _Sql &= "Tb37.Col1063 as EventCode,"
        _Sql &= "Tb37.Col1067 as DtTimeModified_TbInputHeaderAllHokm,"

        _Sql &= "Tb37.Col1069 as DtSodor,"
        _Sql &= "Tb37.Col1070 as NoSodor,"
        _Sql &= "Tb37.Col1073 as Madrak,"
        _Sql &= "Tb37.Col1074 as ReshteMadrak,"
        _Sql &= "Tb37.Col1189 as ReshteShoghli,"
        _Sql &= "Tb37.Col1191 as StatusTaahol,"
        _Sql &= "Tb37.Col1190 as CodePost,"
        _Sql &= "Tb37.Col2165 as BandZ_TbInputHeaderAllHokm,"
        _Sql &= "Tb37.Col2292 as FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm,"

        _Sql &= "Tb37.Col2487 as YearGov,"
        _Sql &= "Tb37.Col2488 as MonthGov,"
        _Sql &= "Tb37.Col2489 as DayGov,"
        _Sql &= "Tb37.Col2490 as YearErfaghi,"
        _Sql &= "Tb37.Col2491 as MonthErfaghi,"
        _Sql &= "Tb37.Col2492 as DayErfaghi,"
        _Sql &= "Tb37.Col2493 as Yearbaz,"
        _Sql &= "Tb37.Col2494 as Monthbaz,"
        ' The last item has no trailing comma, so the fragment can be followed directly by a FROM
        ' clause.
        _Sql &= "Tb37.Col2495 as Daybaz"


        Return _Sql
    End Function
#End Region

    ''' <summary>
    ''' Builds the whole schema on construction, so a new instance can take rows with no further
    ''' setup.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Sets the table name and adds each column once. Calling it again on the same instance throws
    ''' a DuplicateNameException, because the column names already exist. Columns added without a
    ''' type default to String and take any text, while the Int64 and Double columns throw when a
    ''' value cannot be converted to their type.
    ''' </summary>
    Public Sub _BuildTable()
        TableName = _TablesName
        Columns.Add(_CodePardakht, GetType(System.Int64))
        Columns.Add(_Code, GetType(System.Int64))
        Columns.Add(_Fi, GetType(System.Int64))
        Columns.Add(_Score, GetType(System.Double))
        Columns.Add(_ID_TbPrs, GetType(System.Int64))
        ' No type argument is given here, so this ID column holds strings, unlike the Int64
        ' ID_TbPrs column above it.
        Columns.Add(_ID_TbInputDetailAllHokm)
        Columns.Add(_Serial, GetType(System.Int64))
        Columns.Add(_DtTimeModified_TbInputDetailAllHokm, GetType(System.Int64))


        ' DtEjra is typed Int64, so a value stored here must be a number or a string that converts
        ' to a 64-bit integer.
        Columns.Add(_DtEjra, GetType(System.Int64))
        Columns.Add(_Post)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_PerfectTalent)
        Columns.Add(_Tabaghe)

        Columns.Add(_ID_TbInputHeaderAllHokm)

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


        ' From here to the end, each column is added without a type and stores its values as
        ' String.
        Columns.Add(_DtSodor)
        Columns.Add(_NoSodor)
        Columns.Add(_Madrak)
        Columns.Add(_ReshteMadrak)
        Columns.Add(_ReshteShoghli)
        Columns.Add(_StatusTaahol)
        Columns.Add(_CodePost)
        Columns.Add(_BandZ_TbInputHeaderAllHokm)
        Columns.Add(_FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)

        Columns.Add(_YearGov)
        Columns.Add(_MonthGov)
        Columns.Add(_DayGov)
        Columns.Add(_YearErfaghi)
        Columns.Add(_MonthErfaghi)
        Columns.Add(_DayErfaghi)
        Columns.Add(_Yearbaz)
        Columns.Add(_Monthbaz)
        Columns.Add(_Daybaz)

    End Sub

    ''' <summary>
    ''' Values for InfoTable._selection. Each member is given an explicit number, so reordering the
    ''' members does not change the value stored for each one.
    ''' </summary>
    Enum Selection
        _None = 0
        _All = 1
        _NotExistCodePardakht = 2
        _NumPrs = 3
        _NumHokm = 4
    End Enum

End Class
