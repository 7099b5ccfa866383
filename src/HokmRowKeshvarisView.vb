''' <summary>
''' The constants below serve both as DataTable column names and as SQL column aliases. A renamed
''' constant must still match the alias text written into _GetSqlCommand.
''' </summary>
Public Class HokmRowKeshvarisView
    Inherits DataTable
#Region "Tables Name"
    ''' <summary>
    ''' Each value is the text of a SQL table alias. _ThreeYear writes these aliases as literals,
    ''' such as Tb_Shoghl.FirstPayment, instead of building them from these constants. A changed
    ''' value therefore has to be edited in the select list as well, or the column references no
    ''' longer match the FROM clause that the list is placed into.
    ''' </summary>
    Public Const _TablesName_Shoghl As String = "Tb_Shoghl"
    Public Const _TablesName_Shaghel As String = "Tb_Shaghel"
    Public Const _TablesName_FogholadeModiriat As String = "Tb_FogholadeModiriat"
    ''' <summary>
    ''' The member name is shortened, but the value is the full table alias "Tb_FogholadeSakhtiKar"
    ''' used in _ThreeYear.
    ''' </summary>
    Public Const _TablesName_Shakhti As String = "Tb_FogholadeSakhtiKar"
    Public Const _TablesName_TafavotTatbigh As String = "Tb_TafavotTatbigh"
    Public Const _TablesName_TafavotTatbigh_88 As String = "Tb_TafavotTatbigh_88"
    Public Const _TablesName_FogholadeShoghl As String = "Tb_FogholadeShoghl"
    Public Const _TablesName_FogholadeIsargari As String = "Tb_FogholadeIsargari"
    Public Const _TablesName_TafavotTatbighHedeaghlAfzayesh As String = "Tb_TafavotTatbighHedeaghlAfzayesh"
    Public Const _TablesName_TafavotTatbighIsargaran As String = "Tb_TafavotTatbighIsargaran"
    Public Const _TablesName_TafavotTatbighModiriat As String = "Tb_TafavotTatbighModiriat"
    Public Const _TablesName_AfzayeshJezeBBand11 As String = "Tb_AfzayeshJezeBBand11"
    Public Const _TablesName_TafavotTatbighMaghamat As String = "Tb_TafavotTatbighMaghamat"
    ''' <summary>
    ''' Tb_Shoghl_Herfei supplies a second job amount and score next to Tb_Shoghl. _Header_ThreeYear
    ''' adds the two amounts into Fi_Shoghl_All. It also counts both separately in Sum_Fi_All,
    ''' Sum_Fi_Vige and the Zarib_Vige divisor.
    ''' </summary>
    Public Const _TablesName_Shoghl_Herfei As String = "Tb_Shoghl_Herfei"
    Public Const _TablesName_Vige As String = "Tb_Vige"
    Public Const _TablesName_FogholadeIsargari51 As String = "Tb_FogholadeIsargari51"
    Public Const _TablesName_MabeoTefavoteT2BandZM87Isaragran As String = "Tb_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _TablesName_Tadil As String = "Tb_Tadil"
    Public Const _TablesName_TafavotBandYe98 As String = "Tb_TafavotBandYe98"
    Public Const _TablesName_Aelemandi As String = "Tb_Aelemandi"
    Public Const _TablesName_Olad As String = "Tb_Olad"
    Public Const _TablesName_ToseaYafteh As String = "Tb_ToseaYafteh"
    Public Const _TablesName_BadiAbohava As String = "Tb_BadiAbohava"
    Public Const _TablesName_KhGang As String = "Tb_KhGang"
    Public Const _TablesName_FogholAdeNeshanhaiDolai As String = "Tb_FogholAdeNeshanhaiDolai"
    Public Const _TablesName_HadeaghlDaryafti As String = "Tb_HadeaghlDaryafti"
    Public Const _TablesName_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _TablesName_TafavotTatbigh_J_1_B_Alef_T_12_1403 As String = "Tb_TafavotTatbigh_J_1_B_Alef_T_12_1403"
    Public Const _TablesName_TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "Tb_TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _TablesName_TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "Tb_TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _TablesName_TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "Tb_TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _TablesName_TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "Tb_TafavotTatbigh_J_1_B_Alef_T_12_1399"
    ''' <summary>
    ''' The member name drops "Fogholade", but the value keeps it. The value matches the
    ''' Tb_FogholadeRotbeBandi alias that _ThreeYear reads FirstPayment and Score from.
    ''' </summary>
    Public Const _TablesName_RotbeBandi As String = "Tb_FogholadeRotbeBandi"
    Public Const _TablesName_TafavotTatbighSal90 As String = "Tb_TafavotTatbighSal90"
    Public Const _TablesName_TafavotTatbighKalanshahr As String = "Tb_TafavotTatbighKalanshahr"
    Public Const _TablesName_FogholadeHemayatGhazai As String = "Tb_FogholadeHemayatGhazai"
    Public Const _TablesName_Tarmim As String = "Tb_Tarmim"
    Public Const _TablesName_FogholadeTakhassosi As String = "Tb_FogholadeTakhassosi"
    Public Const _TablesName_FogholadeKhas As String = "Tb_FogholadeKhas"
    Public Const _TablesName_FogholadeMashaghelKhadamati As String = "Tb_FogholadeMashaghelKhadamati"
    ''' <summary>
    ''' _Header_ThreeYear qualifies columns with only two of these constants, this one and the next,
    ''' plus the derived table Tab. Each of the two must expose a Last_Fi_, a Max_Score_ and a
    ''' Year_Last_Fi_ column for its own item.
    ''' </summary>
    Public Const _TablesName_Last_Tadil As String = "Tb_Last_Tadil"
    Public Const _TablesName_Last_TafavotBandYe98 As String = "Tb_Last_TafavotBandYe98"
