''' <summary>
''' Describes the table Tb117 in three ways: as readable field names, as physical ColNNNN column
''' names, and as the typed InfoTable record with its _Update_ flags. Creating the class builds a
''' DataTable whose 45 String columns carry the readable names. _AddColumns turns a readable name
''' into its ColNNNN column, and _GetSqlCommand emits comma-separated SELECT column lists. Those
''' lists read readable-named or ColNNNN columns, with or without aliases, optionally through
''' _GetString_DecryptByPassPhrase and optionally with extra ClsPrintAllForm columns, but all in one
''' column order. The constant tables are the shared state, so a new field must be added to each of
''' them in step.
''' </summary>
Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData : Inherits System.Data.DataTable

#Region "Field Name Table"
    ''' <summary>
    ''' The DataTable's TableName comes from this constant, and so does the search text of the
    ''' Replace in the _Insert_Header mode. The "Tb117." prefixes in the SELECT lists of
    ''' _GetSqlCommand are typed as literals instead, so changing this value does not change them.
    ''' </summary>
    Public Const _TablesName As String = "Tb117"
    ''' <summary>
    ''' In this region each constant's value is its own name without the leading underscore, except
    ''' for the two form fields further down. These readable names become the DataTable column names
    ''' in _BuildTable, are the only keys _AddColumns accepts, and serve as the aliases that the
    ''' captioned and pass-phrase SELECT lists give to the physical ColNNNN columns.
    ''' </summary>
    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' Unlike its neighbours, this name carries no table suffix. _GetSqlCommand appends the
    ''' constant itself as the last item of the _Select_Header list and passes it as the alias of
    ''' Tb117.ID_TbPrs and of Tb117.Col2385. Changing its value therefore renames that result column
    ''' in those modes as well.
    ''' </summary>
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The transfer ID has its own ColNNNN column, Col2355. Every SELECT list places it second,
    ''' right after the record ID, and in event mode it is selected a second time under the
    ''' ClsPrintAllForm transfer alias.
    ''' </summary>
    Public Const _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer As String = "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
    Public Const _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The serial is held as a Long in InfoTable and has an _Update_ flag. In the DataTable, like
    ''' every column built here, it is a String column.
    ''' </summary>
    Public Const _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The sum constants come in year, month and day triples for each source: All, Ok_By_Ghavanin,
    ''' Ok_By_OptionsSoftware, Ok_By_Misarel and _Final. InfoTable holds every one of them as a Long
    ''' with its own _Update_ flag, and each one has a distinct ColNNNN column.
    ''' </summary>
    Public Const _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The _Final triple was given columns outside the 2316-2355 run (Col2381, Col2383, Col2384).
    ''' In every SELECT list it sits directly after the Misarel sums.
    ''' </summary>
    Public Const _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' These day and hour pairs use two spellings in their names, Morakhasi and Morkhasi. Lookups
    ''' in _AddColumns and column names in the DataTable match the exact text, so each constant has
    ''' to be used exactly as spelled.
    ''' </summary>
    Public Const _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The Hokm group has one plain sum and three Ok_By_ variants that follow the same sources as
    ''' the day, month and year sums. All four are Longs with _Update_ flags in InfoTable.
    ''' </summary>
    Public Const _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' There are two end-of-service amounts, the plain one (Col2337) and the _Final one (Col2432).
    ''' The _Final one follows it directly in every SELECT list, even though its column number lies
    ''' far outside the run.
    ''' </summary>
    Public Const _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Type_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The three Zarib fields are the only Double fields in InfoTable; every other numeric field
    ''' there is a Long. In the DataTable they are stored as text like every other column.
    ''' </summary>
    Public Const _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' DtEjra is selected once under its own name. In event mode it is selected a second time under
    ''' the ClsPrintAllForm.dtEjra alias, so such a result carries the value twice.
    ''' </summary>
    Public Const _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' The bank name and account fields are Strings in InfoTable and have _Update_ flags. They map
    ''' to Col2344 and Col2345.
    ''' </summary>
    Public Const _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    ''' <summary>
    ''' These two constants break the naming pattern: their values are the bare texts Sn_Form and
    ''' Dt_Form. Callers of _AddColumns must therefore pass those short texts, and the SELECT lists
    ''' use them as literal names and aliases.
    ''' </summary>
    Public Const _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Sn_Form"
    Public Const _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Dt_Form"
    ''' <summary>
    ''' Status is the first column added by _BuildTable but the sixth item in every SELECT list.
    ''' InfoTable types it as _StateHokm rather than as a number or text.
    ''' </summary>
    Public Const _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi"
    Public Const _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
