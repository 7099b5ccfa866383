' Keeps one set of string constants that name both the columns of an in-memory DataTable and the
' columns or aliases in generated SQL, so query results line up with the table by name. The
' constructor runs _BuildTable, which adds columns in a fixed order with String, Integer or Double
' types and then gives every column a default of 0. The shared _GetSqlCommand returns only a
' column list chosen by a Selection value. The caller writes SELECT, FROM, the joins and WHERE,
' and its aliases must match the ones written here. InfoTable is a separate holder of Long and
' Double values that carries a Selection.
Option Strict On
''' <summary>
''' In-memory DataTable whose columns are created in the constructor. The same name constants are
''' reused in the SQL text from _GetSqlCommand, so rows read with that SQL land in matching columns.
''' </summary>
Public Class ClsTbInputHokm_MatchBy_HokmRowKeshvarisView : Inherits DataTable
#Region " Creator "
    ''' <summary>
    ''' Builds the schema at once, so a new instance is already named and has every column before
    ''' any rows are added.
    ''' </summary>
    Sub New()
        ' The base DataTable constructor runs implicitly before this line, so Columns is still
        ' empty when _BuildTable starts and every name it adds is new to the collection.
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Each string value below is used as a DataTable column name and also as an SQL column name or
    ''' alias. Changing a value renames it in both places, and the new value must still match the
    ''' database. A constant's name and value can differ: _Last_Fi_Tadil is "Max_Fi_Tadil" and
    ''' _Fi_RotbeBandi is "Fi_FogholadeRotbeBandi".
    ''' </summary>
    Public Const _TablesName = "TbInputHokm_MatchBy_HokmRowKeshvarisView"
    Public Const _TablesName_TafavotTatbigh_88 = "Tb_TafavotTatbigh_88"
    ''' <summary>
    ''' _Header_ThreeYear writes this value and _TablesName_Last_BandYe as the qualifiers before
    ''' Max_Fi_Tadil, Max_Score_Tadil, Max_Fi_BandYe and Max_Score_TafavotBandYe98. Changing either
    ''' value changes only the SQL text, so the caller's alias for that source has to change with
    ''' it.
    ''' </summary>
    Public Const _TablesName_Last_Tadil = "Tb_Last_Tadil"
    Public Const _TablesName_Last_BandYe = "Tb_Last_BandYe"

    ''' <summary>
    ''' SazPostDescription is both a DataTable column and an SQL alias. MainJobBranchDescription and
    ''' EducationMajorDescription are SQL aliases only, with no column in _BuildTable. _Last_Hokm
    ''' writes EducationMajorDescription as literal text, and _HokmRasmi_Hamahangs writes all three
    ''' names as literals, so editing a value here does not rename those literals.
    ''' </summary>
    Public Const _SazPostDescription = "SazPostDescription"
    Public Const _MainJobBranchDescription = "MainJobBranchDescription"
    Public Const _EducationMajorDescription = "EducationMajorDescription"

    ''' <summary>
    ''' EmpID is a String column in the DataTable and a Long field in InfoTable, while
    ''' _Header_ThreeYear falls back to the number 0 for it. Under Option Strict On, any code that
    ''' moves a value between these needs an explicit conversion.
    ''' </summary>
    Public Const _EmpID = "EmpID"
    Public Const _Serial = "Serial"
    ''' <summary>
    ''' CodePayID has a DataTable column, but _Last_Hokm and _None read HokmRowKeshvaris.CodePayID
    ''' under the alias CodePardakht. Rows from those lists therefore carry the pay code under
    ''' CodePardakht, not under a column named CodePayID.
    ''' </summary>
    Public Const _CodePayID = "CodePayID"
    Public Const _FirstPayment = "FirstPayment"
    Public Const _Score = "Score"
    ''' <summary>
    ''' EventCode is used only as an SQL column name or alias. The DataTable built here has no
    ''' column by this name, so its value has to be taken from the query result itself.
    ''' </summary>
    Public Const _EventCode = "EventCode"

    ''' <summary>
    ''' StartDate and EndDate are untyped DataTable columns and so hold strings. _Header_ThreeYear
    ''' coalesces StartDate to 0, while _ThreeYear passes it through as it is, NULL included.
    ''' </summary>
    Public Const _StartDate = "StartDate"
    Public Const _EndDate = "EndDate"
    Public Const _EmployeeServiceType = "EmployeeServiceType"
    Public Const _RasteType = "RasteType"
    Public Const _IsargarType = "IsargarType"
    Public Const _RotbehShoghli = "RotbehShoghli"
    Public Const _Tabageh = "Tabageh"
    Public Const _ActionType = "ActionType"
    Public Const _SazPostCode = "SazPostCode"
    Public Const _RotbehShoghliHerfe = "RotbehShoghliHerfe"
    ''' <summary>
    ''' ChildNo, Rotbe, Rank and Course are String columns here, while _ThreeYear and
    ''' _Header_ThreeYear coalesce them to the number 0. An absent value therefore arrives as 0 from
    ''' those lists, not as NULL.
    ''' </summary>
    Public Const _ChildNo = "ChildNo"
    Public Const _Rotbe = "Rotbe"
    Public Const _Rank = "Rank"
    Public Const _Course = "Course"
    ''' <summary>
    ''' MarriageStatus is read through this constant by _Last_Hokm, _None and _HokmRasmi_Keshvaries.
    ''' _HokmRasmi_Hamahangs writes the same name as a literal, and _BuildTable adds no column for
    ''' it.
    ''' </summary>
    Public Const _MarriageStatus = "MarriageStatus"


    ''' <summary>
    ''' In _Header_ThreeYear each Fi_ value is both the source column and the output alias. For
    ''' example, _Fi_Shoghl becomes "coalesce( Tab.Fi_Shoghl ,0) as Fi_Shoghl", so the source table,
    ''' the SQL and the DataTable must all use the same spelling.
    ''' </summary>
    Public Const _Fi_Shoghl = "Fi_Shoghl"
    Public Const _Fi_Shoghl_Herfei = "Fi_Shoghl_Herfei"
    ''' <summary>
    ''' Fi_Shoghl_All and Fi_TafavotTatbigh_All name sums that _Header_ThreeYear computes in SQL. No
    ''' source column by these names is ever read.
    ''' </summary>
    Public Const _Fi_Shoghl_All = "Fi_Shoghl_All"
    Public Const _Fi_FogholadeModiriat = "Fi_FogholadeModiriat"
    Public Const _Fi_Shaghel = "Fi_Shaghel"
    Public Const _Fi_TafavotTatbigh = "Fi_TafavotTatbigh"
    Public Const _Fi_TafavotTatbigh_All = "Fi_TafavotTatbigh_All"
    Public Const _Fi_TafavotTatbigh_88 = "Fi_TafavotTatbigh_88"
    Public Const _Fi_FogholadeIsargari = "Fi_FogholadeIsargari"
    Public Const _Fi_KhGang = "Fi_KhGang"
    Public Const _Fi_Barjestegi = "Fi_Barjestegi"
    Public Const _Fi_FogholadeShoghl = "Fi_FogholadeShoghl"
    Public Const _Fi_FogholadeSakhtiKar = "Fi_FogholadeSakhtiKar"
    Public Const _Fi_Tadil = "Fi_Tadil"
    Public Const _Fi_FogholadeIsargari51 = "Fi_FogholadeIsargari51"
    Public Const _Fi_MabeoTefavoteT2BandZM87Isaragran = "Fi_MabeoTefavoteT2BandZM87Isaragran"
    Public Const _Fi_Vige = "Fi_Vige"
    Public Const _Per = "Per"
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh = "Fi_TafavotTatbighHedeaghlAfzayesh"
    Public Const _Fi_TafavotTatbighHedeaghlAfzayesh_88 = "Fi_TafavotTatbighHedeaghlAfzayesh_88"
    Public Const _Fi_TafavotTatbighIsargaran = "Fi_TafavotTatbighIsargaran"
    Public Const _Fi_TafavotTatbighModiriat = "Fi_TafavotTatbighModiriat"
    Public Const _Fi_AfzayeshJezeBBand11 = "Fi_AfzayeshJezeBBand11"
    Public Const _Fi_AfzayeshJezeBBand11_88 = "Fi_AfzayeshJezeBBand11_88"
    Public Const _Fi_TafavotTatbigh_Maghamat = "Fi_TafavotTatbigh_Maghamat"
    Public Const _Fi_TafavotBandYe98 = "Fi_TafavotBandYe98"
    Public Const _Fi_Aelemandi = "Fi_Aelemandi"
    Public Const _Fi_Olad = "Fi_Olad"
    Public Const _Fi_ToseaYafteh = "Fi_ToseaYafteh"
    Public Const _Fi_BadiAbohava = "Fi_BadiAbohava"
    ''' <summary>
    ''' The KaheshNashiazAjraie names keep the long suffix in both the constant name and its value.
    ''' _Header_ThreeYear selects the amount and the score, but neither is added into any of its
    ''' five totals.
    ''' </summary>
    Public Const _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Fi_FogholAdeNeshanhaiDolai = "Fi_FogholAdeNeshanhaiDolai"
    ''' <summary>
    ''' Fi_HadeaghlDaryafti is selected on its own in _Header_ThreeYear and feeds neither Sum_Fi_All
    ''' nor Sum_Fi_Vige. In _ThreeYear the matching output name comes from clsGlobal, not from this
    ''' constant.
    ''' </summary>
    Public Const _Fi_HadeaghlDaryafti = "Fi_HadeaghlDaryafti"

    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12 = "Fi_TafavotTatbigh_J_1_B_Alef_T_12"
    Public Const _Fi_RotbeBandi = "Fi_FogholadeRotbeBandi"
    Public Const _Fi_TafavotTatbighSal90 = "Fi_TafavotTatbighSal90"
    Public Const _Fi_TafavotTatbighKalanshahr = "Fi_TafavotTatbighKalanshahr"
    Public Const _Fi_FogholadeHemayatGhazai = "Fi_FogholadeHemayatGhazai"
    Public Const _Fi_Sayer_Mashmol_Kosor = "Fi_Sayer_Mashmol_Kosor"
    Public Const _Fi_Tarmim = "Fi_Tarmim"
    ''' <summary>
    ''' These four names are read through the Tb_Last aliases in _Header_ThreeYear. The DataTable
    ''' columns they land in are untyped and so hold strings.
    ''' </summary>
    Public Const _Last_Fi_Tadil = "Max_Fi_Tadil"
    Public Const _Last_Fi_BandYe = "Max_Fi_BandYe"
    Public Const _Max_Score_Tadil = "Max_Score_Tadil"
    Public Const _Max_Score_BandYe = "Max_Score_TafavotBandYe98"

    ''' <summary>
    ''' Score_ names pair with the Fi_ names of the same item. Some items, such as Fi_Barjestegi and
    ''' Fi_MabeoTefavoteT2BandZM87Isaragran, have no score constant, so a score total can have fewer
    ''' terms than the matching amount total.
    ''' </summary>
    Public Const _Score_Shoghl = "Score_Shoghl"
    Public Const _Score_Shoghl_Herfei = "Score_Shoghl_Herfei"
    Public Const _Score_FogholadeModiriat = "Score_FogholadeModiriat"
    Public Const _Score_Shaghel = "Score_Shaghel"
    Public Const _Score_FogholadeIsargari = "Score_FogholadeIsargari"
    Public Const _Score_FogholadeShoghl = "Score_FogholadeShoghl"
    Public Const _Score_FogholadeSakhtiKar = "Score_FogholadeSakhtiKar"
    Public Const _Score_Tadil = "Score_Tadil"
    Public Const _Score_TafavotBandYe98 = "Score_TafavotBandYe98"
    Public Const _Score_KhGang = "Score_KhGang"

    Public Const _Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 = "Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"

    Public Const _Score_FogholAdeNeshanhaiDolai = "Score_FogholAdeNeshanhaiDolai"
    Public Const _Score_RotbeBandi = "Score_FogholadeRotbeBandi"
    Public Const _Score_Vige = "Score_Vige"
    Public Const _Score_FogholadeHemayatGhazai = "Score_FogholadeHemayatGhazai"
    Public Const _Score_Tarmim = "Score_Tarmim"
    ''' <summary>
    ''' Sum_Score_All and Sum_Fi_All are computed only by the _Header_ThreeYear list, where every
    ''' term is coalesced to 0. Each has a Double column in _BuildTable to receive it.
    ''' </summary>
    Public Const _Sum_Score_All = "Sum_Score_All"
    Public Const _Sum_Fi_All = "Sum_Fi_All"

    Public Const _Sum_Score_Vige = "Sum_Score_Vige"
    Public Const _Sum_Fi_Vige = "Sum_Fi_Vige"
    Public Const _Sum_Fi_Contain_Kosor = "Sum_Fi_Contain_Kosor"
    Public Const _Sum_Fi_Bedehi = "Sum_Fi_Bedehi"
    Public Const _Fi_Bedehi_Per_Day = "Fi_Bedehi_Per_Day"


    Public Const _Years_Baz_Hokm = "Years_Baz_Hokm"
    Public Const _Months_Baz_Hokm = "Months_Baz_Hokm"
    Public Const _Days_Baz_Hokm = "Days_Baz_Hokm"
    Public Const _Years_Gov_Hokm = "Years_Gov_Hokm"
    Public Const _Months_Gov_Hokm = "Months_Gov_Hokm"
    Public Const _Days_Gov_Hokm = "Days_Gov_Hokm"

    Public Const _Years_Baz_Calc = "Years_Baz_Calc"
    Public Const _Months_Baz_Calc = "Months_Baz_Calc"
    Public Const _Days_Baz_Calc = "Days_Baz_Calc"
    Public Const _Years_Gov_Calc = "Years_Gov_Calc"
    Public Const _Months_Gov_Calc = "Months_Gov_Calc"
    Public Const _Days_Gov_Calc = "Days_Gov_Calc"

    Public Const _Years_Baz_Final = "Years_Baz_Final"
    Public Const _Months_Baz_Final = "Months_Baz_Final"
    Public Const _Days_Baz_Final = "Days_Baz_Final"
    Public Const _Years_Gov_Final = "Years_Gov_Final"
    Public Const _Months_Gov_Final = "Months_Gov_Final"
    Public Const _Days_Gov_Final = "Days_Gov_Final"


    Public Const _Score_Aelemandi = "Score_Aelemandi"
    Public Const _Score_Olad = "Score_Olad"

    Public Const _Sum_Score_Vige_Hokm = "Sum_Score_Vige_Hokm"
    Public Const _Sum_Score_Vige_Calc = "Sum_Score_Vige_Calc"

    Public Const _Sum_Vige_Hokm = "Sum_Vige_Hokm"
    Public Const _Sum_Vige_Calc = "Sum_Vige_Calc"

    ''' <summary>
    ''' Sum_Score_Tarmim is produced by _Header_ThreeYear and lands in a Double column. It shares
    ''' ten of its terms with Sum_Score_Vige.
    ''' </summary>
    Public Const _Sum_Score_Tarmim = "Sum_Score_Tarmim"

    Public Const _Zarib_Vige = "Zarib_Vige"

    Public Const _Zarib_Year = "Zarib_Year"
    ''' <summary>
    ''' Because this value keeps the leading underscore, code that indexes the column by a literal
    ''' must write "_Calc". Code that uses the constant needs nothing special.
    ''' </summary>
    Public Const _Calc = "_Calc"
    ''' <summary>
    ''' Adds the columns to this instance. Calling it again on the same instance adds names that
    ''' already exist, and DataColumnCollection rejects duplicate names with a
    ''' DuplicateNameException.
    ''' </summary>
    Public Sub _BuildTable()

        ' TableName is set before any column is added, so the instance carries _TablesName from
        ' the start. A caller that adds it to a DataSet or looks it up by name finds it under that
        ' value.
        TableName = _TablesName
        ' EmpID is added without a type, so it holds strings. Serial is Integer. The column added
        ' next is literally named "_Calc", underscore included.
        Columns.Add(_EmpID)
        ' Serial, _Calc and Zarib_Year are the only Integer columns. A value that cannot be
        ' converted to Integer is rejected when it is stored in one of them.
        Columns.Add(_Serial, GetType(Integer))
        Columns.Add(_Calc, GetType(Integer))
        ' CodePayID and every column through ChildNo are untyped and so are String columns.
        ' Numeric values stored there have to be converted back when they are read.
        Columns.Add(_CodePayID)

        Columns.Add(_FirstPayment)
        Columns.Add(_Score)
        Columns.Add(_Rotbe)
        Columns.Add(_Rank)
        Columns.Add(_Course)
        ' StartDate and EndDate are stored as text, so sorting or filtering them in a DataView
        ' uses string comparison. Under that comparison "9" sorts after "10".
        Columns.Add(_StartDate)
        Columns.Add(_EndDate)
        Columns.Add(_EmployeeServiceType)
        Columns.Add(_RasteType)
        Columns.Add(_IsargarType)
        Columns.Add(_RotbehShoghli)
        Columns.Add(_Tabageh)
        Columns.Add(_ActionType)
        Columns.Add(_SazPostCode)
        Columns.Add(_SazPostDescription)
        Columns.Add(_RotbehShoghliHerfe)
        Columns.Add(_ChildNo)


        ' The pay amounts from here on are typed Double. The FirstPayment and Score columns above
        ' have no type, so they hold strings.
        Columns.Add(_Fi_Shoghl, GetType(Double))
        ' The Double pay columns follow Fi_Shoghl in a fixed order that only sets each column's
        ' ordinal. Loaders that map by name place values correctly whatever that order is, but
        ' code that reads by index depends on it.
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
        ' Fi_Shoghl_Herfei is added after the AfzayeshJezeBBand11 column rather than next to
        ' Fi_Shoghl. Index-based readers must not assume that paired items sit side by side.
        Columns.Add(_Fi_Shoghl_Herfei, GetType(Double))
        Columns.Add(_Fi_TafavotBandYe98, GetType(Double))
        Columns.Add(_Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, GetType(Double))
        Columns.Add(_Fi_FogholAdeNeshanhaiDolai, GetType(Double))
        ' From Fi_HadeaghlDaryafti through Per, columns are added without a type and hold strings,
        ' unlike the Double pay-item columns before them. Summing or comparing them as numbers
        ' needs an explicit conversion.
        Columns.Add(_Fi_HadeaghlDaryafti)

        Columns.Add(_Fi_Aelemandi)
        Columns.Add(_Fi_Olad)
        Columns.Add(_Fi_BadiAbohava)
        Columns.Add(_Fi_ToseaYafteh)
        Columns.Add(_Fi_TafavotTatbigh_J_1_B_Alef_T_12)
        Columns.Add(_Fi_RotbeBandi)
        Columns.Add(_Fi_TafavotTatbighSal90)
        Columns.Add(_Fi_TafavotTatbighKalanshahr)
        Columns.Add(_Fi_FogholadeHemayatGhazai)
        Columns.Add(_Fi_Tarmim)
        Columns.Add(_Last_Fi_Tadil)
        Columns.Add(_Last_Fi_BandYe)
        Columns.Add(_Max_Score_Tadil)
        Columns.Add(_Max_Score_BandYe)

        Columns.Add(_Per)

        ' The score columns come after Per, so an item's score is never adjacent to its amount.
        ' Code that walks columns by ordinal must pair amounts and scores by name instead.
        Columns.Add(_Score_Shoghl, GetType(Double))
        Columns.Add(_Score_FogholadeModiriat, GetType(Double))
        Columns.Add(_Score_Shaghel, GetType(Double))
        Columns.Add(_Score_FogholadeIsargari, GetType(Double))
        Columns.Add(_Score_FogholadeShoghl, GetType(Double))
        ' Score_FogholadeSakhtiKar is the one score column with no type, so it holds a string
        ' while its neighbours hold Double.
        Columns.Add(_Score_FogholadeSakhtiKar)
        Columns.Add(_Score_Shoghl_Herfei, GetType(Double))
        Columns.Add(_Score_Tadil, GetType(Double))
        Columns.Add(_Score_TafavotBandYe98, GetType(Double))
        Columns.Add(_Score_Olad, GetType(Double))
        Columns.Add(_Score_Aelemandi, GetType(Double))
        Columns.Add(_Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, GetType(Double))
        Columns.Add(_Score_FogholAdeNeshanhaiDolai, GetType(Double))
        Columns.Add(_Score_Tarmim, GetType(Double))
        ' Of Sum_Fi_All through Sum_Score_Tarmim, the _Header_ThreeYear SQL fills Sum_Fi_All,
        ' Sum_Score_All, Sum_Fi_Vige, Sum_Score_Vige and Sum_Score_Tarmim by alias. The remaining
        ' Sum_ columns here keep whatever callers write into them, or the default of 0.
        Columns.Add(_Sum_Fi_All, GetType(Double))
        Columns.Add(_Sum_Score_All, GetType(Double))
        Columns.Add(_Sum_Fi_Vige, GetType(Double))
        Columns.Add(_Sum_Score_Vige, GetType(Double))
        Columns.Add(_Sum_Score_Vige_Calc, GetType(Double))
        Columns.Add(_Sum_Score_Vige_Hokm, GetType(Double))
        Columns.Add(_Sum_Vige_Calc, GetType(Double))
        Columns.Add(_Sum_Vige_Hokm, GetType(Double))
        Columns.Add(_Sum_Score_Tarmim, GetType(Double))

        ' Zarib_Vige and Zarib_Year are the last two of 83 columns, at ordinals 81 and 82. A
        ' percentage such as 25.00 from the SQL fits the Double column without loss.
        Columns.Add(_Zarib_Vige, GetType(Double))
        ' Zarib_Year is an Integer column, although the SQL derives it by division.
        Columns.Add(_Zarib_Year, GetType(Integer))


        ' This loop runs after every column has been added, so each one gets a default of 0.
        ' Numeric columns start at 0, and string columns start at "0" rather than DBNull. Any
        ' column added after the loop gets no default.
        For Each col As DataColumn In Columns
            ' DefaultValue converts the Integer 0 to each column's DataType, giving 0.0 in Double
            ' columns. A default only fills values that a new row is not given, so a DBNull
            ' written explicitly stays DBNull.
            col.DefaultValue = 0
        Next
    End Sub
#End Region


#Region " Select_Tb_TafavotTatbigh_For_Col_88 "
    ''' <summary>
    ''' Builds only the column list of a SELECT for the given selection, with no SELECT keyword,
    ''' FROM or WHERE. Each case refers to its own table aliases, and the caller's FROM must supply
    ''' exactly those. Selections with no Case below (_Report_LastHokm_Estesnai, _LastHokm_Estesnai,
    ''' _BedehiKosor_All) return an empty string. _not_All_Item only affects _Last_Hokm and _None.
    ''' </summary>
    Public Shared Function _GetSqlCommand(_Var_Select As Selection, Optional _not_All_Item As Boolean = False) As String
        ' _Str_Sql is local and rebuilt on every call, so the function keeps no state between
        ' calls. Its only outside inputs are the global flag read in _Header_ThreeYear and the
        ' name lookups on clsGlobal in _ThreeYear.
        Dim _Str_Sql As String = String.Empty
        Select Case _Var_Select
            Case Selection._Header_ThreeYear

                ' _Header_ThreeYear reads employee fields through the alias Tab. NULL numbers
                ' become 0 and text codes become ''. The list starts without a comma and its last
                ' entry has no trailing comma, so it is complete as returned.
                _Str_Sql &= "coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Serial & ",0) as " & _Serial
                ' EmpID and EventCode fall back to the number 0, while SazPostCode and
                ' SazPostDescription fall back to the empty text ''. A missing post code and a
                ' missing employee therefore look different in the result.
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._EmpID & " ,0) as " & _EmpID
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._SazPostCode & " ,'') as " & _SazPostCode

                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._EventCode & " ,0) as " & _EventCode
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._SazPostDescription & " ,'') as " & _SazPostDescription

                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._RotbehShoghli & " ,0) as " & _RotbehShoghli
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Tabageh & " ,0) as " & _Tabageh
                ' StartDate falls back to 0 here, so in rows from this list a missing date can
                ' only be told apart by the value 0.
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._StartDate & " ,0) as " & _StartDate
                ' HokmNo and HokmDate are read by literal name, not through constants, and this
                ' DataTable has no column for them.
                _Str_Sql &= ",coalesce(  Tab.HokmNo ,'') as HokmNo"
                _Str_Sql &= ",coalesce(  Tab.HokmDate ,0) as HokmDate"
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._RasteType & " ,0) as " & _RasteType
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._EmployeeServiceType & " ,0) as " & _EmployeeServiceType
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._IsargarType & " ,0) as " & _IsargarType
                _Str_Sql &= ",coalesce(  Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._RotbehShoghliHerfe & " ,0) as " & _RotbehShoghliHerfe
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._ChildNo & " ,0) as " & _ChildNo
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Rotbe & " ,0) as " & _Rotbe

                ' Rank and Course are read from Tab in this list. _ThreeYear reads Course from
                ' Units.BreakCode, so the same output name needs different joins depending on the
                ' selection.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Rank & " ,0) as " & _Rank
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Course & " ,0) as " & _Course
                ' From here on, the list returns each amount next to its score where a score
                ' exists. Both are read from Tab and returned under their own names.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl & " ,0) as " & _Fi_Shoghl
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl & " ,0) as " & _Score_Shoghl

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl_Herfei & " ,0) as " & _Fi_Shoghl_Herfei
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl_Herfei & " ,0) as " & _Score_Shoghl_Herfei
                ' Fi_Shoghl_All is the two job items added with NULL read as 0. For example,
                ' 2,000,000 + 500,000 gives 2,500,000, and if Fi_Shoghl_Herfei is NULL the result
                ' is just Fi_Shoghl.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl & " ,0) + "
                _Str_Sql &= " coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl_Herfei & " ,0) as " & _Fi_Shoghl_All

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shaghel & " ,0) as " & _Fi_Shaghel
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shaghel & " ,0) as " & _Score_Shaghel

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeModiriat & " ,0) as " & _Fi_FogholadeModiriat
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeModiriat & " ,0) as " & _Score_FogholadeModiriat
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeSakhtiKar & " ,0) as " & _Fi_FogholadeSakhtiKar
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeSakhtiKar & " ,0) as " & _Score_FogholadeSakhtiKar

                ' Fi_TafavotTatbigh is returned here on its own and again as one of the five terms
                ' of Fi_TafavotTatbigh_All below, so the result carries both the single item and
                ' the total.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbigh & " ,0) as " & _Fi_TafavotTatbigh

                ' These three columns are selected only while the global flag is set, so any
                ' consumer of this list must cope with them being absent. They are unqualified, so
                ' the caller's FROM must expose each name from exactly one source.
                If ClsGlobal._Form580_TafavotTatbigh_By_FirstHokm88 = True Then
                    _Str_Sql &= ",coalesce( " & _Fi_TafavotTatbigh_88 & " ,0) as " & _Fi_TafavotTatbigh_88
                    _Str_Sql &= ",coalesce( " & _Fi_TafavotTatbighHedeaghlAfzayesh_88 & " ,0) as " & _Fi_TafavotTatbighHedeaghlAfzayesh_88
                    _Str_Sql &= ",coalesce( " & _Fi_AfzayeshJezeBBand11_88 & " ,0) as " & _Fi_AfzayeshJezeBBand11_88
                End If

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeIsargari & " ,0) as " & _Fi_FogholadeIsargari
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeIsargari & " ,0) as " & _Score_FogholadeIsargari

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeShoghl & " ,0) as " & _Fi_FogholadeShoghl
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeShoghl & " ,0) as " & _Score_FogholadeShoghl

                ' These three TafavotTatbigh items and Fi_AfzayeshJezeBBand11 are each returned
                ' singly before the same four are added, together with Fi_TafavotTatbigh, into
                ' Fi_TafavotTatbigh_All.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighHedeaghlAfzayesh & " ,0) as " & _Fi_TafavotTatbighHedeaghlAfzayesh
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighIsargaran & " ,0) as " & _Fi_TafavotTatbighIsargaran
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighModiriat & " ,0) as " & _Fi_TafavotTatbighModiriat

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_AfzayeshJezeBBand11 & " ,0) as " & _Fi_AfzayeshJezeBBand11

                ' Fi_TafavotTatbigh_All adds the five TafavotTatbigh-family items.
                ' Fi_TafavotTatbigh_Maghamat and the three 88 columns are selected on their own
                ' and are not part of this total.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbigh & " ,0) + "
                _Str_Sql &= "coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighHedeaghlAfzayesh & " ,0) + "
                _Str_Sql &= "coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighIsargaran & " ,0) + "
                _Str_Sql &= "coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighModiriat & " ,0) + "
                _Str_Sql &= "coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_AfzayeshJezeBBand11 & " ,0) as " & _Fi_TafavotTatbigh_All

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbigh_Maghamat & " ,0) as " & _Fi_TafavotTatbigh_Maghamat

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Vige & " ,0) as " & _Fi_Vige
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeIsargari51 & " ,0) as " & _Fi_FogholadeIsargari51
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_MabeoTefavoteT2BandZM87Isaragran & " ,0) as " & _Fi_MabeoTefavoteT2BandZM87Isaragran

                ' The Tadil amount and score here are the current values from Tab. Max_Fi_Tadil
                ' and Max_Score_Tadil near the end come from the separate last-Tadil source, so
                ' one row carries both kinds of value.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Tadil & " ,0) as " & _Fi_Tadil
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Tadil & " ,0) as " & _Score_Tadil

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_KhGang & " ,0) as " & _Fi_KhGang
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_KhGang & " ,0) as " & _Score_KhGang

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotBandYe98 & " ,0) as " & _Fi_TafavotBandYe98
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_TafavotBandYe98 & " ,0) as " & _Score_TafavotBandYe98

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Aelemandi & " ,0) as " & _Score_Aelemandi
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Aelemandi & " ,0) as " & _Fi_Aelemandi
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Olad & " ,0) as " & _Score_Olad
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Olad & " ,0) as " & _Fi_Olad

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_ToseaYafteh & " ,0) as " & _Fi_ToseaYafteh
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_BadiAbohava & " ,0) as " & _Fi_BadiAbohava

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 & " ,0) as " & _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 & " ,0) as " & _Score_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbigh_J_1_B_Alef_T_12 & " ,0) as " & _Fi_TafavotTatbigh_J_1_B_Alef_T_12

                ' Because _Fi_RotbeBandi holds "Fi_FogholadeRotbeBandi", this line produces
                ' "coalesce( Tab.Fi_FogholadeRotbeBandi ,0) as Fi_FogholadeRotbeBandi". The
                ' source, the alias and the DataTable column all use the value; only the
                ' constant's own name differs.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_RotbeBandi & " ,0) as " & _Fi_RotbeBandi
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_RotbeBandi & " ,0) as " & _Score_RotbeBandi

                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighSal90 & " ,0) as " & _Fi_TafavotTatbighSal90
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbighKalanshahr & " ,0) as " & _Fi_TafavotTatbighKalanshahr

                ' The HemayatGhazai score is returned beside its amount, but neither is added into
                ' Sum_Fi_All or Sum_Score_All.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeHemayatGhazai & " ,0) as " & _Fi_FogholadeHemayatGhazai
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeHemayatGhazai & " ,0) as " & _Score_FogholadeHemayatGhazai


                ' NeshanhaiDolai belongs to a group of nine items whose amount is in Sum_Fi_All
                ' and Sum_Fi_Vige and whose score is in Sum_Score_All, Sum_Score_Vige and
                ' Sum_Score_Tarmim. The other eight are Shoghl, Shoghl_Herfei, Shaghel,
                ' FogholadeModiriat, FogholadeSakhtiKar, FogholadeIsargari, FogholadeShoghl and
                ' KhGang. Editing how one of them is summed affects all five totals.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholAdeNeshanhaiDolai & " ,0) as " & _Fi_FogholAdeNeshanhaiDolai
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholAdeNeshanhaiDolai & " ,0) as " & _Score_FogholAdeNeshanhaiDolai

                ' Fi_Tarmim is in Sum_Fi_All but not in Sum_Fi_Vige. Score_Tarmim is in
                ' Sum_Score_All and Sum_Score_Tarmim, and takes the place of Score_Tadil and
                ' Score_TafavotBandYe98 only in the latter.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Tarmim & " ,0) as " & _Fi_Tarmim
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Tarmim & " ,0) as " & _Score_Tarmim
                ' Fi_HadeaghlDaryafti is the last of the plain Tab items. What follows reads from
                ' the Tb_Last sources and then builds the computed totals.
                _Str_Sql &= ",coalesce( Tab." & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_HadeaghlDaryafti & " ,0) as " & _Fi_HadeaghlDaryafti

                ' The last Tadil and BandYe values come from sources aliased by
                ' _TablesName_Last_Tadil and _TablesName_Last_BandYe, which the caller must join.
                ' An employee with no match there reads 0 through coalesce.
                _Str_Sql &= ",coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._TablesName_Last_Tadil & "." & _Last_Fi_Tadil & " ,0) as " & _Last_Fi_Tadil
                _Str_Sql &= ",coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._TablesName_Last_Tadil & "." & _Max_Score_Tadil & " ,0) as " & _Max_Score_Tadil

                _Str_Sql &= ",coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._TablesName_Last_BandYe & "." & _Last_Fi_BandYe & " ,0) as " & _Last_Fi_BandYe
                _Str_Sql &= ",coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._TablesName_Last_BandYe & "." & _Max_Score_BandYe & " ,0) as " & _Max_Score_BandYe
                ' Sum_Fi_All adds twenty-one items by unqualified name, so each name must resolve
                ' to one source in the caller's FROM. It includes Fi_Vige, Isargari51, Aelemandi,
                ' Olad, ToseaYafteh, BadiAbohava, RotbeBandi, Tarmim and the J_1_B_Alef_T_12
                ' difference. It leaves out the five items inside Fi_TafavotTatbigh_All, as well
                ' as Maghamat, Sal90, Kalanshahr, HemayatGhazai, KaheshNashiazAjraie and
                ' HadeaghlDaryafti. Every NULL counts as 0, so one missing item never blanks the
                ' total.
                _Str_Sql &= " , ( coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl_Herfei & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shaghel & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeModiriat & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeSakhtiKar & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeIsargari & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeShoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Vige & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeIsargari51 & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_MabeoTefavoteT2BandZM87Isaragran & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholAdeNeshanhaiDolai & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Tadil & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_KhGang & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotBandYe98 & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Aelemandi & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Olad & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_ToseaYafteh & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotTatbigh_J_1_B_Alef_T_12 & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_RotbeBandi & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Tarmim & " , 0) + "
                ' This append ends with a comma after the Sum_Fi_All alias because the
                ' Sum_Score_All expression that follows opens with a bare parenthesis. Removing
                ' either one breaks the list.
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_BadiAbohava & " , 0) ) as " & _Sum_Fi_All & ","
                ' Sum_Score_All adds fourteen scores, with NULL read as 0. Olad, Aelemandi and
                ' Tarmim scores count here but not in Sum_Score_Vige.
                _Str_Sql &= " ( coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl_Herfei & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shaghel & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeModiriat & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeSakhtiKar & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeIsargari & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeShoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Tadil & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_KhGang & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Olad & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Aelemandi & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholAdeNeshanhaiDolai & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Tarmim & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_TafavotBandYe98 & " , 0) ) "
                ' The As keyword is appended separately from its expression. The trailing space
                ' after the closing parenthesis on the previous append is what separates the two.
                _Str_Sql &= "As " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Sum_Score_All
                ' Sum_Fi_Vige is the twelve-item base that Zarib_Vige divides by. Fi_Vige itself
                ' is not in it. This item list must stay identical to the denominator of
                ' Zarib_Vige below, or Zarib_Vige stops equalling Fi_Vige / Sum_Fi_Vige × 100.
                _Str_Sql &= " , ( coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl_Herfei & " , 0) + "

                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shaghel & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeModiriat & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeSakhtiKar & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeIsargari & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeShoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_MabeoTefavoteT2BandZM87Isaragran & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholAdeNeshanhaiDolai & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Tadil & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_KhGang & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotBandYe98 & " , 0)"
                ' Sum_Fi_Vige is a subset of Sum_Fi_All. The difference is exactly the nine items
                ' Fi_Vige, Fi_FogholadeIsargari51, Aelemandi, Olad, ToseaYafteh, BadiAbohava, the
                ' J_1_B_Alef_T_12 difference, RotbeBandi and Tarmim, each with NULL read as 0.
                _Str_Sql &= ") as " & _Sum_Fi_Vige
                ' Sum_Score_Vige adds the scores of the Sum_Fi_Vige items.
                ' Fi_MabeoTefavoteT2BandZM87Isaragran has no score column, so there are eleven
                ' terms.
                _Str_Sql &= " ,( coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl_Herfei & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shaghel & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeModiriat & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeSakhtiKar & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeIsargari & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeShoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Tadil & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_KhGang & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholAdeNeshanhaiDolai & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_TafavotBandYe98 & " , 0) ) "
                _Str_Sql &= "As " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Sum_Score_Vige

                ' Sum_Score_Tarmim matches Sum_Score_Vige except that Score_Tarmim takes the place
                ' of Score_Tadil and Score_TafavotBandYe98, giving ten terms.
                _Str_Sql &= " ,( coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl_Herfei & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Shaghel & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeModiriat & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeSakhtiKar & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeIsargari & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholadeShoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_KhGang & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_FogholAdeNeshanhaiDolai & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Score_Tarmim & " , 0) ) "
                ' Worked case: with Score_Tadil 100, Score_TafavotBandYe98 30, Score_Tarmim 40 and
                ' every other score 0, Sum_Score_Vige is 130 and Sum_Score_Tarmim is 40.
                _Str_Sql &= "As " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Sum_Score_Tarmim


                ' Zarib_Vige is Fi_Vige as a percentage of the Sum_Fi_Vige items. The quotient is
                ' converted to numeric(18,2) before it is multiplied by 100, so the ratio is
                ' rounded to two decimals first and the result moves in whole percent steps. For
                ' example, 500,000 / 2,000,000 = 0.25 gives 25.00, and 123,456 / 1,000,000 =
                ' 0.123456 becomes 0.12 and then 12.00.
                _Str_Sql &= " ,convert(numeric(18,2),convert(numeric(18,2), coalesce( Fi_Vige , 0))"
                ' This sub-select has no FROM and returns the item sum only while Fi_Shoghl is
                ' nonzero. Otherwise it returns no row, coalesce turns that into a divisor of 1,
                ' and the result becomes Fi_Vige × 100 itself. For example, Fi_Vige 300 with
                ' Fi_Shoghl 0 gives 30,000.00.
                _Str_Sql &= " /convert(numeric(18,2), coalesce((Select  coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl_Herfei & " , 0) + "

                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shaghel & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeModiriat & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeSakhtiKar & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeIsargari & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholadeShoghl & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_MabeoTefavoteT2BandZM87Isaragran & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_FogholAdeNeshanhaiDolai & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Tadil & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_KhGang & " , 0) + "
                _Str_Sql &= "coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_TafavotBandYe98 & " , 0) "
                ' The condition tests Fi_Shoghl alone, not the whole sum. With Fi_Shoghl 0 the
                ' divisor falls back to 1 even if other items are nonzero; for example, Fi_Vige
                ' 200 with Fi_Shaghel 1,000 gives 200 / 1 = 200.00, then 20,000.00.
                _Str_Sql &= "where coalesce( " & ClsTbInputHokm_MatchBy_HokmRowKeshvarisView._Fi_Shoghl & " , 0) <> 0 ) "
                ' The three closing parentheses end, in order, the coalesce, the convert of the
                ' divisor and the outer convert around the quotient. That is why * 100 applies to
                ' the already rounded ratio.
                _Str_Sql &= ",1))) * 100 as " & _Zarib_Vige

                ' Zarib_Year is Fi_Shoghl divided by Score_Shoghl, for example 3,000,000 / 2,000 =
                ' 1,500. When Fi_Shoghl is 0, the sub-select returns no row, the divisor falls
                ' back to 1, and the result is 0. When Fi_Shoghl is nonzero, a NULL score also
                ' falls back to 1 and returns Fi_Shoghl unchanged. A score of 0 there is a
                ' division by zero, so Score_Shoghl must be nonzero wherever Fi_Shoghl is.
                _Str_Sql &= " , coalesce( " & _Fi_Shoghl & " , 0) / "
                ' The precision of this quotient follows the SQL types of the two columns. If both
                ' are integer types, SQL Server drops the remainder, so 3,000,001 / 2,000 gives
                ' 1,500; decimal types keep the fraction.
                _Str_Sql &= " coalesce( (Select " & _Score_Shoghl & " where " & _Fi_Shoghl & "<>0) , 1) as " & _Zarib_Year

            ' In _ThreeYear every entry ends with a comma, including the last. The returned text
            ' therefore always ends in a comma, and the caller must append at least one more
            ' column before FROM.
            Case Selection._ThreeYear

                ' Serial, EmpID, SazPostCode and EventCode come straight from HokmKeshvaries with
                ' no coalesce, so a NULL in the source stays NULL in the result.
                _Str_Sql &= "HokmKeshvaries." & _Serial & ","
                _Str_Sql &= "HokmKeshvaries." & _EmpID & ","
                _Str_Sql &= "HokmKeshvaries." & _SazPostCode & ","

                _Str_Sql &= "HokmKeshvaries." & _EventCode & ","

                ' The description comes from a correlated sub-select. SazPosts may hold at most
                ' one row per SazPostCode, or the query fails at run time. An unknown code yields
                ' NULL.
                _Str_Sql &= " ( select Description from  SazPosts where SazPostCode = HokmKeshvaries." & _SazPostCode & ") as " & _SazPostDescription & " ,"

                _Str_Sql &= "coalesce( HokmKeshvaries." & _RotbehShoghli & " , 0 ) as " & _RotbehShoghli & ","
                _Str_Sql &= "coalesce( HokmKeshvaries." & _Tabageh & " , 0 ) as " & _Tabageh & ","
                ' StartDate is the one field among the coded ones here that is not coalesced. A
                ' missing start date arrives as NULL, whereas _Header_ThreeYear turns it into 0.
                _Str_Sql &= "HokmKeshvaries." & _StartDate & ","
                _Str_Sql &= "coalesce( HokmKeshvaries." & _RasteType & " ,  0 ) as " & _RasteType & ","
                _Str_Sql &= "coalesce( HokmKeshvaries." & _EmployeeServiceType & " ,  0 ) as " & _EmployeeServiceType & ","
                _Str_Sql &= "coalesce( HokmKeshvaries." & _IsargarType & " ,  0 ) as " & _IsargarType & ","
                _Str_Sql &= "coalesce( HokmKeshvaries." & _RotbehShoghliHerfe & " ,  0 ) as " & _RotbehShoghliHerfe & ","
                _Str_Sql &= "coalesce( HokmKeshvaries." & _Rotbe & " ,  0 ) as " & _Rotbe & ","
                _Str_Sql &= "coalesce( HokmKeshvaries." & _Rank & " ,  0 ) as " & _Rank & ","
                ' Course is taken from Units.BreakCode rather than from HokmKeshvaries, so Units
                ' must be joined in the caller's FROM.
                _Str_Sql &= "coalesce( Units.BreakCode ,  0 ) as " & _Course & ","

                _Str_Sql &= "coalesce(HokmKeshvaries." & _ChildNo & ",0) as " & _ChildNo & ","

                ' HokmNo falls back to '' and HokmDate to 0. _Last_Hokm, _None and both HokmRasmi
                ' lists return IssueDate instead of HokmDate.
                _Str_Sql &= "coalesce( HokmKeshvaries.HokmNo ,'') as HokmNo,"
                _Str_Sql &= "coalesce( HokmKeshvaries.HokmDate ,0) as HokmDate,"

                ' Each pay item is read from its own joined source. The source alias and the
                ' output names (Fi and Score) come from clsGlobal by pay code. The caller must
                ' join every pay item under the alias that _GetNamesItem_For_Position returns for
                ' "TablesName". An item with no joined row reads 0 for both amount and score.
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShoghl), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShoghl), "Fi", False) & ","

                ' The score name is looked up with the key _Score, whose value is "Score", while
                ' the amount uses the literal "Fi". Changing the _Score value would change the key
                ' passed to clsGlobal for every score in this list.
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShoghl), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShoghl), _Score, False) & ","

                ' Each item follows the same pattern: lookups keyed by one CodePardakht member
                ' give the alias to read from, the amount name and the score name.
                ' _GetPosition_For_CodePardakht_All is called again inside each of the four
                ' lookups per item.
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Shoghl_Herfei), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Shoghl_Herfei), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Shoghl_Herfei), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Shoghl_Herfei), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShaghel), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShaghel), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShaghel), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HaghShaghel), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeModiriat), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeModiriat), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeModiriat), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeModiriat), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeSakhtiKar), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeSakhtiKar), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeSakhtiKar), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeSakhtiKar), _Score, False) & ","

                ' TafavotTatbigh and its Hedeaghl, AfzayeshJezeBBand11, Isargaran and Modiriat
                ' relatives are returned as separate columns here. Unlike _Header_ThreeYear, this
                ' list builds no combined total from them.
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbigh), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbigh), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbigh), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbigh), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeIsargari), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeIsargari), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeIsargari), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeIsargari), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeShoghl), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeShoghl), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeShoghl), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeShoghl), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh), _Score, False) & ","


                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AfzayeshJezeBBand11), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AfzayeshJezeBBand11), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AfzayeshJezeBBand11), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AfzayeshJezeBBand11), _Score, False) & ","


                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighIsargaran), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighIsargaran), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighIsargaran), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighIsargaran), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighModiriat), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighModiriat), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighModiriat), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighModiriat), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighMaghamat), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighMaghamat), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighMaghamat), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighMaghamat), _Score, False) & ","

                ' FogholAdeVizheh is the CodePardakht member here, and the output name comes from
                ' clsGlobal. Nothing in this file ties that name to the _Fi_Vige constant.
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeVizheh), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeVizheh), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeVizheh), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeVizheh), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeIsargariMade51), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeIsargariMade51), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeIsargariMade51), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeIsargariMade51), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tadil), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tadil), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tadil), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tadil), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KhadamatDarManateghJangZadeh), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KhadamatDarManateghJangZadeh), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KhadamatDarManateghJangZadeh), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KhadamatDarManateghJangZadeh), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotBandYe98), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotBandYe98), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotBandYe98), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotBandYe98), _Score, False) & ","

                ' AeleMandi and olad are written with their own casing. VB resolves member names
                ' without regard to case, so the spelling of the case does not matter.
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AeleMandi), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AeleMandi), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AeleMandi), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.AeleMandi), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.olad), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.olad), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.olad), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.olad), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HadeaghlDaryafti), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HadeaghlDaryafti), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HadeaghlDaryafti), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.HadeaghlDaryafti), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeNeshanhaiDolai), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeNeshanhaiDolai), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeNeshanhaiDolai), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholAdeNeshanhaiDolai), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeRotbeBandi), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeRotbeBandi), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeRotbeBandi), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeRotbeBandi), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighSal90), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighSal90), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighSal90), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighSal90), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighKalanShahr), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighKalanShahr), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighKalanShahr), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.TafavotTatbighKalanShahr), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeHemayatGhazai), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeHemayatGhazai), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeHemayatGhazai), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.FogholadeHemayatGhazai), _Score, False) & ","

                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tarmim), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tarmim), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tarmim), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.Tarmim), _Score, False) & ","

                ' To add a pay item, copy one amount and score pair and change the CodePardakht
                ' member in all four lookups. A lookup left on the old member returns that other
                ' item's alias or name.
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400), "TablesName", False) & ".FirstPayment , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400), "Fi", False) & ","
                _Str_Sql &= "coalesce( " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400), "TablesName", False) & ".Score , 0 ) as " & clsGlobal._GetNamesItem_For_Position(clsGlobal._GetPosition_For_CodePardakht_All(clsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400), _Score, False) & ","

            ' In _Last_Hokm the HokmKeshvaries columns are returned without coalesce, so NULLs
            ' reach the caller as NULL. _ThreeYear maps them to 0 instead.
            Case Selection._Last_Hokm

                ' _Last_Hokm returns the HokmKeshvaries fields as they are and adds three
                ' description sub-selects, on SazPosts, JobBranchs and Majors. Each sub-select may
                ' match at most one row for its code.
                _Str_Sql &= "HokmKeshvaries." & _Serial & ","
                _Str_Sql &= "HokmKeshvaries." & _EmpID & ","
                ' No comma is appended here because the next piece opens with " , " itself.
                _Str_Sql &= "HokmKeshvaries." & _SazPostCode

                _Str_Sql &= " , ( select Description from  SazPosts where SazPostCode = HokmKeshvaries." & _SazPostCode & ") as " & _SazPostDescription & " ,"

                _Str_Sql &= "HokmKeshvaries." & _RotbehShoghli & ","
                _Str_Sql &= "HokmKeshvaries." & _RotbehShoghliHerfe & ","
                _Str_Sql &= "HokmKeshvaries." & _Rotbe & ","
                _Str_Sql &= "HokmKeshvaries." & _Rank & ","
                _Str_Sql &= "HokmKeshvaries." & _Tabageh & ","
                _Str_Sql &= "HokmKeshvaries." & _StartDate & ","

                _Str_Sql &= "HokmKeshvaries.HokmNo,"
                _Str_Sql &= "HokmKeshvaries.IssueDate,"
                _Str_Sql &= "HokmKeshvaries." & _RasteType & ","
                _Str_Sql &= "HokmKeshvaries." & _EmployeeServiceType & ","
                _Str_Sql &= "HokmKeshvaries." & _IsargarType & ","

                ' EducationDocCode, MainJobBranchCode and EducationMajorCode are written as
                ' literals. This list and _None return both EducationMajorCode and its
                ' description, while _HokmRasmi_Keshvaries uses that code only inside its
                ' sub-select.
                _Str_Sql &= "HokmKeshvaries.EducationDocCode,"
                _Str_Sql &= "HokmKeshvaries." & _MarriageStatus & ","

                _Str_Sql &= "HokmKeshvaries.MainJobBranchCode,"
                _Str_Sql &= " ( select Description from  JobBranchs where JobBranchCode = HokmKeshvaries.MainJobBranchCode) as " & _MainJobBranchDescription & " ,"
                _Str_Sql &= "HokmKeshvaries.EducationMajorCode,"
                ' EducationMajorCode is unqualified here, so it must resolve to exactly one source
                ' in the caller's FROM.
                _Str_Sql &= "( select [Description] From Majors where MajorCode = EducationMajorCode ) as EducationMajorDescription,"

                ' EventCode ends the fixed part with a trailing comma. That comma either separates
                ' it from the pay-row columns or is removed in the Else branch below.
                _Str_Sql &= "HokmKeshvaries." & _EventCode & ","

                ' When pay rows are wanted, the caller must join HokmRowKeshvaris, whose code,
                ' score and amount come back as CodePardakht, ScoreNew and FiNew. The list then
                ' ends without a trailing comma.
                If _not_All_Item = False Then
                    ' The pay-row columns come back as CodePardakht, ScoreNew and FiNew, not as
                    ' CodePayID, Score and FirstPayment. They therefore do not fill the DataTable
                    ' columns of those names.
                    _Str_Sql &= "HokmRowKeshvaris.CodePayID As CodePardakht,"
                    _Str_Sql &= "HokmRowKeshvaris.Score As ScoreNew,"
                    _Str_Sql &= "HokmRowKeshvaris.FirstPayment As FiNew"
                Else
                    ' Remove drops exactly one character. That is only right while the entry just
                    ' before ends in a comma; if a new last entry lacks one, its own final
                    ' character is cut off.
                    _Str_Sql = _Str_Sql.Remove(_Str_Sql.Length - 1, 1)
                End If

            ' In _None each field comes from HokmKeshvaries74 and falls back to HokmKeshvaries75
            ' when that is NULL. The numbers are concatenated into the alias text, so both aliases
            ' must exist in the caller's FROM.
            Case Selection._None

                ' Assigning with = starts the text afresh, which gives the same result because
                ' _Str_Sql is empty on entry. The & operator turns 74 into "74", so these two
                ' appends produce " coalesce( HokmKeshvaries74.Serial,HokmKeshvaries75.Serial ) as
                ' Serial,".
                _Str_Sql = " coalesce( HokmKeshvaries" &
                            74 & "." & _Serial & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _Serial & " ) as " & _Serial & ","

                ' The fallback is decided field by field, not row by row. If HokmKeshvaries74 has
                ' an EmpID but a NULL SazPostCode, the output row takes EmpID from 74 and
                ' SazPostCode from 75.
                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _EmpID & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _EmpID & " ) as " & _EmpID & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _SazPostCode & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _SazPostCode & " )  as " & _SazPostCode & ","

                ' The lookup key repeats the same coalesce, so the description always matches
                ' whichever source supplied SazPostCode.
                _Str_Sql &= "  ( select Description from  SazPosts where SazPostCode = "

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _SazPostCode & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _SazPostCode & ")) as " & _SazPostDescription & " ,"

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _RotbehShoghli & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _RotbehShoghli & " ) as " & _RotbehShoghli & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _RotbehShoghliHerfe & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _RotbehShoghliHerfe & " ) as " & _RotbehShoghliHerfe & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _Rotbe & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _Rotbe & " ) as " & _Rotbe & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _Rank & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _Rank & " ) as " & _Rank & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _Tabageh & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _Tabageh & " ) as " & _Tabageh & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _StartDate & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _StartDate & " ) as " & _StartDate & ","

                ' HokmNo, IssueDate, EducationDocCode, MainJobBranchCode and EducationMajorCode
                ' are literal names, written once for each alias. Each one therefore appears twice
                ' within this case.
                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & ".HokmNo,"
                _Str_Sql &= "HokmKeshvaries" &
                   75 & ".HokmNo ) as HokmNo,"

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & ".IssueDate,"
                _Str_Sql &= "HokmKeshvaries" &
                   75 & ".IssueDate ) as IssueDate,"

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _RasteType & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _RasteType & " ) as " & _RasteType & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _EmployeeServiceType & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _EmployeeServiceType & " ) as " & _EmployeeServiceType & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _IsargarType & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _IsargarType & " ) as " & _IsargarType & ","

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & ".EducationDocCode,"
                _Str_Sql &= "HokmKeshvaries" &
                   75 & ".EducationDocCode ) as EducationDocCode,"

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _MarriageStatus & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _MarriageStatus & " ) as " & _MarriageStatus & ","


                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & ".MainJobBranchCode,"
                _Str_Sql &= "HokmKeshvaries" &
                   75 & ".MainJobBranchCode )  as MainJobBranchCode ,"

                ' As with SazPostCode, the key repeats the coalesce so the description follows the
                ' source that supplied MainJobBranchCode.
                _Str_Sql &= " ( select Description from  JobBranchs where JobBranchCode = "

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & ".MainJobBranchCode,"
                _Str_Sql &= "HokmKeshvaries" &
                   75 & ".MainJobBranchCode ))  as " & _MainJobBranchDescription & " ,"

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & ".EducationMajorCode,"
                _Str_Sql &= "HokmKeshvaries" &
                   75 & ".EducationMajorCode )  as EducationMajorCode ,"

                ' The Majors key repeats the EducationMajorCode coalesce, so the description
                ' always belongs to whichever source supplied the code returned just before it.
                _Str_Sql &= " ( select Description from  Majors where MajorCode = "

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & ".EducationMajorCode,"
                _Str_Sql &= "HokmKeshvaries" &
                   75 & ".EducationMajorCode ))  as " & _EducationMajorDescription & " ,"

                _Str_Sql &= " coalesce( HokmKeshvaries" &
                           74 & "." & _EventCode & ","
                _Str_Sql &= "HokmKeshvaries" &
                   75 & "." & _EventCode & " ) as " & _EventCode & ","

                ' As in _Last_Hokm, this either ends the list with the three HokmRowKeshvaris
                ' columns or drops the trailing comma after EventCode. The result has no trailing
                ' comma in either branch.
                If _not_All_Item = False Then
                    _Str_Sql &= "HokmRowKeshvaris.CodePayID As CodePardakht,"
                    _Str_Sql &= "HokmRowKeshvaris.Score  As ScoreNew,"
                    _Str_Sql &= "HokmRowKeshvaris.FirstPayment As FiNew"
                Else
                    ' As in _Last_Hokm, this drops the trailing comma left by the EventCode entry.
                    ' It is only correct while that entry ends in a comma.
                    _Str_Sql = _Str_Sql.Remove(_Str_Sql.Length - 1, 1)
                End If

            ' _HokmRasmi_Keshvaries returns a complete list of twenty-one columns, with no leading
            ' or trailing comma. It reads HokmKeshvaries only, apart from the three description
            ' sub-selects.
            Case Selection._HokmRasmi_Keshvaries

                ' Positions 1 to 10 of this list are Serial, EmpID, SazPostCode,
                ' SazPostDescription, RotbehShoghli, RotbehShoghliHerfe, Rotbe, Rank, Tabageh and
                ' StartDate. _HokmRasmi_Hamahangs has to keep the same order.
                _Str_Sql = "HokmKeshvaries." & _Serial
                _Str_Sql &= ",HokmKeshvaries." & _EmpID
                _Str_Sql &= ",HokmKeshvaries." & _SazPostCode
                _Str_Sql &= ",( select Description from  SazPosts where SazPostCode = "
                _Str_Sql &= "HokmKeshvaries." & _SazPostCode & ") as " & _SazPostDescription
                _Str_Sql &= ",HokmKeshvaries." & _RotbehShoghli
                _Str_Sql &= ",HokmKeshvaries." & _RotbehShoghliHerfe
                _Str_Sql &= ",HokmKeshvaries." & _Rotbe
                _Str_Sql &= ",HokmKeshvaries." & _Rank
                _Str_Sql &= ",HokmKeshvaries." & _Tabageh
                _Str_Sql &= ",HokmKeshvaries." & _StartDate

                ' Positions 11 to 17 are HokmNo, IssueDate, RasteType, EmployeeServiceType,
                ' IsargarType, EducationDocCode and MarriageStatus.
                _Str_Sql &= ",HokmKeshvaries.HokmNo"
                _Str_Sql &= ",HokmKeshvaries.IssueDate"
                _Str_Sql &= ",HokmKeshvaries." & _RasteType
                _Str_Sql &= ",HokmKeshvaries." & _EmployeeServiceType
                _Str_Sql &= ",HokmKeshvaries." & _IsargarType
                _Str_Sql &= ",HokmKeshvaries.EducationDocCode"
                _Str_Sql &= ",HokmKeshvaries." & _MarriageStatus

                ' Positions 18 to 21 are MainJobBranchCode, MainJobBranchDescription,
                ' EducationMajorDescription and EventCode.
                _Str_Sql &= ",HokmKeshvaries.MainJobBranchCode"
                _Str_Sql &= ",( select Description from  JobBranchs where JobBranchCode = "
                _Str_Sql &= "HokmKeshvaries.MainJobBranchCode ) as " & _MainJobBranchDescription
                _Str_Sql &= ",( select Description from  Majors where MajorCode = "
                ' EducationMajorCode is read only as the Majors key here. The list returns the
                ' description but not the code itself.
                _Str_Sql &= "HokmKeshvaries.EducationMajorCode ) as " & _EducationMajorDescription
                _Str_Sql &= ",HokmKeshvaries." & _EventCode

            ' These are the same twenty-one positions as _HokmRasmi_Keshvaries, with a constant 0
            ' where HokmHamahangs has no such field. A consumer that matches columns by position
            ' lines up. One that matches by name sees RotbeKarshenas, Gorooh and RastehType
            ' instead of RotbehShoghli, Tabageh and RasteType.
            Case Selection._HokmRasmi_Hamahangs

                _Str_Sql = "HokmHamahangs." & _Serial
                ' EmpID, SazPostCode, EventCode and the other names in this case are written as
                ' literals, not through the constants used in the Keshvaries case. Their values
                ' are currently the same text.
                _Str_Sql &= ",HokmHamahangs.EmpID"
                _Str_Sql &= ",HokmHamahangs.SazPostCode"
                _Str_Sql &= ",( select Description from  SazPosts where SazPostCode = "
                _Str_Sql &= "HokmHamahangs.SazPostCode) as SazPostDescription"
                ' RotbeKarshenas takes position 5, where the Keshvaries list has RotbehShoghli.
                _Str_Sql &= ",HokmHamahangs.RotbeKarshenas"
                ' These three constant columns keep positions 6 to 8 under the same output names
                ' as the Keshvaries list, and each is 0 on every row.
                _Str_Sql &= ",0 as RotbehShoghliHerfe"
                _Str_Sql &= ",0 as Rotbe"
                _Str_Sql &= ",0 as Rank"
                ' Gorooh takes position 9 in place of Tabageh, and RastehType below takes position
                ' 13 in place of RasteType.
                _Str_Sql &= ",HokmHamahangs.Gorooh"
                _Str_Sql &= ",HokmHamahangs.StartDate"

                _Str_Sql &= ",HokmHamahangs.HokmNo"
                _Str_Sql &= ",HokmHamahangs.IssueDate"
                _Str_Sql &= ",HokmHamahangs.RastehType"
                _Str_Sql &= ",HokmHamahangs.EmployeeServiceType"
                _Str_Sql &= ",HokmHamahangs.IsargarType"
                _Str_Sql &= ",HokmHamahangs.EducationDocCode"
                _Str_Sql &= ",HokmHamahangs.MarriageStatus"

                _Str_Sql &= ",HokmHamahangs.MainJobBranchCode"
                _Str_Sql &= ",( select Description from  JobBranchs where JobBranchCode = "
                _Str_Sql &= "HokmHamahangs.MainJobBranchCode ) as MainJobBranchDescription"
                _Str_Sql &= ",( select Description from  Majors where MajorCode = "
                ' As in the Keshvaries case, EducationMajorCode serves only as the lookup key and
                ' is not returned.
                _Str_Sql &= "HokmHamahangs.EducationMajorCode ) as EducationMajorDescription"
                _Str_Sql &= ",HokmHamahangs.EventCode"

        End Select
        ' Every path returns a string and none of them throws. The caller places it after SELECT
        ' and must run it where every referenced table and alias exists.
        Return _Str_Sql
    End Function
#End Region

    ''' <summary>
    ''' Plain holder for one decree row's values. Every field starts at 0; _Score is Double and the
    ''' rest are Long.
    ''' </summary>
    Public Class InfoTable
#Region "Property_Table"

        ''' <summary>
        ''' InfoTable fields are Long, while the matching DataTable columns are String or Double.
        ''' For example, _FirstPayment is Long here but the FirstPayment column holds strings, so
        ''' under Option Strict On any copy between them needs an explicit conversion.
        ''' </summary>
        Public _EmpID As Long = 0
        Public _Serial As Long = 0
        Public _CodePayID As Long = 0

        Public _FirstPayment As Long = 0
        ''' <summary>
        ''' _Score is the only Double field, matching Double score columns such as Score_Shoghl
        ''' rather than the untyped Score column.
        ''' </summary>
        Public _Score As Double = 0
        Public _StartDate As Long = 0
        Public _EndDate As Long = 0
        Public _EmployeeServiceType As Long = 0
        Public _RasteType As Long = 0
        Public _IsargarType As Long = 0
        Public _RotbehShoghli As Long = 0
        Public _Tabageh As Long = 0
        Public _ActionType As Long = 0
        Public _SazPostCode As Long = 0
        Public _RotbehShoghliHerfe As Long = 0
        Public _Rotbe As Long = 0
        Public _Rank As Long = 0
#End Region
        ''' <summary>
        ''' With no assignment this stays at Selection._None, the enum member whose value is 0.
        ''' </summary>
        Public _selection As Selection

    End Class
    ''' <summary>
    ''' Values run from 0 to 8. _Report_LastHokm_Estesnai, _LastHokm_Estesnai and _BedehiKosor_All
    ''' have no Case in _GetSqlCommand, which returns an empty string for them.
    ''' </summary>
    Public Enum Selection
        ''' <summary>
        ''' Every member has an explicit value, so Case matching and any stored or compared number
        ''' stay the same if the members are reordered.
        ''' </summary>
        _None = 0
        _ThreeYear = 1
        _Last_Hokm = 2
        _HokmRasmi_Keshvaries = 3
        _Header_ThreeYear = 4
        _Report_LastHokm_Estesnai = 5
        _LastHokm_Estesnai = 6
        _BedehiKosor_All = 7
        ''' <summary>
        ''' _HokmRasmi_Hamahangs has the value 8, above the three values that have no Case. Case
        ''' blocks match by value, so their order in _GetSqlCommand does not follow these numbers.
        ''' </summary>
        _HokmRasmi_Hamahangs = 8
    End Enum
End Class