#End Region
#Region "KeshvarisTable"
    ''' <summary>
    ''' Not every constant in this region becomes a column. _MainJobBranchDescription,
    ''' _EducationMajorDescription, _EventCode and _MarriageStatus are not added by _BuildTable,
    ''' even though the select lists return columns with those names.
    ''' </summary>
    Public Const _SazPostDescription As String = "SazPostDescription"
    Public Const _MainJobBranchDescription As String = "MainJobBranchDescription"
    Public Const _EducationMajorDescription As String = "EducationMajorDescription"
    Public Const _EmpID As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _CodePayID As String = "CodePayID"
    Public Const _FirstPayment As String = "FirstPayment"
    Public Const _Score As String = "Score"
    Public Const _EventCode As String = "EventCode"
    Public Const _StartDate As String = "StartDate"
    Public Const _EndDate As String = "EndDate"
    Public Const _EmployeeServiceType As String = "EmployeeServiceType"
    Public Const _RasteType As String = "RasteType"
    Public Const _IsargarType As String = "IsargarType"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _Tabageh As String = "Tabageh"
    Public Const _ActionType As String = "ActionType"
    Public Const _SazPostCode As String = "SazPostCode"
    Public Const _RotbehShoghliHerfe As String = "RotbehShoghliHerfe"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _Rotbe As String = "Rotbe"
    Public Const _ExpertPersonel As String = "ExpertPersonel"
    Public Const _Rank As String = "Rank"
    Public Const _Course As String = "Course"
    Public Const _MarriageStatus As String = "MarriageStatus"

    ''' <summary>
    ''' Fi_ names hold amounts and Score_ names hold scores. _Fi_Shoghl_All, the alias of the summed
    ''' job amount in _Header_ThreeYear, has no column in _BuildTable.
    ''' </summary>
    Public Const _Fi_Shoghl As String = "Fi_Shoghl"
    Public Const _Fi_Shoghl_Herfei As String = "Fi_Shoghl_Herfei"
    Public Const _Fi_Shoghl_All As String = "Fi_Shoghl_All"

    Public Const _Fi_FogholadeModiriat As String = "Fi_FogholadeModiriat"
    Public Const _Fi_Shaghel As String = "Fi_Shaghel"
    Public Const _Fi_TafavotTatbigh As String = "Fi_TafavotTatbigh"
    Public Const _Fi_TafavotTatbigh_All As String = "Fi_TafavotTatbigh_All"
    Public Const _Fi_TafavotTatbigh_88 As String = "Fi_TafavotTatbigh_88"
    Public Const _Fi_FogholadeIsargari As String = "Fi_FogholadeIsargari"
    Public Const _Fi_KhGang As String = "Fi_KhGang"
    Public Const _Fi_Barjestegi As String = "Fi_Barjestegi"
    Public Const _Fi_FogholadeShoghl As String = "Fi_FogholadeShoghl"
    Public Const _Fi_FogholadeSakhtiKar As String = "Fi_FogholadeSakhtiKar"
    Public Const _Fi_Tadil As String = "Fi_Tadil"
    Public Const _Fi_FogholadeIsargari51 As String = "Fi_FogholadeIsargari51"
    Public Const _Fi_MabeoTefavoteT2BandZM87Isaragran As String = "Fi_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Fi_Vige As String = "Fi_Vige"
    ''' <summary>
    ''' _Per is one of only two Integer columns, the other being _Calc. No select list built by
    ''' _GetSqlCommand returns a column named Per, so its value comes only from the zero default
    ''' unless something sets it.
    ''' </summary>
    Public Const _Per As String = "Per"

    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh As String = "Fi_TafavotTatbighHedeaghlAfzayesh"
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh_88 As String = "Fi_TafavotTatbighHedeaghlAfzayesh_88"
    Public Const _Fi_TafavotTatbighIsargaran As String = "Fi_TafavotTatbighIsargaran"
    Public Const _Fi_TafavotTatbighModiriat As String = "Fi_TafavotTatbighModiriat"
    Public Const _Fi_AfzayeshJezeBBand11 As String = "Fi_AfzayeshJezeBBand11"
    Public Const _Fi_AfzayeshJezeBBand11_88 As String = "Fi_AfzayeshJezeBBand11_88"
    Public Const _Fi_TafavotTatbigh_Maghamat As String = "Fi_TafavotTatbigh_Maghamat"
    Public Const _Fi_TafavotBandYe98 As String = "Fi_TafavotBandYe98"
    Public Const _Fi_Aelemandi As String = "Fi_Aelemandi"
    Public Const _Fi_Olad As String = "Fi_Olad"
    Public Const _Fi_ToseaYafteh As String = "Fi_ToseaYafteh"
    Public Const _Fi_BadiAbohava As String = "Fi_BadiAbohava"
    Public Const _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Fi_FogholAdeNeshanhaiDolai As String = "Fi_FogholAdeNeshanhaiDolai"
    Public Const _Fi_HadeaghlDaryafti As String = "Fi_HadeaghlDaryafti"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"
    ''' <summary>
    ''' The value differs from the member name. "Fi_FogholadeRotbeBandi" is the spelling the SQL
    ''' lists produce and read.
    ''' </summary>
    Public Const _Fi_RotbeBandi As String = "Fi_FogholadeRotbeBandi"
    Public Const _Fi_TafavotTatbighSal90 As String = "Fi_TafavotTatbighSal90"
    Public Const _Fi_TafavotTatbighKalanshahr As String = "Fi_TafavotTatbighKalanshahr"
    Public Const _Fi_FogholadeHemayatGhazai As String = "Fi_FogholadeHemayatGhazai"
    Public Const _Fi_Sayer_Mashmol_Kosor As String = "Fi_Sayer_Mashmol_Kosor"
    Public Const _Fi_Sum_Kosor As String = "Fi_Sum_Kosor"
    Public Const _Fi_Tarmim As String = "Fi_Tarmim"
    Public Const _Fi_FogholadeTakhassosi As String = "Fi_FogholadeTakhassosi"
    Public Const _Fi_FogholadeKhas As String = "Fi_FogholadeKhas"
    Public Const _Fi_FogholadeMashaghelKhadamati As String = "Fi_FogholadeMashaghelKhadamati"
    ''' <summary>
    ''' Both Last_ columns come from the Tb_Last_ sources through _Header_ThreeYear, where a NULL
    ''' becomes 0. _BuildTable adds them without a type, so they hold text such as "0", not numbers.
    ''' </summary>
    Public Const _Last_Fi_Tadil As String = "Last_Fi_Tadil"
    Public Const _Last_Fi_TafavotBandYe98 As String = "Last_Fi_TafavotBandYe98"

    ''' <summary>
    ''' The two Max_Score_ columns are untyped String columns. The two Year_Last_Fi_ columns are
    ''' Long columns. Comparing or summing them needs a conversion on the Max_Score_ side only.
    ''' </summary>
    Public Const _Max_Score_Tadil As String = "Max_Score_Tadil"
    Public Const _Max_Score_TafavotBandYe98 As String = "Max_Score_TafavotBandYe98"
    Public Const _Year_Last_Fi_Tadil As String = "Year_Last_Fi_Tadil"
    Public Const _Year_Last_Fi_TafavotBandYe98 As String = "Year_Last_Fi_TafavotBandYe98"

    ''' <summary>
    ''' Score_ constants match the aliases _ThreeYear and _Header_ThreeYear give to each item's
    ''' Score. Items whose alias only supplies FirstPayment, such as the TafavotTatbigh family, have
    ''' no Score_ constant.
    ''' </summary>
    Public Const _Score_Shoghl As String = "Score_Shoghl"
    Public Const _Score_Shoghl_Herfei As String = "Score_Shoghl_Herfei"
    Public Const _Score_FogholadeModiriat As String = "Score_FogholadeModiriat"
    Public Const _Score_Shaghel As String = "Score_Shaghel"
    Public Const _Score_FogholadeIsargari As String = "Score_FogholadeIsargari"
    Public Const _Score_FogholadeShoghl As String = "Score_FogholadeShoghl"
    Public Const _Score_FogholadeSakhtiKar As String = "Score_FogholadeSakhtiKar"
    Public Const _Score_Tadil As String = "Score_Tadil"
    Public Const _Score_TafavotBandYe98 As String = "Score_TafavotBandYe98"
    Public Const _Score_KhGang As String = "Score_KhGang"
    Public Const _Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Score_FogholAdeNeshanhaiDolai As String = "Score_FogholAdeNeshanhaiDolai"
    ''' <summary>
    ''' As with _Fi_RotbeBandi, the stored name carries "Fogholade", matching the SQL alias.
    ''' </summary>
    Public Const _Score_RotbeBandi As String = "Score_FogholadeRotbeBandi"
    Public Const _Score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"
    Public Const _Score_Tarmim As String = "Score_Tarmim"
    Public Const _Score_FogholadeTakhassosi As String = "Score_FogholadeTakhassosi"
    Public Const _Score_FogholadeKhas As String = "Score_FogholadeKhas"
    Public Const _Score_FogholadeMashaghelKhadamati As String = "Score_FogholadeMashaghelKhadamati"

    ''' <summary>
    ''' _Sum_Fi_All, _Sum_Score_All, _Sum_Fi_Vige, _Sum_Score_Vige and _Sum_Score_Tarmim match
    ''' aliases computed in _Header_ThreeYear. _Sum_Score_Vige_Hokm, _Sum_Score_Vige_Calc,
    ''' _Sum_Vige_Hokm and _Sum_Vige_Calc get Double columns in _BuildTable but no alias in
    ''' _GetSqlCommand.
    ''' </summary>
    Public Const _Sum_Score_All As String = "Sum_Score_All"
    Public Const _Sum_Fi_All As String = "Sum_Fi_All"
    Public Const _Sum_Score_Vige As String = "Sum_Score_Vige"
    Public Const _Sum_Fi_Vige As String = "Sum_Fi_Vige"
    Public Const _Sum_Fi_Contain_Kosor As String = "Sum_Fi_Contain_Kosor"

    Public Const _Sum_Fi_Bedehi As String = "Sum_Fi_Bedehi"
    Public Const _Fi_Bedehi_Per_Day As String = "Fi_Bedehi_Per_Day"
    Public Const _Years_Baz_Hokm As String = "Years_Baz_Hokm"
    Public Const _Months_Baz_Hokm As String = "Months_Baz_Hokm"
    Public Const _Days_Baz_Hokm As String = "Days_Baz_Hokm"
    Public Const _Years_Gov_Hokm As String = "Years_Gov_Hokm"
    Public Const _Months_Gov_Hokm As String = "Months_Gov_Hokm"
    Public Const _Days_Gov_Hokm As String = "Days_Gov_Hokm"


    Public Const _Years_Baz_Calc As String = "Years_Baz_Calc"
    Public Const _Months_Baz_Calc As String = "Months_Baz_Calc"
    Public Const _Days_Baz_Calc As String = "Days_Baz_Calc"
    Public Const _Years_Gov_Calc As String = "Years_Gov_Calc"
    Public Const _Months_Gov_Calc As String = "Months_Gov_Calc"
    Public Const _Days_Gov_Calc As String = "Days_Gov_Calc"

    Public Const _Years_Baz_Final As String = "Years_Baz_Final"
    Public Const _Months_Baz_Final As String = "Months_Baz_Final"
    Public Const _Days_Baz_Final As String = "Days_Baz_Final"
    Public Const _Years_Gov_Final As String = "Years_Gov_Final"
    Public Const _Months_Gov_Final As String = "Months_Gov_Final"
    Public Const _Days_Gov_Final As String = "Days_Gov_Final"

    Public Const _Score_Aelemandi As String = "Score_Aelemandi"
    Public Const _Score_Olad As String = "Score_Olad"

    Public Const _Sum_Score_Vige_Hokm As String = "Sum_Score_Vige_Hokm"
    Public Const _Sum_Score_Vige_Calc As String = "Sum_Score_Vige_Calc"
    Public Const _Sum_Vige_Hokm As String = "Sum_Vige_Hokm"
    Public Const _Sum_Vige_Calc As String = "Sum_Vige_Calc"

    Public Const _Sum_Score_Tarmim As String = "Sum_Score_Tarmim"
    ''' <summary>
    ''' Zarib_Vige arrives from SQL as numeric(18,2): Fi_Vige as a percentage of the same
    ''' twelve-term base that Sum_Fi_Vige adds up. It is stored in a Double column.
    ''' </summary>
    Public Const _Zarib_Vige As String = "Zarib_Vige"
    ''' <summary>
    ''' The value must keep this exact spelling, since the Zarib_RotbrBandi alias in
    ''' _Header_ThreeYear is written the same way.
    ''' </summary>
    Public Const _Zarib_RotbrBandi As String = "Zarib_RotbrBandi"
    ''' <summary>
    ''' The other two Zarib values pass through convert(numeric(18,2)) in SQL, but Zarib_Year does
    ''' not. Its scale follows whatever types Fi_Shoghl and Score_Shoghl have in Tab.
    ''' </summary>
    Public Const _Zarib_Year As String = "Zarib_Year"
    ''' <summary>
    ''' Unlike the other column names, this value begins with an underscore. The column is added
    ''' under the name "_Calc".
    ''' </summary>
    Public Const _Calc As String = "_Calc"
    ''' <summary>
    ''' BandZ is read from Tab.BandZ in _Header_ThreeYear and is stored as Long.
    ''' </summary>
    Public Const _BandZ As String = "BandZ"
#End Region
    ''' <summary>
    ''' The constructor builds the full schema once, so every new instance already has every column
    ''' and the table name before any row is added or loaded.
    ''' </summary>
    Public Sub New()
        _BuildTable()
    End Sub

    ''' <summary>
    ''' Public and not guarded. Calling it a second time on the same instance raises
    ''' DuplicateNameException from Columns.Add, because the New constructor has already added every
    ''' column.
    ''' </summary>
    Public Sub _BuildTable()
        ' The table takes the name "Tb_Shoghl", the same text as the job-item alias in _ThreeYear.
        TableName = _TablesName_Shoghl
        ' EmpID is added without a type, so the column holds text, while InfoTable._EmpID is Long.
        ' Copying between them needs a conversion in each direction.
        Columns.Add(_EmpID)
        ' Serial is an Integer column, but InfoTable._Serial is Long. A value stored here must fit
        ' in the Int32 range.
        Columns.Add(_Serial, GetType(Integer))
        ' This column name has no constant in the region above. Code reading it must use the
        ' literal "DtEjra".
        Columns.Add("DtEjra")
        ' StartDate and EndDate are untyped String columns. _Header_ThreeYear returns a NULL
        ' StartDate as the number 0, which lands here as the text "0".
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        ' _Calc is an Integer column that no select list fills. Its only value from this class is
        ' the zero default set by the loop at the end.
        Columns.Add(_Calc, GetType(Integer))
        Columns.Add(_Per, GetType(Integer))
        ' The loop at the end of _BuildTable sets this same zero default again for every column.
        Columns(_Per).DefaultValue = 0
        ' CodePayID, FirstPayment and Score are untyped. The pay-row values that _Last_Hokm and
        ' _None select come back as CodePardakht, ScoreNew and FiNew, not under these three names.
        Columns.Add(_CodePayID)
        Columns.Add(_FirstPayment)
        Columns.Add(_Score)
        ' Rotbe, ExpertPersonel, Rank and Course are text columns. In _ThreeYear, Course is filled
        ' from Units.BreakCode coalesced to 0.
        Columns.Add(_Rotbe)
        Columns.Add(_ExpertPersonel)
        Columns.Add(_Rank)
        Columns.Add(_Course)
        Columns.Add(_EmployeeServiceType)
        Columns.Add(_RasteType)
        Columns.Add(_IsargarType)
        ' _ThreeYear and _Header_ThreeYear coalesce these code columns to 0, but _Last_Hokm and
        ' _HokmRasmi_Keshvaries return them raw. Rows from the latter two can carry DBNull here.
        Columns.Add(_RotbehShoghli)
        Columns.Add(_Tabageh)
        Columns.Add(_ActionType)
        Columns.Add(_SazPostCode)
        Columns.Add(_SazPostDescription)
        Columns.Add(_RotbehShoghliHerfe)
        ' ChildNo is text here, while every select list that returns it reads it as a number, and
        ' the two 3-year lists coalesce it to 0.
        Columns.Add(_ChildNo)
        ' This block of Fi_ amounts is typed Double. Their SQL sources are coalesced to 0, so a
        ' loaded row has 0.0 rather than DBNull for a missing item.
        Columns.Add(_Fi_Shoghl, GetType(Double))
        Columns.Add(_Fi_FogholadeModiriat, GetType(Double))
        Columns.Add(_Fi_Shaghel, GetType(Double))
        Columns.Add(_Fi_TafavotTatbigh, GetType(Double))
        Columns.Add(_Fi_FogholadeIsargari, GetType(Double))
        Columns.Add(_Fi_KhGang, GetType(Double))
        Columns.Add(_Fi_Barjestegi, GetType(Double))
        Columns.Add(_Fi_FogholadeShoghl, GetType(Double))
        Columns.Add(_Fi_FogholadeSakhtiKar, GetType(Double))
        Columns.Add(_Fi_Tadil, GetType(Double))
        Columns.Add(_Fi_FogholadeIsargari51, GetType(Double))
        Columns.Add(_Fi_MabeoTefavoteT2BandZM87Isaragran, GetType(Double))
        Columns.Add(_Fi_Vige, GetType(Double))
        Columns.Add(_Fi_TafavotTatbighHedeaghlAfzayesh, GetType(Double))
        Columns.Add(_Fi_TafavotTatbighIsargaran, GetType(Double))
        Columns.Add(_Fi_TafavotTatbighModiriat, GetType(Double))
        Columns.Add(_Fi_AfzayeshJezeBBand11, GetType(Double))
        Columns.Add(_Fi_Shoghl_Herfei, GetType(Double))
        Columns.Add(_Fi_TafavotBandYe98, GetType(Double))
        Columns.Add(_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, GetType(Double))
        Columns.Add(_Fi_FogholAdeNeshanhaiDolai, GetType(Double))
        ' From here on, columns added without a type are String columns, unlike the Double columns
        ' above. Arithmetic on them needs an explicit conversion.
        Columns.Add(_Fi_HadeaghlDaryafti)
        ' Fi_Aelemandi and Fi_Olad are String columns here, yet Sum_Fi_All adds them as numbers
        ' inside SQL. The stored total is therefore right even though the parts are held as text.
        Columns.Add(_Fi_Aelemandi)
        Columns.Add(_Fi_Olad)
        Columns.Add(_Fi_BadiAbohava)
        Columns.Add(_Fi_ToseaYafteh)
        Columns.Add(_Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403)
        Columns.Add(_Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402)
        Columns.Add(_Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401)
        Columns.Add(_Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400)
        Columns.Add(_Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399)
        ' The RotbeBandi amount is a String column, while _Score_RotbeBandi further down is
        ' Double. The two halves of this item need different handling when read.
        Columns.Add(_Fi_RotbeBandi)
        Columns.Add(_Fi_TafavotTatbighSal90)
        Columns.Add(_Fi_TafavotTatbighKalanshahr)
        Columns.Add(_Fi_FogholadeHemayatGhazai)
        Columns.Add(_Fi_Tarmim)
        Columns.Add(_Fi_FogholadeTakhassosi)
        Columns.Add(_Fi_FogholadeKhas)
        Columns.Add(_Fi_FogholadeMashaghelKhadamati)
        Columns.Add(_Last_Fi_Tadil)
        Columns.Add(_Last_Fi_TafavotBandYe98)
        Columns.Add(_Max_Score_Tadil)
        Columns.Add(_Max_Score_TafavotBandYe98)
        ' From here the Score_ columns are Double, with one exception: Score_FogholadeSakhtiKar
        ' below is added without a type and so holds text.
        Columns.Add(_Score_Shoghl, GetType(Double))
        Columns.Add(_Score_FogholadeModiriat, GetType(Double))
        Columns.Add(_Score_Shaghel, GetType(Double))
        Columns.Add(_Score_FogholadeIsargari, GetType(Double))
        Columns.Add(_Score_FogholadeShoghl, GetType(Double))
        Columns.Add(_Score_FogholadeSakhtiKar)
        Columns.Add(_Score_Shoghl_Herfei, GetType(Double))
        Columns.Add(_Score_Tadil, GetType(Double))
        Columns.Add(_Score_TafavotBandYe98, GetType(Double))
        Columns.Add(_Score_Olad, GetType(Double))
        Columns.Add(_Score_Aelemandi, GetType(Double))
        Columns.Add(_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, GetType(Double))
        Columns.Add(_Score_FogholAdeNeshanhaiDolai, GetType(Double))
        Columns.Add(_Score_Tarmim, GetType(Double))
        Columns.Add(_Score_FogholadeTakhassosi, GetType(Double))
        Columns.Add(_Score_FogholadeKhas, GetType(Double))
        Columns.Add(_Score_FogholadeMashaghelKhadamati, GetType(Double))
        Columns.Add(_Score_KhGang, GetType(Double))
        ' Both Zarib columns receive numeric(18,2) percentages, for example 5.00, from
        ' _Header_ThreeYear and hold them as Double.
        Columns.Add(_Zarib_Vige, GetType(Double))
        Columns.Add(_Zarib_RotbrBandi, GetType(Double))
        Columns.Add(_Score_RotbeBandi, GetType(Double))
        ' The SQL totals arrive already summed, so these Double columns store a finished number
        ' and need no recomputation on the client.
        Columns.Add(_Sum_Fi_All, GetType(Double))
        Columns.Add(_Sum_Score_All, GetType(Double))
        Columns.Add(_Sum_Fi_Vige, GetType(Double))
        Columns.Add(_Sum_Score_Vige, GetType(Double))
        Columns.Add(_Sum_Score_Vige_Calc, GetType(Double))
        Columns.Add(_Sum_Score_Vige_Hokm, GetType(Double))
        Columns.Add(_Sum_Vige_Calc, GetType(Double))
        Columns.Add(_Sum_Vige_Hokm, GetType(Double))
        Columns.Add(_Sum_Score_Tarmim, GetType(Double))
        Columns.Add(_Zarib_Year, GetType(Double))

        ' These totals and year values are Long, so fractional parts are not kept when values are
        ' stored here.
        Columns.Add(_Fi_TafavotTatbigh_88, GetType(Long))
        Columns.Add(_Fi_TafavotTatbigh_All, GetType(Long))
        Columns.Add(_Fi_TafavotTatbighHedeaghlAfzayesh_88, GetType(Long))
        Columns.Add(_Fi_AfzayeshJezeBBand11_88, GetType(Long))
        Columns.Add(_Fi_TafavotTatbigh_Maghamat, GetType(Long))

        ' Both Year_Last_Fi_ columns come from the Tb_Last_ sources, where a NULL becomes 0. A
        ' value of 0 therefore stands for no matching row as well as for a real zero.
        Columns.Add(_Year_Last_Fi_Tadil, GetType(Long))
        Columns.Add(_Year_Last_Fi_TafavotBandYe98, GetType(Long))
        Columns.Add(_BandZ, GetType(Long))
        ' This loop runs after every Columns.Add, so a column added below it gets no zero default.
        ' Untyped columns hold String and receive the zero converted to text.
        For Each dc As DataColumn In Columns
            dc.DefaultValue = 0
        Next
    End Sub

    ''' <summary>
    ''' _None is the first member and therefore the default value. The _Report_LastHokm_Estesnai,
    ''' _LastHokm_Estesnai and _BedehiKosor_All members have no Case in _GetSqlCommand.
    ''' </summary>
    Public Enum Selection
        _None
        ''' <summary>
        ''' The names _ThreeYear produces, such as Fi_Shoghl, Score_Tadil and
        ''' Fi_FogholadeRotbeBandi, match names _Header_ThreeYear reads from Tab.
        ''' </summary>
        _ThreeYear
        _Last_Hokm
        _HokmRasmi_Keshvaries
        _Header_ThreeYear
        _Report_LastHokm_Estesnai
        _LastHokm_Estesnai
        _BedehiKosor_All
        ''' <summary>
        ''' Members take implicit values in declaration order, from _None = 0 to
        ''' _HokmRasmi_Hamahangs = 8. Inserting a member mid-list shifts every later value, which
        ''' matters wherever a Selection is stored or compared as a number.
        ''' </summary>
        _HokmRasmi_Hamahangs
    End Enum

    ''' <summary>
    ''' Returns only a select list, with no SELECT keyword and no FROM clause, and every case ends
    ''' without a trailing comma. _not_All_Item matters only for _Last_Hokm and _None. When False,
    ''' those two cases append the pay-row columns CodePardakht, ScoreNew and FiNew.
    ''' </summary>
    Public Shared Function _GetSqlCommand(ByVal _Var_Select As Selection, Optional ByVal _not_All_Item As Boolean = False) As String
        ' Three members have no Case, so calling with _Report_LastHokm_Estesnai,
        ' _LastHokm_Estesnai or _BedehiKosor_All returns this initial String.Empty unchanged.
        Dim _Str_Cmd As String = String.Empty
        Select Case _Var_Select
            Case Selection._Header_ThreeYear
                ' This case begins the list with no leading comma and reads everything from a
                ' derived table aliased Tab. NULLs become 0 for numbers and '' for text.
                _Str_Cmd += "coalesce( Tab.Serial,0) as Serial"


                ' Text fields fall back to '' and numeric fields to 0, so the fallback type of
                ' each coalesce has to stay compatible with the Tab column it wraps.
                _Str_Cmd += ",coalesce(  Tab.EmpID ,0) as EmpID"
                _Str_Cmd += ",coalesce(  Tab.SazPostCode ,'') as SazPostCode"
                _Str_Cmd += ",coalesce(  Tab.EventCode ,0) as EventCode"
                _Str_Cmd += ",coalesce(  Tab.SazPostDescription ,'') as SazPostDescription"
                _Str_Cmd += ",coalesce(  Tab.RotbehShoghli ,0) as RotbehShoghli"
                _Str_Cmd += ",coalesce(  Tab.ExpertPersonel ,0) as ExpertPersonel"
                _Str_Cmd += ",coalesce(  Tab.Tabageh ,0) as Tabageh"
                ' StartDate is coalesced to 0 here, whereas _ThreeYear returns
                ' HokmKeshvaries.StartDate with its NULLs left as they are.
                _Str_Cmd += ",coalesce(  Tab.StartDate ,0) as StartDate"
                ' HokmNo falls back to '' but HokmDate falls back to 0, so a missing order yields
                ' an empty number text beside a zero date.
                _Str_Cmd += ",coalesce(  Tab.HokmNo ,'') as HokmNo"
                _Str_Cmd += ",coalesce(  Tab.HokmDate ,0) as HokmDate"
                _Str_Cmd += ",coalesce(  Tab.RasteType ,0) as RasteType"
                _Str_Cmd += ",coalesce(  Tab.EmployeeServiceType ,0) as EmployeeServiceType"
                _Str_Cmd += ",coalesce(  Tab.IsargarType ,0) as IsargarType"
                _Str_Cmd += ",coalesce(  Tab.RotbehShoghliHerfe ,0) as RotbehShoghliHerfe"

                _Str_Cmd += ",coalesce( Tab.ChildNo ,0) as ChildNo"

                _Str_Cmd += ",coalesce( Tab.Rotbe ,0) as Rotbe"
                _Str_Cmd += ",coalesce( Tab.Rank ,0) as Rank"
                _Str_Cmd += ",coalesce( Tab.Course ,0) as Course"
                ' Fi_Shoghl is returned on its own here and also feeds Fi_Shoghl_All, Sum_Fi_All,
                ' Sum_Fi_Vige and both Zarib divisors below. A change to how it is read affects
                ' all five.
                _Str_Cmd += ",coalesce( Tab.Fi_Shoghl ,0) as Fi_Shoghl"

                _Str_Cmd += ",coalesce( Tab.Score_Shoghl ,0) as Score_Shoghl"

                _Str_Cmd += ",coalesce( Tab.Fi_Shoghl_Herfei ,0) as Fi_Shoghl_Herfei"

                _Str_Cmd += ",coalesce( Tab.Score_Shoghl_Herfei ,0) as Score_Shoghl_Herfei"

                ' Fi_Shoghl_All is the plain sum of the general and Herfei job amounts. Example:
                ' 4000 + 600 gives 4600.
                _Str_Cmd += ",coalesce( Tab.Fi_Shoghl ,0) + "
                _Str_Cmd += " coalesce( Tab.Fi_Shoghl_Herfei ,0) as Fi_Shoghl_All"

                _Str_Cmd += ",coalesce( Tab.Fi_Shaghel ,0) as Fi_Shaghel"
                _Str_Cmd += ",coalesce( Tab.Score_Shaghel ,0) as Score_Shaghel"


                _Str_Cmd += ",coalesce( Tab.Fi_FogholadeModiriat ,0) as Fi_FogholadeModiriat"
                _Str_Cmd += ",coalesce( Tab.Score_FogholadeModiriat ,0) as Score_FogholadeModiriat"

                _Str_Cmd += ",coalesce( Tab.Fi_FogholadeSakhtiKar ,0) as Fi_FogholadeSakhtiKar"
                _Str_Cmd += ",coalesce( Tab.Score_FogholadeSakhtiKar ,0) as Score_FogholadeSakhtiKar"

                ' The Tab.-qualified amounts here are the same values that the unqualified totals
                ' further down read by bare name.
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh ,0) as Fi_TafavotTatbigh"
                ' The three _88 columns are selected only while this flag is set. With it off, the
                ' result set has no such columns at all, and code reading them by name must allow
                ' for that.
                If ClsGlobal._Form580_TafavotTatbigh_By_FirstHokm88 Then
                    ' These three names are unqualified, so they resolve against whichever joined
                    ' source exposes them. Their NULLs become 0 like the rest.
                    _Str_Cmd += ",coalesce( Fi_TafavotTatbigh_88 ,0) as Fi_TafavotTatbigh_88"
                    _Str_Cmd += ",coalesce( Fi_TafavotTatbighHedeaghlAfzayesh_88 ,0) as Fi_TafavotTatbighHedeaghlAfzayesh_88"
                    _Str_Cmd += ",coalesce( Fi_AfzayeshJezeBBand11_88 ,0) as Fi_AfzayeshJezeBBand11_88"
                End If
                ' These names are unqualified, unlike the Tab. ones around them. They resolve only
                ' while no other joined source, such as Tb_Last_Tadil or Tb_Last_TafavotBandYe98,
                ' exposes a column of the same name.
                _Str_Cmd += ",coalesce( Fi_TafavotTatbigh ,0) + "
                _Str_Cmd += "coalesce( Fi_TafavotTatbighHedeaghlAfzayesh ,0) + "
                _Str_Cmd += "coalesce( Fi_AfzayeshJezeBBand11 ,0) + "
                _Str_Cmd += "coalesce( Fi_TafavotTatbighIsargaran ,0) + "
                _Str_Cmd += "coalesce( Fi_TafavotTatbighModiriat ,0) as  Fi_TafavotTatbigh_All"
                ' Both Fogholade items, Isargari and Shoghl, return an amount and a score. Both
                ' feed Sum_Fi_All, Sum_Score_All and the Vige totals.
                _Str_Cmd += ",coalesce( Tab.Fi_FogholadeIsargari ,0) as Fi_FogholadeIsargari"
                _Str_Cmd += ",coalesce( Tab.Score_FogholadeIsargari ,0) as Score_FogholadeIsargari"
                _Str_Cmd += ",coalesce( Tab.Fi_FogholadeShoghl ,0) as Fi_FogholadeShoghl"
                _Str_Cmd += ",coalesce( Tab.Score_FogholadeShoghl ,0) as Score_FogholadeShoghl"

                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbighHedeaghlAfzayesh ,0) as Fi_TafavotTatbighHedeaghlAfzayesh"
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbighIsargaran ,0) as Fi_TafavotTatbighIsargaran"
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbighModiriat ,0) as Fi_TafavotTatbighModiriat"
                _Str_Cmd += ",coalesce( Tab.Fi_AfzayeshJezeBBand11 ,0) as Fi_AfzayeshJezeBBand11"

                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh ,0) + "
                _Str_Cmd += "coalesce( Tab.Fi_TafavotTatbighHedeaghlAfzayesh ,0) + "
                _Str_Cmd += "coalesce( Tab.Fi_TafavotTatbighIsargaran ,0) + "
                _Str_Cmd += "coalesce( Tab.Fi_TafavotTatbighModiriat ,0) + "
                _Str_Cmd += "coalesce( Tab.Fi_AfzayeshJezeBBand11 ,0) as Fi_TafavotTatbigh_All"
                ' Fi_TafavotTatbigh_Maghamat is returned but is not a term of Sum_Fi_All, the Vige
                ' totals or either Zarib.
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh_Maghamat ,0) as Fi_TafavotTatbigh_Maghamat"
                ' Fi_Vige is the numerator of Zarib_Vige and is also a term of Sum_Fi_All, but it
                ' is not part of Sum_Fi_Vige.
                _Str_Cmd += ",coalesce( Tab.Fi_Vige ,0) as Fi_Vige"
                _Str_Cmd += ",coalesce( Tab.Fi_FogholadeIsargari51 ,0) as Fi_FogholadeIsargari51"
                _Str_Cmd += ",coalesce( Tab.Fi_MabeoTefavoteT2BandZM87Isaragran ,0) as Fi_MabeoTefavoteT2BandZM87Isaragran"

                ' Tadil and TafavotBandYe98 appear in every Vige total, while Sum_Score_Tarmim
                ' swaps both of their scores out for Score_Tarmim.
                _Str_Cmd += ",coalesce( Tab.Fi_Tadil ,0) as Fi_Tadil"
                _Str_Cmd += ",coalesce( Tab.Score_Tadil ,0) as Score_Tadil"

                _Str_Cmd += ",coalesce( Tab.Fi_KhGang ,0) as Fi_KhGang"
                _Str_Cmd += ",coalesce( Tab.Score_KhGang ,0) as Score_KhGang"

                _Str_Cmd += ",coalesce( Tab.Fi_TafavotBandYe98 ,0) as Fi_TafavotBandYe98"
                _Str_Cmd += ",coalesce( Tab.Score_TafavotBandYe98 ,0) as Score_TafavotBandYe98"


                ' Aelemandi and Olad count in Sum_Fi_All and Sum_Score_All only. They are absent
                ' from Sum_Fi_Vige and Sum_Score_Vige.
                _Str_Cmd += ",coalesce( Tab.Score_Aelemandi ,0) as Score_Aelemandi"
                _Str_Cmd += ",coalesce( Tab.Fi_Aelemandi ,0) as Fi_Aelemandi"
                _Str_Cmd += ",coalesce( Tab.Score_Olad ,0) as Score_Olad"
                _Str_Cmd += ",coalesce( Tab.Fi_Olad ,0) as Fi_Olad"


                ' ToseaYafteh and BadiAbohava return amounts only, with no score. Both are terms
                ' of Sum_Fi_All.
                _Str_Cmd += ",coalesce( Tab.Fi_ToseaYafteh ,0) as Fi_ToseaYafteh"
                _Str_Cmd += ",coalesce( Tab.Fi_BadiAbohava ,0) as Fi_BadiAbohava"

                ' The KaheshNashiazAjraie amount is returned here, but neither its amount nor its
                ' score is a term of Sum_Fi_All or Sum_Score_All.
                _Str_Cmd += ",coalesce( Tab.Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 ,0) as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
                _Str_Cmd += ",coalesce( Tab.Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 ,0) as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"

                ' These five dated amounts are all terms of Sum_Fi_All. Because of that, a new
                ' dated column added here must also be added to that total if it is meant to
                ' count.
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403 ,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403"
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402 ,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402"
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401 ,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401"
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400 ,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400"
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399 ,0) as Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"

                ' The RotbeBandi amount is a term of Sum_Fi_All and the numerator of
                ' Zarib_RotbrBandi, while its score is left out of Sum_Score_All.
                _Str_Cmd += ",coalesce( Tab.Fi_FogholadeRotbeBandi ,0) as Fi_FogholadeRotbeBandi"
                _Str_Cmd += ",coalesce( Tab.Score_FogholadeRotbeBandi ,0) as Score_FogholadeRotbeBandi"

                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbighSal90 ,0) as Fi_TafavotTatbighSal90"
                _Str_Cmd += ",coalesce( Tab.Fi_TafavotTatbighKalanshahr ,0) as Fi_TafavotTatbighKalanshahr"

                _Str_Cmd += ",coalesce( Tab.Fi_FogholadeHemayatGhazai ,0) as Fi_FogholadeHemayatGhazai"
                _Str_Cmd += ",coalesce( Tab.Score_FogholadeHemayatGhazai ,0) as Score_FogholadeHemayatGhazai"

                _Str_Cmd += ",coalesce( Tab.Fi_FogholAdeNeshanhaiDolai ,0) as Fi_FogholAdeNeshanhaiDolai"
                _Str_Cmd += ",coalesce( Tab.Score_FogholAdeNeshanhaiDolai ,0) as Score_FogholAdeNeshanhaiDolai"

                ' Tarmim counts in Sum_Fi_All, Sum_Score_All and Sum_Score_Tarmim, but not in
                ' Sum_Fi_Vige or Sum_Score_Vige.
                _Str_Cmd += ",coalesce( Tab.Fi_Tarmim ,0) as Fi_Tarmim"
                _Str_Cmd += ",coalesce( Tab.Score_Tarmim ,0) as Score_Tarmim"
                _Str_Cmd += ",coalesce( Tab.Fi_HadeaghlDaryafti ,0) as Fi_HadeaghlDaryafti"

                ' Tb_Last_Tadil and Tb_Last_TafavotBandYe98 are separate sources, not columns of
                ' Tab. The query must join them under these exact alias names.
                _Str_Cmd += ",coalesce( Tb_Last_Tadil.Last_Fi_Tadil ,0) as Last_Fi_Tadil"
                _Str_Cmd += ",coalesce( Tb_Last_Tadil.Max_Score_Tadil ,0) as Max_Score_Tadil"
                _Str_Cmd += ",coalesce( Tb_Last_Tadil.Year_Last_Fi_Tadil ,0) as Year_Last_Fi_Tadil"

                _Str_Cmd += ",coalesce( Tb_Last_TafavotBandYe98.Last_Fi_TafavotBandYe98 ,0) as Last_Fi_TafavotBandYe98"
                _Str_Cmd += ",coalesce( Tb_Last_TafavotBandYe98.Max_Score_TafavotBandYe98 ,0) as Max_Score_TafavotBandYe98"
                _Str_Cmd += ",coalesce( Tb_Last_TafavotBandYe98.Year_Last_Fi_TafavotBandYe98 ,0) as Year_Last_Fi_TafavotBandYe98"

                _Str_Cmd += ",coalesce( Tab.BandZ ,0) as BandZ"

                ' Sum_Fi_All
                _Str_Cmd += " , ( coalesce( Fi_Shoghl , 0) + "
                ' Sum_Fi_All, opened on the line above, adds up the listed items only. The
                ' TafavotTatbigh family, Fi_HadeaghlDaryafti, Fi_TafavotTatbighSal90,
                ' Fi_TafavotTatbighKalanshahr, Fi_FogholadeHemayatGhazai and the Takhassosi, Khas
                ' and MashaghelKhadamati items are not part of it.
                _Str_Cmd += "coalesce( Fi_Shoghl_Herfei , 0) + "
                _Str_Cmd += "coalesce( Fi_Shaghel , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeModiriat , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeSakhtiKar , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeIsargari , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeShoghl , 0) + "
                _Str_Cmd += "coalesce( Fi_Vige , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeIsargari51 , 0) + "
                _Str_Cmd += "coalesce( Fi_MabeoTefavoteT2BandZM87Isaragran , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholAdeNeshanhaiDolai , 0) + "
                _Str_Cmd += "coalesce( Fi_Tadil , 0) + "
                _Str_Cmd += "coalesce( Fi_KhGang , 0) + "
                _Str_Cmd += "coalesce( Fi_TafavotBandYe98 , 0) + "
                _Str_Cmd += "coalesce( Fi_Aelemandi , 0) + "
                _Str_Cmd += "coalesce( Fi_Olad , 0) + "
                _Str_Cmd += "coalesce( Fi_ToseaYafteh , 0) + "

                _Str_Cmd += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1403 , 0) + "
                _Str_Cmd += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402 , 0) + "
                _Str_Cmd += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401 , 0) + "
                _Str_Cmd += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400 , 0) + "
                _Str_Cmd += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399 , 0) + "

                _Str_Cmd += "coalesce( Fi_FogholadeRotbeBandi , 0) + "
                _Str_Cmd += "coalesce( Fi_Tarmim , 0) + "
                ' This fragment ends with a comma, and the Sum_Score_All fragment that follows
                ' opens with "(" and no comma of its own. If the two are reordered or split, the
                ' select list breaks.
                _Str_Cmd += "coalesce( Fi_BadiAbohava , 0) ) as Sum_Fi_All,"
                'Sum_Score_All

                _Str_Cmd += " ( coalesce( Score_Shoghl_Herfei , 0) + "
                ' Sum_Score_All adds the scores of the items that carry one. It leaves out the
                ' score columns of RotbeBandi, HemayatGhazai and KaheshNashiazAjraie, which this
                ' list also returns.
                _Str_Cmd += "coalesce( Score_Shoghl , 0) + "
                ' As in Sum_Fi_All, each score term is coalesced on its own, so one NULL score
                ' adds 0 and leaves the rest of the total intact.
                _Str_Cmd += "coalesce( Score_Shaghel , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeModiriat , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeSakhtiKar , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeIsargari , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeShoghl , 0) + "
                _Str_Cmd += "coalesce( Score_Tadil , 0) + "
                _Str_Cmd += "coalesce( Score_KhGang , 0) + "
                _Str_Cmd += "coalesce( Score_Olad , 0) + "
                _Str_Cmd += "coalesce( Score_Aelemandi , 0) + "
                _Str_Cmd += "coalesce( Score_FogholAdeNeshanhaiDolai , 0) + "
                _Str_Cmd += "coalesce( Score_Tarmim , 0) + "
                _Str_Cmd += "coalesce( Score_TafavotBandYe98 , 0) ) As Sum_Score_All"

                'Sum_Fi_Vige 
                _Str_Cmd += " , ( coalesce( Fi_Shoghl , 0) + "
                ' These twelve terms must stay identical to the divisor built inside Zarib_Vige
                ' below. Adding an item to one and not the other makes Zarib_Vige no longer a
                ' share of Sum_Fi_Vige.
                _Str_Cmd += "coalesce( Fi_Shoghl_Herfei , 0) + "
                ' For example, Fi_Shoghl 4000, Fi_Shaghel 1500 and Fi_Tadil 500 with the rest NULL
                ' give Sum_Fi_Vige = 6000.
                _Str_Cmd += "coalesce( Fi_Shaghel , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeModiriat , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeSakhtiKar , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeIsargari , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeShoghl , 0) + "
                _Str_Cmd += "coalesce( Fi_MabeoTefavoteT2BandZM87Isaragran , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholAdeNeshanhaiDolai , 0) + "
                _Str_Cmd += "coalesce( Fi_Tadil , 0) + "
                _Str_Cmd += "coalesce( Fi_KhGang , 0) + "
                _Str_Cmd += "coalesce( Fi_TafavotBandYe98 , 0)) as Sum_Fi_Vige"

                'Sum_Score_Vige

                _Str_Cmd += " ,( coalesce( Score_Shoghl_Herfei , 0) + "
                ' Sum_Score_Vige is the score counterpart of Sum_Fi_Vige. It has no Olad,
                ' Aelemandi or Tarmim term.
                _Str_Cmd += "coalesce( Score_Shoghl , 0) + "
                ' Score terms here are read by bare name like the amounts. Example: Score_Shoghl
                ' 2.5 and Score_Tadil 0.5 give Sum_Score_Vige 3.0.
                _Str_Cmd += "coalesce( Score_Shaghel , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeModiriat , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeSakhtiKar , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeIsargari , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeShoghl , 0) + "
                _Str_Cmd += "coalesce( Score_Tadil , 0) + "
                _Str_Cmd += "coalesce( Score_KhGang , 0) + "
                _Str_Cmd += "coalesce( Score_FogholAdeNeshanhaiDolai , 0) + "
                _Str_Cmd += "coalesce( Score_TafavotBandYe98 , 0) ) As Sum_Score_Vige"

                ' Sum_Score_Tarmim repeats Sum_Score_Vige, but with Score_Tarmim in place of both
                ' Score_Tadil and Score_TafavotBandYe98.
                _Str_Cmd += " ,( coalesce( Score_Shoghl_Herfei , 0) + "
                ' With Score_Shoghl 2.5, Score_Tadil 0.5 and Score_Tarmim 0.75, Sum_Score_Vige is
                ' 3.0 while Sum_Score_Tarmim is 3.25.
                _Str_Cmd += "coalesce( Score_Shoghl , 0) + "
                _Str_Cmd += "coalesce( Score_Shaghel , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeModiriat , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeSakhtiKar , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeIsargari , 0) + "
                _Str_Cmd += "coalesce( Score_FogholadeShoghl , 0) + "
                _Str_Cmd += "coalesce( Score_KhGang , 0) + "
                _Str_Cmd += "coalesce( Score_FogholAdeNeshanhaiDolai , 0) + "
                _Str_Cmd += "coalesce( Score_Tarmim , 0) ) As Sum_Score_Tarmim"
                'Zarib_Vige
                _Str_Cmd += " ,convert(numeric(18,2),convert(numeric(18,2), coalesce( Fi_Vige , 0))"
                ' The inner SELECT has no FROM and filters on Fi_Shoghl. It yields the summed base
                ' when Fi_Shoghl is nonzero and NULL otherwise, and the outer coalesce then
                ' divides by 1. Example: Fi_Shoghl 0 and Fi_Vige 250 give 250.00 × 100 = 25000.00.
                _Str_Cmd += " /convert(numeric(18,2), coalesce((Select  coalesce( Fi_Shoghl , 0) + "
                _Str_Cmd += "coalesce( Fi_Shoghl_Herfei , 0) + "
                _Str_Cmd += "coalesce( Fi_Shaghel , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeModiriat , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeSakhtiKar , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeIsargari , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeShoghl , 0) + "
                _Str_Cmd += "coalesce( Fi_MabeoTefavoteT2BandZM87Isaragran , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholAdeNeshanhaiDolai , 0) + "
                _Str_Cmd += "coalesce( Fi_Tadil , 0) + "
                _Str_Cmd += "coalesce( Fi_KhGang , 0) + "
                _Str_Cmd += "coalesce( Fi_TafavotBandYe98 , 0) where "
                _Str_Cmd += "coalesce( Fi_Shoghl , 0) <> 0 ) "
                _Str_Cmd += ",1))) * 100 as Zarib_Vige"

                ' Zarib_RotbrBandi 

                _Str_Cmd += " ,convert(numeric(18,2),convert(numeric(18,2), coalesce( Fi_FogholadeRotbeBandi , 0))"
                ' Zarib_RotbrBandi is Fi_FogholadeRotbeBandi over Fi_Shoghl + Fi_Shaghel +
                ' Fi_FogholadeShoghl, with the same round-then-multiply order. Example: 120 / 1200
                ' = 0.10, which gives 10.00. A zero Fi_Shoghl switches the divisor to 1, as in
                ' Zarib_Vige.
                _Str_Cmd += " /convert(numeric(18,2), coalesce((Select  coalesce( Fi_Shoghl , 0) + "
                _Str_Cmd += "coalesce( Fi_Shaghel , 0) + "
                _Str_Cmd += "coalesce( Fi_FogholadeShoghl , 0) where "
                _Str_Cmd += "coalesce( Fi_Shoghl , 0) <> 0 ) "
                _Str_Cmd += ",1))) * 100 as Zarib_RotbrBandi"

                'Zarib_Year 
                _Str_Cmd += " , coalesce( Fi_Shoghl , 0) / "
                ' Zarib_Year is Fi_Shoghl per Score_Shoghl point. Example: 5000 / 2.5 = 2000. Only
                ' a NULL from the FROM-less subquery is replaced by 1, and that only happens when
                ' Fi_Shoghl is 0, so the result is then 0.
                _Str_Cmd += " coalesce( (Select Score_Shoghl where Fi_Shoghl<>0) , 1) as Zarib_Year"

            ' Here, unlike _Header_ThreeYear, every fragment but the last ends with a trailing
            ' comma and none starts with one. An item appended after the final one needs a comma
            ' added to its predecessor.
            Case Selection._ThreeYear
                ' Serial, EmpID, SazPostCode, EventCode and StartDate are returned without
                ' coalesce, so a NULL in HokmKeshvaries passes through as NULL.
                _Str_Cmd += "HokmKeshvaries.Serial,"
                _Str_Cmd += "HokmKeshvaries.EmpID,"
                _Str_Cmd += "HokmKeshvaries.SazPostCode,"
                _Str_Cmd += "HokmKeshvaries.EventCode,"
                ' A scalar subquery in a select list must return at most one row. A SazPostCode
                ' repeated in SazPosts makes the whole query fail, and a missing one yields NULL.
                ' The same holds for the JobBranchs and Majors lookups below.
                _Str_Cmd += " ( select Description from  SazPosts where SazPostCode = HokmKeshvaries.SazPostCode) as SazPostDescription ,"
                ' The order's own code fields are coalesced to 0 here, unlike _Last_Hokm, which
                ' returns them raw.
                _Str_Cmd += "coalesce( HokmKeshvaries.RotbehShoghli , 0 ) as RotbehShoghli,"
                _Str_Cmd += "coalesce( HokmKeshvaries.ExpertPersonel , 0 ) as ExpertPersonel,"
                _Str_Cmd += "coalesce( HokmKeshvaries.Tabageh , 0 ) as Tabageh,"
                _Str_Cmd += "HokmKeshvaries.StartDate,"
                _Str_Cmd += "coalesce( HokmKeshvaries.RasteType ,  0 ) as RasteType,"
                _Str_Cmd += "coalesce( HokmKeshvaries.EmployeeServiceType ,  0 ) as EmployeeServiceType,"
                _Str_Cmd += "coalesce( HokmKeshvaries.IsargarType ,  0 ) as IsargarType,"
                _Str_Cmd += "coalesce( HokmKeshvaries.RotbehShoghliHerfe ,  0 ) as RotbehShoghliHerfe,"

                _Str_Cmd += "coalesce( HokmKeshvaries.Rotbe ,  0 ) as Rotbe,"
                _Str_Cmd += "coalesce( HokmKeshvaries.Rank ,  0 ) as Rank,"
                ' Course is taken from Units.BreakCode, not from HokmKeshvaries.
                _Str_Cmd += "coalesce( Units.BreakCode ,  0 ) as Course,"

                ' ChildNo and the two Hokm fields sit between the order fields and the pay items.
                ' Their position does not affect the totals, which _Header_ThreeYear reads by
                ' name.
                _Str_Cmd += "coalesce(HokmKeshvaries.ChildNo,0) as ChildNo,"

                _Str_Cmd += "coalesce( HokmKeshvaries.HokmNo ,'') as HokmNo,"
                _Str_Cmd += "coalesce( HokmKeshvaries.HokmDate ,0) as HokmDate,"

                ' Each pay item comes from its own joined alias. The item's FirstPayment becomes
                ' the Fi_ column and its Score becomes the Score_ column. Every Tb_ alias used
                ' here, plus Units, must appear in the FROM clause this list is placed into. The
                ' alias names follow the _TablesName_ constants.
                _Str_Cmd += "coalesce( Tb_Shoghl.FirstPayment , 0 ) as Fi_Shoghl,"
                ' A pay-item alias with no matching row gives NULL for both columns, which the
                ' coalesce turns into 0. A missing item therefore adds nothing to any later total.
                _Str_Cmd += "coalesce( Tb_Shoghl.Score , 0 ) as Score_Shoghl,"

                _Str_Cmd += "coalesce( Tb_Shoghl_Herfei.FirstPayment , 0 ) as Fi_Shoghl_Herfei,"
                _Str_Cmd += "coalesce( Tb_Shoghl_Herfei.Score , 0 ) as Score_Shoghl_Herfei,"

                _Str_Cmd += "coalesce( Tb_Shaghel.FirstPayment , 0 ) as Fi_Shaghel,"
                _Str_Cmd += "coalesce( Tb_Shaghel.Score , 0 ) as Score_Shaghel,"

                _Str_Cmd += "coalesce( Tb_FogholadeModiriat.FirstPayment , 0 ) as Fi_FogholadeModiriat,"
                _Str_Cmd += "coalesce( Tb_FogholadeModiriat.Score , 0 ) as Score_FogholadeModiriat,"

                _Str_Cmd += "coalesce( Tb_FogholadeSakhtiKar.FirstPayment , 0 ) as Fi_FogholadeSakhtiKar,"
                _Str_Cmd += "coalesce( Tb_FogholadeSakhtiKar.Score , 0 ) as Score_FogholadeSakhtiKar,"

                ' The TafavotTatbigh aliases from here to Tb_AfzayeshJezeBBand11 supply only
                ' FirstPayment. No Score_ column is selected for them.
                _Str_Cmd += "coalesce( Tb_TafavotTatbigh.FirstPayment , 0 ) as Fi_TafavotTatbigh,"

                _Str_Cmd += "coalesce( Tb_FogholadeIsargari.FirstPayment , 0 ) as Fi_FogholadeIsargari,"
                _Str_Cmd += "coalesce( Tb_FogholadeIsargari.Score , 0 ) as Score_FogholadeIsargari,"

                _Str_Cmd += "coalesce( Tb_FogholadeShoghl.FirstPayment , 0 ) as Fi_FogholadeShoghl,"
                _Str_Cmd += "coalesce( Tb_FogholadeShoghl.Score , 0 ) as Score_FogholadeShoghl,"

                _Str_Cmd += "coalesce( Tb_TafavotTatbighHedeaghlAfzayesh.FirstPayment  , 0 ) as Fi_TafavotTatbighHedeaghlAfzayesh,"

                _Str_Cmd += "coalesce( Tb_TafavotTatbighIsargaran.FirstPayment  , 0 ) as Fi_TafavotTatbighIsargaran,"
                _Str_Cmd += "coalesce( Tb_TafavotTatbighModiriat.FirstPayment  , 0 ) as Fi_TafavotTatbighModiriat,"
                _Str_Cmd += "coalesce( Tb_AfzayeshJezeBBand11.FirstPayment  , 0 ) as Fi_AfzayeshJezeBBand11,"
                ' The alias is Tb_TafavotTatbighMaghamat, but the output column is
                ' Fi_TafavotTatbigh_Maghamat, with an underscore. Code reading it must use the
                ' constant, not a name built from the alias.
                _Str_Cmd += "coalesce( Tb_TafavotTatbighMaghamat.FirstPayment  , 0 ) as Fi_TafavotTatbigh_Maghamat,"
                _Str_Cmd += "coalesce( Tb_Vige.FirstPayment  , 0 ) as Fi_Vige,"
                _Str_Cmd += "coalesce( Tb_FogholadeIsargari51.FirstPayment  , 0 ) as Fi_FogholadeIsargari51,"
                _Str_Cmd += "coalesce( Tb_MabeoTefavoteT2BandZM87Isaragran.FirstPayment , 0 ) as Fi_MabeoTefavoteT2BandZM87Isaragran,"

                ' Tadil, KhGang and TafavotBandYe98 each give both columns, which
                ' _Header_ThreeYear then uses in Sum_Score_All and the Vige totals.
                _Str_Cmd += "coalesce( Tb_Tadil.FirstPayment , 0 ) as Fi_Tadil,"
                _Str_Cmd += "coalesce( Tb_Tadil.Score , 0 ) as Score_Tadil,"

                _Str_Cmd += "coalesce( Tb_KhGang.FirstPayment , 0 ) as Fi_KhGang,"
                _Str_Cmd += "coalesce( Tb_KhGang.Score , 0 ) as Score_KhGang,"

                _Str_Cmd += "coalesce ( Tb_TafavotBandYe98.FirstPayment , 0 ) as Fi_TafavotBandYe98,"
                _Str_Cmd += "coalesce ( Tb_TafavotBandYe98.Score , 0 ) as Score_TafavotBandYe98,"

                _Str_Cmd += "coalesce ( Tb_Aelemandi.FirstPayment , 0 ) as Fi_Aelemandi,"
                _Str_Cmd += "coalesce ( Tb_Aelemandi.Score , 0 ) as Score_Aelemandi,"

                _Str_Cmd += "coalesce ( Tb_Olad.FirstPayment , 0 ) as Fi_Olad,"
                _Str_Cmd += "coalesce ( Tb_Olad.Score , 0 ) as Score_Olad,"

                _Str_Cmd += "coalesce ( Tb_ToseaYafteh.FirstPayment , 0 ) as Fi_ToseaYafteh,"
                _Str_Cmd += "coalesce ( Tb_BadiAbohava.FirstPayment , 0 ) as Fi_BadiAbohava,"
                _Str_Cmd += "coalesce ( Tb_HadeaghlDaryafti.FirstPayment , 0 ) as Fi_HadeaghlDaryafti,"
                _Str_Cmd += "coalesce ( Tb_FogholAdeNeshanhaiDolai.FirstPayment , 0 ) as Fi_FogholAdeNeshanhaiDolai,"
                _Str_Cmd += "coalesce ( Tb_FogholAdeNeshanhaiDolai.Score , 0 ) as Score_FogholAdeNeshanhaiDolai,"

                ' Tb_FogholadeRotbeBandi supplies the columns that _Header_ThreeYear reads as
                ' Tab.Fi_FogholadeRotbeBandi and Tab.Score_FogholadeRotbeBandi.
                _Str_Cmd += "coalesce ( Tb_FogholadeRotbeBandi.FirstPayment , 0 ) as Fi_FogholadeRotbeBandi,"
                _Str_Cmd += "coalesce ( Tb_FogholadeRotbeBandi.Score , 0 ) as Score_FogholadeRotbeBandi,"

                _Str_Cmd += "coalesce ( Tb_TafavotTatbighSal90.FirstPayment , 0 ) as Fi_TafavotTatbighSal90,"
                _Str_Cmd += "coalesce ( Tb_TafavotTatbighKalanshahr.FirstPayment , 0 ) as Fi_TafavotTatbighKalanshahr,"

                _Str_Cmd += "coalesce ( Tb_FogholadeHemayatGhazai.FirstPayment , 0 ) as Fi_FogholadeHemayatGhazai,"
                _Str_Cmd += "coalesce ( Tb_FogholadeHemayatGhazai.Score , 0 ) as Score_FogholadeHemayatGhazai,"

                _Str_Cmd += "coalesce ( Tb_Tarmim.FirstPayment , 0 ) as Fi_Tarmim,"
                _Str_Cmd += "coalesce ( Tb_Tarmim.Score , 0 ) as Score_Tarmim,"

                ' The Takhassosi, Khas and MashaghelKhadamati amounts are selected here.
                ' _Header_ThreeYear, though, returns none of them, so they appear only in results
                ' built from this list directly.
                _Str_Cmd += "coalesce ( Tb_FogholadeTakhassosi.FirstPayment , 0 ) as Fi_FogholadeTakhassosi,"
                _Str_Cmd += "coalesce ( Tb_FogholadeTakhassosi.Score , 0 ) as Score_FogholadeTakhassosi,"

                ' Tb_FogholadeMashaghelKhadamati contributes only its FirstPayment. No
                ' Score_FogholadeMashaghelKhadamati is selected, even though the DataTable has a
                ' Double column of that name.
                _Str_Cmd += "coalesce ( Tb_FogholadeKhas.FirstPayment , 0 ) as Fi_FogholadeKhas,"
                _Str_Cmd += "coalesce ( Tb_FogholadeMashaghelKhadamati.FirstPayment , 0 ) as Fi_FogholadeMashaghelKhadamati,"
                _Str_Cmd += "coalesce ( Tb_FogholadeKhas.Score , 0 ) as Score_FogholadeKhas,"

                _Str_Cmd += "coalesce ( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.FirstPayment , 0 ) as Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400,"
                ' The last item carries no comma, which closes the list.
                _Str_Cmd += "coalesce ( Tb_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Score , 0 ) as Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
            ' _Last_Hokm returns the order fields raw, with no coalesce. It adds IssueDate,
            ' EducationDocCode, MarriageStatus and the two lookup descriptions, none of which the
            ' 3-year lists carry.
            Case Selection._Last_Hokm
                _Str_Cmd += "HokmKeshvaries.Serial,"
                _Str_Cmd += "HokmKeshvaries.EmpID,"
                ' No trailing comma here, because the next fragment opens with " , ".
                _Str_Cmd += "HokmKeshvaries.SazPostCode"
                ' The fragment opens with " , " so that it follows SazPostCode directly. Moving it
                ' elsewhere needs its leading comma adjusted.
                _Str_Cmd += " , ( select Description from  SazPosts where SazPostCode = HokmKeshvaries.SazPostCode) as SazPostDescription ,"
                _Str_Cmd += "HokmKeshvaries.RotbehShoghli,"
                _Str_Cmd += "HokmKeshvaries.ExpertPersonel,"
                _Str_Cmd += "HokmKeshvaries.RotbehShoghliHerfe,"
                _Str_Cmd += "HokmKeshvaries.Rotbe,"
                _Str_Cmd += "HokmKeshvaries.Rank,"
                _Str_Cmd += "HokmKeshvaries.Tabageh,"
                _Str_Cmd += "HokmKeshvaries.StartDate,"
                _Str_Cmd += "HokmKeshvaries.HokmNo,"
                _Str_Cmd += "HokmKeshvaries.IssueDate,"
                _Str_Cmd += "HokmKeshvaries.RasteType,"
                _Str_Cmd += "HokmKeshvaries.EmployeeServiceType,"
                _Str_Cmd += "HokmKeshvaries.IsargarType,"
                _Str_Cmd += "HokmKeshvaries.EducationDocCode,"
                _Str_Cmd += "HokmKeshvaries.MarriageStatus,"
                _Str_Cmd += "HokmKeshvaries.MainJobBranchCode,"
                ' The JobBranchs lookup matches MainJobBranchCode from the outer HokmKeshvaries
                ' row. When no code matches it returns NULL rather than removing the row.
                _Str_Cmd += " ( select Description from  JobBranchs where JobBranchCode = HokmKeshvaries.MainJobBranchCode) as MainJobBranchDescription ,"
                _Str_Cmd += "HokmKeshvaries.EducationMajorCode,"
                ' EducationMajorCode is unqualified inside this subquery. It resolves to the outer
                ' HokmKeshvaries column only while Majors has no column of that name.
                _Str_Cmd += "( select [Description] From Majors where MajorCode = EducationMajorCode ) as EducationMajorDescription,"
                ' EventCode must stay the last unconditional fragment and keep its bare trailing
                ' comma, because both branches below depend on that comma.
                _Str_Cmd += "HokmKeshvaries.EventCode,"

                If _not_All_Item = False Then
                    ' When _not_All_Item is False, the query this list goes into must join a
                    ' source aliased HokmRowKeshvaris. The pay-row values come back renamed as
                    ' CodePardakht, ScoreNew and FiNew.
                    _Str_Cmd += "HokmRowKeshvaris.CodePayID As CodePardakht,"
                    _Str_Cmd += "HokmRowKeshvaris.Score As ScoreNew,"
                    _Str_Cmd += "HokmRowKeshvaris.FirstPayment As FiNew"
                Else
                    ' When _not_All_Item is True the three pay-row columns are left out, so the
                    ' comma after EventCode would dangle. Remove drops exactly one character, so
                    ' the fragment before this point must end in "," with no trailing space.
                    _Str_Cmd = _Str_Cmd.Remove(_Str_Cmd.Length - 1, 1)
                End If

            Case Selection._None
                ' This case starts over with "=", not "+=". The literals 74 and 75 are appended to
                ' form the table aliases HokmKeshvaries74 and HokmKeshvaries75, which the
                ' surrounding query must define. Every field takes the 74 row's value and falls
                ' back to the 75 row's when that is NULL.
                _Str_Cmd = " coalesce( HokmKeshvaries" & 74 & ".Serial,"
                ' Each field is coalesced on its own, so one result row can mix sources. Example:
                ' if the 74 row has Rotbe NULL and Rank 3 while the 75 row has Rotbe 2, the output
                ' has Rotbe 2 and Rank 3.
                _Str_Cmd += "HokmKeshvaries" & 75 & ".Serial ) as Serial,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".EmpID,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".EmpID ) as EmpID,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".SazPostCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".SazPostCode )  as SazPostCode,"
                ' The lookup uses the already coalesced code, so the description always belongs to
                ' whichever of the two rows supplied SazPostCode. Example: the 74 code is NULL and
                ' the 75 code is 1200, so the description for 1200 is returned.
                _Str_Cmd += "  ( select Description from  SazPosts where SazPostCode = "
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".SazPostCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".SazPostCode)) as SazPostDescription ,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".RotbehShoghli,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".RotbehShoghli ) as RotbehShoghli,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".ExpertPersonel,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".ExpertPersonel ) as ExpertPersonel,"


                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".RotbehShoghliHerfe,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".RotbehShoghliHerfe ) as RotbehShoghliHerfe,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".Rotbe,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".Rotbe ) as Rotbe,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".Rank,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".Rank ) as Rank,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".Tabageh,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".Tabageh ) as Tabageh,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".StartDate,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".StartDate ) as StartDate,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".HokmNo,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".HokmNo ) as HokmNo,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".IssueDate,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".IssueDate ) as IssueDate,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".RasteType,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".RasteType ) as RasteType,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".EmployeeServiceType,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".EmployeeServiceType ) as EmployeeServiceType,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".IsargarType,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".IsargarType ) as IsargarType,"


                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".EducationDocCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".EducationDocCode ) as EducationDocCode,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".MarriageStatus,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".MarriageStatus ) as MarriageStatus,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".MainJobBranchCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".MainJobBranchCode )  as MainJobBranchCode ,"
                ' The JobBranchs and Majors lookups repeat the coalesce inside the subquery,
                ' because a select-list alias such as MainJobBranchCode cannot be referenced from
                ' another item of the same list.
                _Str_Cmd += " ( select Description from  JobBranchs where JobBranchCode = "
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".MainJobBranchCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".MainJobBranchCode ))  as MainJobBranchDescription ,"
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".EducationMajorCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".EducationMajorCode )  as EducationMajorCode ,"

                _Str_Cmd += " ( select Description from  Majors where MajorCode = "
                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".EducationMajorCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".EducationMajorCode ))  as EducationMajorDescription ,"

                _Str_Cmd += " coalesce( HokmKeshvaries" & 74 & ".EventCode,"
                _Str_Cmd += "HokmKeshvaries" & 75 & ".EventCode ) as EventCode,"


                ' Same branch as in _Last_Hokm. When False the list ends at FiNew with no comma,
                ' and the HokmRowKeshvaris alias must be joined.
                If _not_All_Item = False Then
                    _Str_Cmd += "HokmRowKeshvaris.CodePayID As CodePardakht,"
                    _Str_Cmd += "HokmRowKeshvaris.Score  As ScoreNew,"
                    _Str_Cmd += "HokmRowKeshvaris.FirstPayment As FiNew"
                Else
                    ' Same one-character trim as in _Last_Hokm. It depends on the EventCode
                    ' fragment ending in a bare comma.
                    _Str_Cmd = _Str_Cmd.Remove(_Str_Cmd.Length - 1, 1)
                End If

            ' This case puts the comma at the start of each fragment rather than the end. The list
            ' closes at EventCode with no trim step, and new items can be appended with a leading
            ' comma.
            Case Selection._HokmRasmi_Keshvaries
                ' Assigns rather than appends, ignores _not_All_Item, and leaves the NULLs in
                ' these columns as they are.
                _Str_Cmd = "HokmKeshvaries.Serial"
                _Str_Cmd += ",HokmKeshvaries.EmpID"
                _Str_Cmd += ",HokmKeshvaries.SazPostCode"
                _Str_Cmd += ",( select Description from  SazPosts where SazPostCode = "
                _Str_Cmd += "HokmKeshvaries.SazPostCode) as SazPostDescription"
                _Str_Cmd += ",HokmKeshvaries.RotbehShoghli"
                _Str_Cmd += ",HokmKeshvaries.ExpertPersonel"
                _Str_Cmd += ",HokmKeshvaries.RotbehShoghliHerfe"
                _Str_Cmd += ",HokmKeshvaries.Rotbe"
                _Str_Cmd += ",HokmKeshvaries.Rank"
                _Str_Cmd += ",HokmKeshvaries.Tabageh"
                _Str_Cmd += ",HokmKeshvaries.StartDate"
                _Str_Cmd += ",HokmKeshvaries.HokmNo"
                _Str_Cmd += ",HokmKeshvaries.IssueDate"
                _Str_Cmd += ",HokmKeshvaries.RasteType"
                _Str_Cmd += ",HokmKeshvaries.EmployeeServiceType"
                _Str_Cmd += ",HokmKeshvaries.IsargarType"
                _Str_Cmd += ",HokmKeshvaries.EducationDocCode"
                _Str_Cmd += ",HokmKeshvaries.MarriageStatus"
                _Str_Cmd += ",HokmKeshvaries.MainJobBranchCode"
                _Str_Cmd += ",( select Description from  JobBranchs where JobBranchCode = "
                _Str_Cmd += "HokmKeshvaries.MainJobBranchCode ) as MainJobBranchDescription"
                ' EducationMajorCode is used only inside this lookup. Unlike _Last_Hokm and _None,
                ' this case does not return the code itself as a column.
                _Str_Cmd += ",( select Description from  Majors where MajorCode = "
                _Str_Cmd += "HokmKeshvaries.EducationMajorCode ) as EducationMajorDescription"
                _Str_Cmd += ",HokmKeshvaries.EventCode"

            ' The shape follows _HokmRasmi_Keshvaries, with leading commas and assignment rather
            ' than append, but every column is read from an HokmHamahangs alias that the
            ' surrounding query must define.
            Case Selection._HokmRasmi_Hamahangs
                _Str_Cmd = "HokmHamahangs.Serial"
                _Str_Cmd += ",HokmHamahangs.EmpID"
                _Str_Cmd += ",HokmHamahangs.SazPostCode"
                _Str_Cmd += ",( select Description from  SazPosts where SazPostCode = "
                _Str_Cmd += "HokmHamahangs.SazPostCode) as SazPostDescription"
                ' This list returns 21 columns against 22 in _HokmRasmi_Keshvaries. It has
                ' RotbeKarshenas but nothing named RotbehShoghli or ExpertPersonel, so rows from
                ' the two cases can only be matched by column name where the names agree.
                _Str_Cmd += ",HokmHamahangs.RotbeKarshenas"
                ' The Hamahangs source has no such fields, so fixed zeros keep these three column
                ' names present. RotbeKarshenas, Gorooh and RastehType are returned under their
                ' own names, not as ExpertPersonel, Tabageh and RasteType.
                _Str_Cmd += ",0 as RotbehShoghliHerfe"
                _Str_Cmd += ",0 as Rotbe"
                _Str_Cmd += ",0 as Rank"
                _Str_Cmd += ",HokmHamahangs.Gorooh"
                _Str_Cmd += ",HokmHamahangs.StartDate"
                _Str_Cmd += ",HokmHamahangs.HokmNo"
                _Str_Cmd += ",HokmHamahangs.IssueDate"
                _Str_Cmd += ",HokmHamahangs.RastehType"
                _Str_Cmd += ",HokmHamahangs.EmployeeServiceType"
                _Str_Cmd += ",HokmHamahangs.IsargarType"
                _Str_Cmd += ",HokmHamahangs.EducationDocCode"
                _Str_Cmd += ",HokmHamahangs.MarriageStatus"
                _Str_Cmd += ",HokmHamahangs.MainJobBranchCode"
                _Str_Cmd += ",( select Description from  JobBranchs where JobBranchCode = "
                _Str_Cmd += "HokmHamahangs.MainJobBranchCode ) as MainJobBranchDescription"
                _Str_Cmd += ",( select Description from  Majors where MajorCode = "
                _Str_Cmd += "HokmHamahangs.EducationMajorCode ) as EducationMajorDescription"
                _Str_Cmd += ",HokmHamahangs.EventCode"

        End Select

        ' The string is returned as built. Callers add SELECT, FROM and any joins that the aliases
        ' used in the chosen case require.
        Return _Str_Cmd
    End Function

    ''' <summary>
    ''' A plain holder of one pay-order row's values. Every numeric field starts at zero, so an
    ''' unset field reads as 0, never Nothing.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' The fields are public and have no validation. A value set here reaches the DataTable
        ''' only through whatever code copies it across, converting it to each column's type.
        ''' </summary>
        Public _EmpID As Long = 0
        ''' <summary>
        ''' _Serial is Long, but the Serial column is Integer, so a copied value must fit in the
        ''' Int32 range.
        ''' </summary>
        Public _Serial As Long = 0
        Public _CodePayID As Long = 0
        ''' <summary>
        ''' Long here, while the FirstPayment column in the table is an untyped String column.
        ''' Values moving between the two must be converted.
        ''' </summary>
        Public _FirstPayment As Long = 0
        ''' <summary>
        ''' _Score is the only Double field. It keeps fractional scores such as 2.5, which every
        ''' Long field here would drop.
        ''' </summary>
        Public _Score As Double = 0
        ''' <summary>
        ''' Dates are held as Long here but as text in the StartDate and EndDate columns. A zero
        ''' means the field was never set.
        ''' </summary>
        Public _StartDate As Long = 0
        Public _EndDate As Long = 0
        Public _EmployeeServiceType As Long = 0
        Public _RasteType As Long = 0
        Public _IsargarType As Long = 0
        Public _RotbehShoghli As Long = 0
        Public _ExpertPersonel As Long = 0
        Public _Tabageh As Long = 0
        ''' <summary>
        ''' _ActionType matches the ActionType column in the table, which no select list in
        ''' _GetSqlCommand fills.
        ''' </summary>
        Public _ActionType As Long = 0
        ''' <summary>
        ''' _SazPostCode is Long, while _Header_ThreeYear turns a missing SazPostCode into ''. A row
        ''' from that list with no code gives text that does not convert to Long, and must be
        ''' handled before assignment.
        ''' </summary>
        Public _SazPostCode As Long = 0
        Public _RotbehShoghliHerfe As Long = 0
        Public _Rotbe As Long = 0
        Public _Rank As Long = 0
        ''' <summary>
        ''' With no initializer this is Selection._None.
        ''' </summary>
        Public _selection As Selection
    End Class

End Class