#End Region

#Region "Field Name Column"
    ''' <summary>
    ''' This region maps each readable field to its physical column. The mapping is one to one
    ''' across all 45 fields, and every number is distinct. The SELECT lists in _GetSqlCommand
    ''' repeat these numbers as literals instead of using the constants, so a changed number has to
    ''' be edited there as well as here and in _AddColumns.
    ''' </summary>
    Public Const _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2316"
    Public Const _Col_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2317"
    ''' <summary>
    ''' ID_TbPrs maps to Col2385, which lies outside the 2316-2355 run used by most fields. Like the
    ''' other ColNNNN names, it appears last in the physical SELECT lists.
    ''' </summary>
    Public Const _Col_ID_TbPrs As String = "Col2385"
    Public Const _Col_DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2318"
    Public Const _Col_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2319"
    Public Const _Col_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2320"
    Public Const _Col_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2321"
    Public Const _Col_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2322"
    Public Const _Col_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2323"
    Public Const _Col_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2324"
    Public Const _Col_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2325"
    Public Const _Col_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2326"
    Public Const _Col_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2327"
    Public Const _Col_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2328"
    Public Const _Col_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2329"
    Public Const _Col_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2330"
    Public Const _Col_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2331"
    Public Const _Col_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2332"
    Public Const _Col_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2333"
    Public Const _Col_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2334"
    Public Const _Col_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2335"
    Public Const _Col_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2336"
    Public Const _Col_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2337"
    ''' <summary>
    ''' The final end-of-service amount maps to Col2432, the highest number in the table.
    ''' </summary>
    Public Const _Col_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2432"
    Public Const _Col_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2338"
    Public Const _Col_Type_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2339"
    Public Const _Col_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2340"
    Public Const _Col_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2341"
    Public Const _Col_DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2342"
    Public Const _Col_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2343"
    Public Const _Col_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2344"
    Public Const _Col_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2345"
    Public Const _Col_SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2346"
    Public Const _Col_DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2347"
    ''' <summary>
    ''' Several constants in this block are not in number order with their neighbours; for example,
    ''' SumYearAll is Col2348 while SumDayAll is Col2319. Column order in a query comes from the
    ''' order of the lists in _GetSqlCommand, not from these numbers.
    ''' </summary>
    Public Const _Col_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2348"
    Public Const _Col_ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2349"
    Public Const _Col_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2350"
    Public Const _Col_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2351"
    Public Const _Col_TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2352"
    Public Const _Col_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2353"
    Public Const _Col_ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2354"
    Public Const _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer As String = "Col2355"

    ''' <summary>
    ''' The three final sums use Col2381, Col2383 and Col2384.
    ''' </summary>
    Public Const _Col_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2381"
    Public Const _Col_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2383"
    Public Const _Col_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = "Col2384"
#End Region

    ''' <summary>
    ''' Building the columns in the constructor means every instance already has all 45 columns
    ''' before any caller adds rows or fills it.
    ''' </summary>
    Public Sub New()
        Call _BuildTable()

    End Sub
    ''' <summary>
    ''' Sets the table name and adds one column per readable field constant, using the readable
    ''' names rather than ColNNNN. Columns.Add with only a name creates a String column, so sums,
    ''' IDs and coefficients are held as text in this table. The method is Public, but a second call
    ''' on the same instance throws DuplicateNameException because the names already exist.
    ''' </summary>
    Public Sub _BuildTable()

        ' With TableName set to Tb117, the DataTable carries the same name as the table prefix in
        ' the SQL lists.
        TableName = _TablesName

        ' The column order here differs from the SELECT lists built by _GetSqlCommand: here Status
        ' comes first, there the record ID does. The DataTable's columns and a query's columns
        ' therefore match by name, not by position.
        Columns.Add(_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        ' This block adds the record ID, log ID, register date and the year and day totals,
        ' followed by the nine Ok_By_ sums, with the day sum before year and month for the
        ' OptionsSoftware source.
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        ' The final sums are added after all the Ok_By_ sums, the same relative place they take in
        ' the SELECT lists.
        Columns.Add(_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)


        ' The leave day and hour columns use the readable names exactly as spelled in the
        ' constants, including the Morakhasi and Morkhasi variants.
        Columns.Add(_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi)


        ' The final end-of-service column comes right after the plain one, matching the order of
        ' the SELECT lists.
        Columns.Add(_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi)

        Columns.Add(_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Type_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        ' Here ID_TbPrs sits between ShHesab and Sn_Form, while every SELECT list puts it last.
        Columns.Add(_ID_TbPrs)
        Columns.Add(_SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        Columns.Add(_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        ' Here the transfer ID is added second to last, while in every SELECT list it is the
        ' second item.
        Columns.Add(_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer)

        ' The last column makes 45 in all, one for each readable constant in the first region.
        Columns.Add(_ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi)

    End Sub

    ''' <summary>
    ''' Translates one readable field name into its physical ColNNNN column name. For example, "
    ''' Sn_Form " is trimmed to "Sn_Form" and returns "Col2346", while
    ''' "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi" returns "Col2381". It is Shared and
    ''' reads only constants, so it needs no instance or built table.
    ''' </summary>
    Public Shared Function _AddColumns(ByVal _Var_Str As String) As String


        ' Reassigning the ByVal parameter changes only the local copy. Trimming lets surrounding
        ' spaces still match a case. A Nothing argument fails here with a NullReferenceException
        ' before any case is tried.
        _Var_Str = _Var_Str.Trim

        ' Each of the 45 readable names has exactly one case, listed in no particular order. Since
        ' all the values are distinct, the order of the cases does not affect which one matches.
        Select Case _Var_Str

            Case _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi

            ' ID_TbPrs is matched by its bare text and returns Col2385.
            Case _ID_TbPrs

                Return _Col_ID_TbPrs

            Case _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi
            ' The Hokm sum and its three Ok_By_ variants are spread through the list rather than
            ' grouped, and each returns its own column from Col2333 to Col2336.
            Case _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi

            ' This is the Final_Morakhasi day sum, Col2329. The MorkhasiOk_By_Misarel day and hour
            ' sums are separate cases, returning Col2331 and Col2332.
            Case _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            ' The month and day final sums are matched here; the year final sum is matched further
            ' down and returns Col2381.
            Case _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi


            Case _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi

            ' The final end-of-service amount returns Col2432, the column listed after Col2337 in
            ' the physical SELECT lists.
            Case _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_Type_TbHPadashPaianKhedmatVaZakhireMorkhasi


            Case _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi

            ' Status returns Col2350, although it is the first column in the DataTable.
            Case _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi
            Case _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi


            Case _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi

            ' The two form fields are matched on the bare texts Sn_Form and Dt_Form, returning
            ' Col2346 and Col2347.
            Case _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi

            Case _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi

                Return _Col_DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi
            ' The transfer ID returns Col2355. Like the other ID and link fields, it has no
            ' _Update_ flag in InfoTable.
            Case _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer

                Return _Col_ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer


            ' Any other text returns Nothing: a ColNNNN name, the table name Tb117, a name in
            ' different letter case (under the default binary compare), or text that is empty
            ' after trimming. Callers get Nothing rather than an exception, so the result has to
            ' be checked before it is used as a column name.
            Case Else

                Return Nothing

        End Select

    End Function

    ''' <summary>
    ''' A typed, field-per-column record for one row. Each readable field has a public field here,
    ''' and _Selection is added on top. Defaults are 0 for numbers, empty text for dates and names,
    ''' _None for the enum fields and _No for every _Update_ flag.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' IDs are Longs here, while the DataTable stores the same values as text.
        ''' </summary>
        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        ''' <summary>
        ''' Register, execution and form dates and the registration time are kept as Strings, so no
        ''' date parsing happens in this class.
        ''' </summary>
        Public _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi As _StateHokm = _StateHokm._None
        Public _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi As Integer = 0
        Public _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        ''' <summary>
        ''' The Integer 0 converts implicitly to text, so this field starts as "0", unlike the other
        ''' String fields, which start empty.
        ''' </summary>
        Public _ID_TbPrs As String = 0
        Public _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        ''' <summary>
        ''' All the sums, the Hokm totals and the reward amounts are Longs defaulting to 0, so a
        ''' record that has not been filled reads as zero rather than as missing.
        ''' </summary>
        Public _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        ''' <summary>
        ''' The three final sums are plain fields like the others; nothing in this class derives
        ''' them from the Ok_By_ sums.
        ''' </summary>
        Public _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        Public _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        Public _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        Public _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0

        Public _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        ''' <summary>
        ''' The coefficients are Doubles, the only non-integer numeric fields in the record.
        ''' </summary>
        Public _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As Double = 0
        Public _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As Double = 0
        Public _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As Double = 0

        Public _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer As Long = 0
        Public _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        ''' <summary>
        ''' _Selection is the only member with no matching column constant, Col constant or SELECT
        ''' list entry.
        ''' </summary>
        Public _Selection As _Selection_Log = _Selection_Log._None
        Public _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi As String = String.Empty
        Public _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long = 0
        ''' <summary>
        ''' Each _Update_ flag is an _Updated value starting at _No, one per updatable field. 34 of
        ''' the 45 fields have one. The record ID, DtRegister, Type, DtEjra, ID_TbPrs, the two form
        ''' fields, the region, transfer and user IDs and TimeRegister have none.
        ''' </summary>
        Public _Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        Public _Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        Public _Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        ''' <summary>
        ''' The four leave day and hour fields each have their own flag, keeping the Morakhasi and
        ''' Morkhasi spellings of their fields.
        ''' </summary>
        Public _Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        Public _Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        Public _Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        Public _Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        ''' <summary>
        ''' Serial and Status have flags, while the neighbouring TimeRegister field does not.
        ''' </summary>
        Public _Update_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No
        Public _Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

        ''' <summary>
        ''' ID_Log is the only ID field with an _Update_ flag.
        ''' </summary>
        Public _Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi As _Updated = _Updated._No

    End Class

    ''' <summary>
    ''' Returns only a comma-separated column list, without SELECT or FROM, chosen by the requested
    ''' mode. Every populated mode ends without a trailing comma because its last item is appended
    ''' without one. _Var_Type_Event is read only by the two pass-phrase modes; any mode not listed
    ''' returns String.Empty.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Type_Value_Return_Select As ClsGlobal._Type_Value_Return, Optional ByVal _Var_Type_Event As Boolean = False) As String

        ' _Str collects the list piece by piece; each piece adds its own trailing comma except the
        ' last.
        Dim _Str As String = String.Empty

        Select Case _Var_Type_Value_Return_Select

            ' Readable names with no table prefix or aliases, 45 items in the order shared by
            ' every mode: ID, transfer ID, log ID, register date, year total, status and so on,
            ' ending with ID_TbPrs.
            Case _Type_Value_Return._Select_Header

                _Str += "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"
                _Str += "ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                _Str += "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                _Str += "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                _Str += "SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                _Str += "SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                _Str += "PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Type_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Sn_Form,"
                _Str += "Dt_Form,"
                _Str += "ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                ' The constant's value is "ID_TbPrs", so the list ends
                ' "...,ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi,ID_TbPrs".
                _Str += _ID_TbPrs

            ' This mode selects the readable-named columns, prefixed with Tb117. The record ID is
            ' taken as a plain column with an alias. Every other column goes through
            ' _GetString_DecryptByPassPhrase with its readable constant as the alias,
            ' _TypeItem._Select_Hedear, and the fixed arguments False, "" and False. Whatever text
            ' the helper returns is joined with commas.
            Case _Type_Value_Return._Select_Header_By_DecryptByPassPhrase


                'Header - Select

                _Str += "Tb117.ID_TbHPadashPaianKhedmatVaZakhireMorkhasi as ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                'Header - Select 
                _Str += _GetString_DecryptByPassPhrase("Tb117.ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer", _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer, _TypeItem._Select_Hedear, False, "", False) + ","

                ' The calls follow the shared column order, so the text of each result column
                ' comes from the alias argument, not from the column expression.
                _Str += _GetString_DecryptByPassPhrase("Tb117.ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi", _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Status_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi", _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Type_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi", _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi", _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Sn_Form", _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Dt_Form", _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi", _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi", _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi", _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                ' The last helper call has no comma after it. The optional event columns below
                ' therefore start their own pieces with a comma.
                _Str += _GetString_DecryptByPassPhrase("Tb117.ID_TbPrs", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False)


                ' With the event flag set, columns named after ClsPrintAllForm members are
                ' appended, so the same result can be read as a print-form row. Each alias comes
                ' from NameOf, so it follows any rename of the member.
                If (_Var_Type_Event = True) Then

                    ' In VB, + binds tighter than &, so this evaluates as "," & 23 & (" as " +
                    ' "Type_Event"), which gives ",23 as Type_Event". The same constant 23 appears
                    ' in both event blocks, so every row from this table carries that Type_Event
                    ' value.
                    _Str += "," &
                        23 _
                         & " as " + NameOf(ClsPrintAllForm.Type_Event)


                    ' Type_Sub is always selected as the literal 0 for this table.
                    _Str += ", 0 as " + NameOf(ClsPrintAllForm.Type_Sub)

                    ' DtEjra is selected again through the helper under the dtEjra alias, so the
                    ' result contains that value under two names.
                    _Str += "," + _GetString_DecryptByPassPhrase("Tb117.DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi", NameOf(ClsPrintAllForm.dtEjra),
                                                              _TypeItem._Select_Hedear, False, "", False)
                    ' The print form's DtRegister is filled from Dt_Form, the form date, not from
                    ' the DtRegister_ column selected earlier.
                    _Str += "," + _GetString_DecryptByPassPhrase("Tb117.Dt_Form", NameOf(ClsPrintAllForm.DtRegister),
                                                               _TypeItem._Select_Hedear, False, "", False)
                    ' The transfer ID is read through the helper a second time, now under the
                    ' print form's transfer alias.
                    _Str += "," + _GetString_DecryptByPassPhrase("Tb117.ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer", NameOf(ClsPrintAllForm.ID_ClsPrintAllForm_Transfer),
                                                               _TypeItem._Select_Hedear, False, "", False)

                    ' The record ID is selected as a plain column again, as it was at the start of
                    ' the list, this time under the print form's ID alias.
                    _Str += ",Tb117.ID_TbHPadashPaianKhedmatVaZakhireMorkhasi as " + NameOf(ClsPrintAllForm.ID_ClsPrintAllForm)
                    ' ID_Edit is always the literal 0 in this mode.
                    _Str += ", 0 as " + NameOf(ClsPrintAllForm.ID_Edit)

                    ' No field of this table feeds the remaining ClsPrintAllForm columns, so they
                    ' get fixed values: '0' as text for the two group fields, an empty string for
                    ' DtEnd and -1 for the four Calrorio codes. NameOf ties each alias to the member
                    ' name, so renaming a ClsPrintAllForm member renames the alias here.
                    _Str += ", '0' as " + NameOf(ClsPrintAllForm.GorohErfaghi)
                    _Str += ", '0' as " + NameOf(ClsPrintAllForm.GorohTashvighi)
                    _Str += ", '' as " + NameOf(ClsPrintAllForm.DtEnd)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodeMadrak_Calrorio)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodeMSodor_Calrorio)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodePost_Calrorio)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodeReshtehMadrak_Calrorio)
                End If

            ' Physical ColNNNN columns with the Tb117 prefix and no aliases, in the shared order.
            ' The result columns therefore carry ColNNNN names, which _AddColumns or the _Col_
            ' constants must translate. The event flag is ignored here.
            Case _Type_Value_Return._Select_Source_Without_Caption

                'Header - Select
                _Str += "Tb117.Col2316,"
                'Header - Select
                _Str += "Tb117.Col2355,"
                'Header - Select
                _Str += "Tb117.Col2317,"
                'Header - Select 
                _Str += "Tb117.Col2318,"

                ' The literals repeat the _Col_ constants by value; for example, Col2348 here is
                ' _Col_SumYearAll and Col2350 is _Col_Status.
                _Str += "Tb117.Col2348,"
                _Str += "Tb117.Col2350,"
                _Str += "Tb117.Col2319,"
                _Str += "Tb117.Col2320,"
                _Str += "Tb117.Col2321,"
                _Str += "Tb117.Col2322,"
                _Str += "Tb117.Col2323,"
                _Str += "Tb117.Col2324,"
                _Str += "Tb117.Col2325,"
                _Str += "Tb117.Col2326,"
                _Str += "Tb117.Col2327,"
                _Str += "Tb117.Col2328,"

                ' These are the final year, month and day sums, kept in the same slot as in the
                ' readable lists.
                _Str += "Tb117.Col2381,"
                _Str += "Tb117.Col2383,"
                _Str += "Tb117.Col2384,"

                _Str += "Tb117.Col2329,"
                _Str += "Tb117.Col2330,"
                _Str += "Tb117.Col2331,"
                _Str += "Tb117.Col2332,"
                _Str += "Tb117.Col2333,"
                _Str += "Tb117.Col2334,"
                _Str += "Tb117.Col2335,"
                _Str += "Tb117.Col2336,"
                _Str += "Tb117.Col2337,"

                ' Col2432 is the final end-of-service amount, placed directly after Col2337 as in
                ' the other modes.
                _Str += "Tb117.Col2432,"
                _Str += "Tb117.Col2338,"
                _Str += "Tb117.Col2339,"
                _Str += "Tb117.Col2340,"
                _Str += "Tb117.Col2341,"
                _Str += "Tb117.Col2342,"
                _Str += "Tb117.Col2343,"
                _Str += "Tb117.Col2344,"
                _Str += "Tb117.Col2345,"
                _Str += "Tb117.Col2346,"
                _Str += "Tb117.Col2347,"
                _Str += "Tb117.Col2349,"
                _Str += "Tb117.Col2351,"
                _Str += "Tb117.Col2352,"
                _Str += "Tb117.Col2353,"
                _Str += "Tb117.Col2354,"

                ' This is the last item, with no comma. The trailing comment is the readable name
                ' of Col2385.
                _Str += "Tb117.Col2385" 'ID_TbPrs



            ' The same physical columns, each aliased to its readable name. The result columns
            ' match the DataTable's column names and the _Select_Header names, even though the
            ' columns are read from ColNNNN.
            Case _Type_Value_Return._Select_Source_By_Caption

                'Header - Select
                _Str += "Tb117.Col2316 as ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                'Header - Select
                _Str += "Tb117.Col2355 as ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer,"
                'Header - Select
                _Str += "Tb117.Col2317 as ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                'Header - Select 
                _Str += "Tb117.Col2318 as DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                ' Col2348 is aliased to the year total and Col2350 to Status, keeping the order of
                ' the readable list even though the numbers are out of sequence.
                _Str += "Tb117.Col2348 as SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2350 as Status_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2319 as SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2320 as SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2321 as SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2322 as SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2323 as SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2324 as SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2325 as SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2326 as SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2327 as SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2328 as SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2381 as SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2383 as SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2384 as SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                _Str += "Tb117.Col2329 as SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2330 as SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2331  as SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2332 as SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2333 as SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2334 as SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2335 as SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2336 as SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2337 as PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                ' The final end-of-service column Col2432 keeps its place after Col2337.
                _Str += "Tb117.Col2432 as PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                _Str += "Tb117.Col2338 as PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2339 as Type_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2340 as Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2341 as Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2342 as DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2343 as Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2344 as Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2345 as ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                ' The form columns are aliased to the bare texts Sn_Form and Dt_Form, matching the
                ' _SnForm_ and _DtForm_ constants.
                _Str += "Tb117.Col2346 as Sn_Form,"
                _Str += "Tb117.Col2347 as Dt_Form,"
                _Str += "Tb117.Col2349 as ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2351 as SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2352 as TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2353 as Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                _Str += "Tb117.Col2354 as ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi,"

                ' ID_TbPrs is the last item, again with no trailing comma.
                _Str += "Tb117.Col2385 as ID_TbPrs"

            ' This mirrors the readable pass-phrase mode but reads the physical ColNNNN columns.
            ' Col2316, the record ID, is aliased directly, and every other column goes through
            ' _GetString_DecryptByPassPhrase with its readable alias and the same fixed arguments.
            Case _Type_Value_Return._Select_Source_By_DecryptByPassPhrase

                'Header - Select

                _Str += "Tb117.Col2316 as ID_TbHPadashPaianKhedmatVaZakhireMorkhasi,"
                'Header - Select 
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2355", _ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer, _TypeItem._Select_Hedear, False, "", False) + ","

                ' From here each line pairs a physical column literal with the readable constant
                ' it maps to in _AddColumns, for example Col2317 with ID_Log.
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2317", _ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2318", _DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2348", _SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2350", _Status_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2319", _SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2320", _SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2321", _SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2322", _SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2323", _SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2324", _SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2325", _SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2326", _SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2327", _SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2328", _SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2381", _SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2383", _SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2384", _SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2329", _SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2330", _SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2331", _SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2332", _SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2333", _SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2334", _SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2335", _SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2336", _SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2337", _PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                ' Col2432 is passed with the final end-of-service alias, in the same slot as in
                ' the other modes.
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2432", _PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2338", _PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2339", _Type_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2340", _Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2341", _Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2342", _DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2343", _Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2344", _Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2345", _ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2346", _SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2347", _DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2349", _ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2351", _SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2352", _TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2353", _Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2354", _ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeItem._Select_Hedear, False, "", False) + ","

                ' The last call has no comma after it, so the event block below starts each piece
                ' with one.
                _Str += _GetString_DecryptByPassPhrase("Tb117.Col2385", _ID_TbPrs, _TypeItem._Select_Hedear, False, "", False)

                ' Same event columns as the readable pass-phrase block, taken from physical
                ' columns: Col2342 for dtEjra, Col2347 (the form date) for DtRegister, Col2355 for
                ' the transfer ID and Col2316 for the record ID.
                If (_Var_Type_Event = True) Then

                    ' This evaluates to ",23 as Type_Event", the same text as in the readable
                    ' event block.
                    _Str += "," &
                   23 _
                   & " as " + NameOf(ClsPrintAllForm.Type_Event)


                    _Str += ",0 as " + NameOf(ClsPrintAllForm.Type_Sub)

                    _Str += "," + _GetString_DecryptByPassPhrase("Tb117.Col2342", NameOf(ClsPrintAllForm.dtEjra),
                                                              _TypeItem._Select_Hedear, False, "", False)

                    _Str += "," + _GetString_DecryptByPassPhrase("Tb117.Col2347", NameOf(ClsPrintAllForm.DtRegister),
                                                            _TypeItem._Select_Hedear, False, "", False)

                    _Str += "," + _GetString_DecryptByPassPhrase("Tb117.Col2355", NameOf(ClsPrintAllForm.ID_ClsPrintAllForm_Transfer),
                                                           _TypeItem._Select_Hedear, False, "", False)


                    ' Col2316 is selected plainly under the print form's ID alias, as the record
                    ' ID is at the start of this list.
                    _Str += ",Tb117.Col2316 as " + NameOf(ClsPrintAllForm.ID_ClsPrintAllForm)
                    _Str += ", 0 as " + NameOf(ClsPrintAllForm.ID_Edit)


                    ' These fixed group, DtEnd and Calrorio values are the same as in the readable
                    ' event block, so both pass-phrase modes give the print form identical
                    ' constants.
                    _Str += ", '0' as " + NameOf(ClsPrintAllForm.GorohErfaghi)
                    _Str += ", '0' as " + NameOf(ClsPrintAllForm.GorohTashvighi)
                    _Str += ", '' as " + NameOf(ClsPrintAllForm.DtEnd)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodeMadrak_Calrorio)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodeMSodor_Calrorio)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodePost_Calrorio)
                    _Str += ", -1 as " + NameOf(ClsPrintAllForm.CodeReshtehMadrak_Calrorio)
                End If

            ' Reuses the _Select_Header list by calling this function once with False, so no event
            ' columns are added and the recursion stops after one level. The Replace looks for the
            ' table name followed by space, plus, space, a double-quoted dot, and space, plus,
            ' space, and turns each occurrence into the quoted dot, space, plus, space and _Col.
            ' Chr(34) supplies the double quotes. String.Replace changes every occurrence it finds
            ' and leaves the rest of the list as it was.
            Case _Type_Value_Return._Insert_Header

                'Header - Select - Begin

                _Str += _GetSqlCommand(_Type_Value_Return._Select_Header, False).Replace(_TablesName + " + " +
                                Chr(34).ToString() +
                                "." +
                                Chr(34).ToString() +
                                " + ",
                                Chr(34).ToString() +
                                "." +
                                Chr(34).ToString() +
                                " + _Col")

                'Header - Select - End


        End Select


        ' A mode with no matching case leaves _Str at String.Empty, and that is what is returned.
        Return _Str

    End Function
End Class
