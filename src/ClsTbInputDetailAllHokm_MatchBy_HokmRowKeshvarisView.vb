''' <summary>
''' Defines a DataTable with per-record amount (Fi) and score columns, and builds the SQL column
''' list that fills it. _GetSqlCommand returns only a comma-separated select list; the caller
''' supplies SELECT, FROM and any joins. The list takes one of four shapes, chosen by the header
''' flag and the current database type, and can add ratio and report-debt columns. The constructor
''' calls _BuildTable, which creates fixed columns plus one Fi (Long) and one Score (Double) column
''' per payment position, walking the same position range as the SQL loops so the query's aliases
''' match the table. The string constants name those columns, and the nested InfoTable holds one
''' record's values and update flags.
''' </summary>
Public Class ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView
    Inherits DataTable
    ''' <summary>
    ''' The name _BuildTable assigns to this DataTable through TableName.
    ''' </summary>
    Public Const _TablesName As String = "TbInputDetailAllHokm_MatchBy_HokmRowKeshvaris"

    ''' <summary>
    ''' Members take implicit values 0 through 8 in declaration order, with _None as 0, which is
    ''' also the default of InfoTable._selection. Inserting a member in the middle renumbers every
    ''' member after it, which changes any integer value stored or compared elsewhere.
    ''' </summary>
    Public Enum Selection
        _None
        _ThreeYear
        _Last_Hokm
        _HokmRasmi_Keshvaries
        _Header_ThreeYear
        _Report_LastHokm_Estesnai
        _LastHokm_Estesnai
        _BedehiKosor_All
        _HokmRasmi_Hamahangs
    End Enum

    ''' <summary>
    ''' These names match the Tb_Last_Tadil and Tb_Last_TafavotBandYe98 prefixes that the
    ''' non-network, non-header select list uses to qualify columns, so the statement built around
    ''' that list must expose sources under exactly these names.
    ''' </summary>
    Public Const _TablesName_Last_Tadil As String = "Tb_Last_Tadil"
    Public Const _TablesName_Last_TafavotBandYe98 As String = "Tb_Last_TafavotBandYe98"

    ''' <summary>
    ''' Returns only the select list. It starts with the Serial column and has no SELECT keyword or
    ''' FROM clause. _Var_Header chooses between computed header columns and renamed raw columns,
    ''' and the database type chooses a variant inside each. _var_For_Report adds three debt
    ''' columns, but only in the header variants. _var_ignore_formul_ZaribVige is read only in the
    ''' header variant for non-network databases, where it replaces the three ratio formulas with
    ''' constant zeros.
    ''' </summary>
    Public Shared Function _GetSqlCommand(_Var_Header As Boolean, Optional _var_ignore_formul_ZaribVige As Boolean = False,
                                          Optional _var_For_Report As Boolean = False) As String
        ' Every branch appends to this string and each one begins with a Serial column, so the
        ' result is never empty.
        Dim _Sql As String = String.Empty
        If _Var_Header = True Then
            ' Both Network and Local_SqlExperss take this branch; any other _TypeDataBase value
            ' falls to the Else at the same level.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' _Serial is the class constant "Serial". It is the first column, so it carries no
                ' leading comma; every later piece starts with one.
                _Sql += _Serial

                _Sql += "," + "ID_TbPrs"

                ' The fallback is the text "1" followed by the region number, not a sum. With
                ' CInt(_CurrentMantaghe) = 4 the SQL reads Coalesce(_Calc,14), so rows whose _Calc
                ' is NULL get 14.
                _Sql += "," + "Coalesce(_Calc,1" + CInt(_CurrentMantaghe).ToString + ") as _Calc"
                ' Reformats a numeric date by taking characters 1-4, 5-6 and 7-8 of its text and
                ' joining them with _Dt_Seplator. For 12345678 with a separator of "-", StartDate
                ' becomes "1234-56-78". A shorter value gives shorter or empty parts, and under
                ' SQL Server's default null concatenation a NULL StartDate gives NULL.
                _Sql += "," + "substring(convert(nvarchar(10),StartDate),1,4)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),StartDate),5,2)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),StartDate),7,2) as StartDate"

                ' Same slicing for EndDate, so both date columns reach the table as text with the
                ' separator inserted.
                _Sql += "," + "substring(convert(nvarchar(10),EndDate),1,4)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),EndDate),5,2)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),EndDate),7,2) as EndDate"
                _Sql += "," + "DtEjra"
                ' Per is forced to a whole number and NULL becomes 0, so this column never arrives
                ' as NULL in this variant.
                _Sql += "," + "convert(numeric(18,0),Coalesce(Per,0)) as Per"
                _Sql += "," + "EmpID"
                _Sql += "," + "SazPostDescription"
                _Sql += "," + "EventCode"
                _Sql += "," + "SazPostCode"
                _Sql += "," + "RotbehShoghli"
                _Sql += "," + "PerfectTalent"
                _Sql += "," + "Tabageh"
                _Sql += "," + "RasteType"
                _Sql += "," + "EmployeeServiceType"
                _Sql += "," + "IsargarType"
                _Sql += "," + "RotbehShoghliHerfe"
                _Sql += "," + "Rotbe"
                _Sql += "," + "Rank"
                ' Replaces the stored Course code with one of three category codes through nested
                ' coalesce. A FROM-less subselect returns the _Course_Ranandegi value only when
                ' Course is in this first list; otherwise it returns NULL and evaluation moves to
                ' the second coalesce argument. The numbers come from the ClsCourse._Course enum,
                ' so reordering that enum changes which stored codes match.
                _Sql += ", coalesce((Select " + CInt(ClsTbInputDetailCourse_MatchByHokmCodeView.Selection._Course_Ranandegi).ToString + " where Course in ("
                _Sql += CInt(ClsCourse._Course.OstadPaye).ToString
                _Sql += "," + CInt(ClsCourse._Course.UniversityT).ToString
                _Sql += "," + CInt(ClsCourse._Course.Zabet_TMSB).ToString
                _Sql += "," + CInt(ClsCourse._Course.Marakez_Amozesh).ToString
                _Sql += "," + CInt(ClsCourse._Course.Farmandehi).ToString
                _Sql += "," + CInt(ClsCourse._Course.Serbazi_RanandegiSBF).ToString
                _Sql += "," + CInt(ClsCourse._Course.Ranandegi_T12_).ToString + "))"
                ' Second test, reached only when the first list did not match. It returns the
                ' _Course_HokmatGhaei value for codes in this list, else NULL.
                _Sql += " , coalesce((Select " + CInt(ClsTbInputDetailCourse_MatchByHokmCodeView.Selection._Course_HokmatGhaei).ToString + " where Course in ("
                _Sql += CInt(ClsCourse._Course.DipolmV).ToString
                _Sql += "," + CInt(ClsCourse._Course.Fogh_DipolmBorokrat).ToString
                _Sql += "," + CInt(ClsCourse._Course.SayerMadarek).ToString
                _Sql += "," + CInt(ClsCourse._Course.Zabet_Shahrbani).ToString
                _Sql += "," + CInt(ClsCourse._Course.Fogh_TMSB).ToString
                _Sql += "," + CInt(ClsCourse._Course.Ostvar).ToString
                _Sql += "," + CInt(ClsCourse._Course.Mirza).ToString
                _Sql += "," + CInt(ClsCourse._Course.Ofitzar).ToString
                _Sql += "," + CInt(ClsCourse._Course.BarnameNevisY2).ToString
                _Sql += "," + CInt(ClsCourse._Course.MoshavereY1).ToString
                _Sql += "," + CInt(ClsCourse._Course.ZamR).ToString
                _Sql += "," + CInt(ClsCourse._Course.CheatTashkiliT).ToString
                _Sql += "," + CInt(ClsCourse._Course.MoteferkeSazmani).ToString
                _Sql += "," + CInt(ClsCourse._Course.Karshenas_PayeB).ToString
                _Sql += "," + CInt(ClsCourse._Course.KarshenasAMali_BarAvordh).ToString
                _Sql += "," + CInt(ClsCourse._Course.MoavenModir).ToString
                _Sql += "," + CInt(ClsCourse._Course.HeyatMoshavereMali_MoshavereMali).ToString
                _Sql += "," + CInt(ClsCourse._Course.NazerMali).ToString + "))"
                ' Final fallback: any Course in neither list, NULL included, maps to
                ' _Course_Other. The two closing parentheses end the inner and outer coalesce
                ' before the alias.
                _Sql += "," + CInt(ClsTbInputDetailCourse_MatchByHokmCodeView.Selection._Course_Other).ToString + ")) as Course"
                _Sql += "," + "ChildNo"
                ' Each year, month and day part defaults to 0, so later arithmetic on these parts
                ' does not propagate NULL.
                _Sql += "," + "Coalesce(YearGov,0) as YearGov"
                _Sql += "," + "Coalesce(MonthGov,0) as MonthGov"
                _Sql += "," + "Coalesce(DayGov,0) as DayGov"
                _Sql += "," + "Coalesce(YearErfaghi,0) as YearErfaghi"
                _Sql += "," + "Coalesce(MonthErfaghi,0) as MonthErfaghi"
                _Sql += "," + "Coalesce(DayErfaghi,0) as DayErfaghi"
                _Sql += "," + "Coalesce(Yearbaz,0) as Yearbaz"
                _Sql += "," + "Coalesce(Monthbaz,0) as Monthbaz"
                _Sql += "," + "Coalesce(Daybaz,0) as Daybaz"
                _Sql += "," + "NoSodor"
                _Sql += "," + "DtSodor"
                _Sql += "," + "MainJobBranchDescription"
                _Sql += "," + "EducationMajorDescription"
                _Sql += "," + "Madrak"

                ' Starts as " 0 " so the sum stays valid SQL even when no position qualifies. Each
                ' qualifying Fi column is appended as a "+coalesce(...)" term, and the finished
                ' text is reused in the report columns further down.
                Dim TxtTotalmashmol As String = " 0 "
                If _var_For_Report = True Then
                    ' Walks payment positions from 1 up to one before the position returned for
                    ' CodePardakht._None, which acts as the end marker. If that call returns 1,
                    ' the loop body never runs.
                    For _PosCodePardakhtFi As Integer = 1 To _GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
                        Dim _FiName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Fi", True)
                        Dim _ScoreName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Score", True)
                        ' Positions without a Fi name are skipped entirely, so neither their Fi
                        ' nor their Score column appears. _BuildTable applies the same test, which
                        ' keeps the two column sets aligned.
                        If Not IsNothing(_FiName) Then
                            ' Fi values become whole numbers and Score values keep 11 decimals,
                            ' matching the Long and Double types _BuildTable gives these names.
                            ' NULLs become 0.
                            _Sql += "," + "coalesce(convert(numeric(18,0)," + _FiName + "),0)as " + _FiName
                            _Sql += "," + "coalesce(convert(numeric(18,11)," + _ScoreName + "),0)as " + _ScoreName

                            ' A position adds its Fi amount to the running total only when
                            ' _GetCodePardakht_For_Position_Contain_bedehi returns a code other
                            ' than _None for _P_1388.
                            If _GetCodePardakht_For_Position_Contain_bedehi(_PosCodePardakhtFi, CodePardakht._P_1388) <> CodePardakht._None Then
                                TxtTotalmashmol += "+" + "coalesce(convert(numeric(18,0)," + _FiName + "),0)"
                            End If

                        End If
                    Next
                Else
                    ' Same column generation as the report loop, but without building the total,
                    ' because the total is only used when _var_For_Report is True.
                    For _PosCodePardakhtFi As Integer = 1 To _GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
                        Dim _FiName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Fi", True)
                        Dim _ScoreName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Score", True)
                        If Not IsNothing(_FiName) Then
                            _Sql += "," + "coalesce(convert(numeric(18,0)," + _FiName + "),0)as " + _FiName
                            _Sql += "," + "coalesce(convert(numeric(18,11)," + _ScoreName + "),0)as " + _ScoreName
                        End If

                    Next
                End If


                ' The Tadil and TafavotBandYe98 triplets are each read as a last amount, a maximum
                ' score with 11 decimals and a year as a whole number, all defaulting to 0.
                _Sql += "," + "coalesce(convert(numeric(18,0),Last_Fi_Tadil),0) as Last_Fi_Tadil"
                _Sql += "," + "coalesce(convert(numeric(18,11),Max_Score_Tadil),0) as Max_Score_Tadil"
                _Sql += "," + "coalesce(convert(numeric(18,0),Year_Last_Fi_Tadil),0) as Year_Last_Fi_Tadil"

                _Sql += "," + "coalesce(convert(numeric(18,0),Last_Fi_TafavotBandYe98),0) as Last_Fi_TafavotBandYe98"
                _Sql += "," + "coalesce(convert(numeric(18,11),Max_Score_TafavotBandYe98),0) as Max_Score_TafavotBandYe98"
                _Sql += "," + "coalesce(convert(numeric(18,0),Year_Last_Fi_TafavotBandYe98),0) as Year_Last_Fi_TafavotBandYe98"

                _Sql += "," + "coalesce(convert(numeric(18,0),BandZ),0) as BandZ"

                _Sql += "," + "coalesce(convert(numeric(18,0),FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm),0) as FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

                _Sql += "," + "coalesce(convert(numeric(18,0),Fi_TafavotTatbigh_88),0) as Fi_TafavotTatbigh_88"

                ' Sum_Fi_All adds 25 fixed amount columns. Each term is converted and defaulted to
                ' 0, so one NULL term cannot turn the whole sum NULL. The term list is written out
                ' by hand, so a new position column is not added to it automatically.
                _Sql += "," + "coalesce(convert(numeric(18,0),Fi_Shoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shoghl_Herfei),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shaghel),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeModiriat),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeSakhtiKar),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeIsargari),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeShoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Vige),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeIsargari51),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_MabeoTefavoteT2BandZM87Isaragran),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholAdeNeshanhaiDolai),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Tadil ), 0) + "
                _Sql += "coalesce(convert(numeric(18,0),Fi_KhGang),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotBandYe98),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Aelemandi),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Olad),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_ToseaYafteh),0)+"

                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399),0)+"

                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeRotbeBandi),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Tarmim),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeTakhassosi),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_BadiAbohava),0)  as Sum_Fi_All"

                ' Sum_Score_All has 15 terms, fewer than Sum_Fi_All, because several amounts, such
                ' as Fi_Vige, have no score term in this sum.
                _Sql += "," + "coalesce(convert(numeric(18,11),Score_Shoghl_Herfei),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Shoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Shaghel),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeModiriat),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeSakhtiKar),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeIsargari),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeShoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Tadil),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_KhGang),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Olad),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Aelemandi),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholAdeNeshanhaiDolai),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Tarmim),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeTakhassosi),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_TafavotBandYe98),0) As Sum_Score_All"

                ' Adds the five Fi_TafavotTatbigh-family amounts into one total.
                _Sql += "," + "coalesce(convert(numeric(18,0),Fi_TafavotTatbigh),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotTatbighHedeaghlAfzayesh),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_AfzayeshJezeBBand11),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotTatbighIsargaran),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotTatbighModiriat),0) as Fi_TafavotTatbigh_All"

                ' Sum_Fi_Vige is a subset of eleven amounts that is also the divisor of Zarib_Vige
                ' below. Fi_Vige itself is not one of the terms.
                _Sql += "," + "coalesce(convert(numeric(18,0),Fi_Shoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shoghl_Herfei),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shaghel),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeModiriat),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeSakhtiKar),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeIsargari),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeShoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholAdeNeshanhaiDolai),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Tadil),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_KhGang),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotBandYe98),0) as Sum_Fi_Vige"

                ' Score total over the same eleven components as Sum_Fi_Vige.
                _Sql += " ,coalesce(convert(numeric(18,11),Score_Shoghl_Herfei),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Shoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Shaghel),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeModiriat),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeSakhtiKar),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeIsargari),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeShoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Tadil),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_KhGang),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholAdeNeshanhaiDolai),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_TafavotBandYe98),0)  As Sum_Score_Vige"

                ' Differs from Sum_Score_Vige only by dropping Score_Tadil and
                ' Score_TafavotBandYe98 and adding Score_Tarmim, for ten terms.
                _Sql += " ,coalesce(convert(numeric(18,11),Score_Shoghl_Herfei),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Shoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Shaghel),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeModiriat),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeSakhtiKar),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeIsargari),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholadeShoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_KhGang),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_FogholAdeNeshanhaiDolai),0)+"
                _Sql += "coalesce(convert(numeric(18,11),Score_Tarmim),0)  As Sum_Score_Tarmim"

                ' Zarib_Vige is Fi_Vige as a percentage of the eleven-term sum. The FROM-less
                ' subselect yields the sum only when Fi_Shoghl is non-zero; otherwise it yields
                ' NULL and coalesce substitutes 1, so the result becomes Fi_Vige times 100. The
                ' quotient is rounded to 3 decimals before the multiply: Fi_Vige 500000 over a sum
                ' of 1500000 gives 0.333, then 33.300.
                _Sql += " ,convert(numeric(18,3), coalesce( convert(numeric(18,0),Fi_Vige),0)"
                _Sql += " /coalesce((Select  coalesce( convert(numeric(18,0),Fi_Shoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shoghl_Herfei),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shaghel),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeModiriat),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeSakhtiKar),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeIsargari),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeShoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholAdeNeshanhaiDolai),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Tadil),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_KhGang),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_TafavotBandYe98),0) where "
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shoghl),0) <> 0 ) "
                _Sql += ",1)) * 100 as Zarib_Vige"

                ' Same pattern with Fi_FogholadeRotbeBandi over the sum of Fi_Shoghl, Fi_Shaghel
                ' and Fi_FogholadeShoghl, with a divisor of 1 when Fi_Shoghl is 0. For 200000 over
                ' 800000 the quotient is 0.250, giving 25.000.
                _Sql += " ,convert(numeric(18,3), coalesce( convert(numeric(18,0),Fi_FogholadeRotbeBandi),0)"
                _Sql += " /coalesce((Select  coalesce( convert(numeric(18,0),Fi_Shoghl),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shaghel),0)+"
                _Sql += "coalesce(convert(numeric(18,0),Fi_FogholadeShoghl),0) where "
                _Sql += "coalesce(convert(numeric(18,0),Fi_Shoghl),0) <> 0 ) "
                _Sql += ",1)) * 100 as Zarib_RotbrBandi"
                ' Zarib_Year is Fi_Shoghl divided by Score_Shoghl, rounded to one decimal. The
                ' subselect returns NULL when Fi_Shoghl is 0 or Score_Shoghl is NULL, and the
                ' divisor then falls back to 1. For example, 4500000 over 150 gives 30000.0.
                _Sql += ",convert( numeric(18,1),"
                _Sql += "( coalesce(convert(numeric(18,0),Fi_Shoghl),0) / "
                _Sql += " coalesce( (Select convert(numeric(18,11),Score_Shoghl) where Fi_Shoghl<>0) , 1))) as Zarib_Year"

                _Sql += "," + "isnull(YearErfaghi, 0) as YearErfaghi"
                _Sql += "," + "isnull(MonthErfaghi, 0) as MonthErfaghi"
                _Sql += "," + "isnull(DayErfaghi, 0) as  DayErfaghi"
                ' The three report columns reuse TxtTotalmashmol as text, so the same sum
                ' expression is written into the SQL three times.
                If _var_For_Report Then
                    _Sql += "," + TxtTotalmashmol + " as Sum_Fi_MashmolKosor "
                    ' Daily figure: the total is divided by 30.0, where the decimal point forces
                    ' non-integer division, then multiplied by 0.225 and rounded to a whole
                    ' number. A total of 3000000 gives 100000, then 22500.
                    _Sql += "," + "convert(numeric(18,0),((" + TxtTotalmashmol + "/30.0)*0.225)) as Fi_Bedehi_Per_Day "
                    ' Multiplies the rounded daily figure by a day count of years×360 + months×30
                    ' + days. With 22500 per day and 1 year, 2 months and 5 days, the count is
                    ' 360+60+5 = 425 and Sum_Fi_Bedehi is 9562500.
                    _Sql += "," + "convert(numeric(18,0),((" + TxtTotalmashmol + "/30.0)*0.225)) * "
                    _Sql += "(isnull(YearErfaghi, 0) * 360 +"
                    _Sql += "isnull(MonthErfaghi, 0) * 30 + "
                    _Sql += "isnull(DayErfaghi, 0)) as Sum_Fi_Bedehi "
                End If
            Else

                ' Header columns for any other database type. The aliases are the same as above,
                ' but most amounts pass through coalesce without numeric conversion, Course is
                ' taken as stored, and the ratios use nullif guards instead of FROM-less
                ' subselects.
                _Sql += _Serial

                _Sql += "," + "ID_TbPrs"

                _Sql += "," + "DtEjra"

                _Sql += "," + "substring(convert(nvarchar(10),StartDate),1,4)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),StartDate),5,2)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),StartDate),7,2) as StartDate"

                _Sql += "," + "substring(convert(nvarchar(10),EndDate),1,4)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),EndDate),5,2)+'" + _Dt_Seplator +
                        "'+substring(convert(nvarchar(10),EndDate),7,2) as EndDate"

                ' Same "1"-plus-region-number fallback as the network branch, e.g.
                ' Coalesce(_Calc,14) for region 4.
                _Sql += ",Coalesce(_Calc,1" + CInt(_CurrentMantaghe).ToString + ") as _Calc"

                _Sql += "," + "convert(numeric(18,0),Coalesce(Per,0)) as Per"
                _Sql += "," + "EmpID"
                _Sql += "," + "SazPostDescription"
                _Sql += "," + "EventCode"
                _Sql += "," + "SazPostCode"
                _Sql += "," + "RotbehShoghli"
                _Sql += "," + "PerfectTalent"
                _Sql += "," + "Tabageh"
                _Sql += "," + "RasteType"
                _Sql += "," + "EmployeeServiceType"
                _Sql += "," + "IsargarType"
                _Sql += "," + "RotbehShoghliHerfe"
                _Sql += "," + "Rotbe"
                _Sql += "," + "Rank"
                ' Course is returned as stored, with NULL as 0; the category mapping of the
                ' network branch is not applied here.
                _Sql += "," + "coalesce(Course,0) as Course"
                _Sql += "," + "ChildNo"
                _Sql += "," + "Coalesce(YearGov,0) as YearGov"
                _Sql += "," + "Coalesce(MonthGov,0) as MonthGov"
                _Sql += "," + "Coalesce(DayGov,0) as DayGov"
                _Sql += "," + "Coalesce(YearErfaghi,0) as YearErfaghi"
                _Sql += "," + "Coalesce(MonthErfaghi,0) as MonthErfaghi"
                _Sql += "," + "Coalesce(DayErfaghi,0) as DayErfaghi"
                _Sql += "," + "Coalesce(Yearbaz,0) as Yearbaz"
                _Sql += "," + "Coalesce(Monthbaz,0) as Monthbaz"
                _Sql += "," + "Coalesce(Daybaz,0) as Daybaz"
                _Sql += "," + "NoSodor"
                _Sql += "," + "DtSodor"

                _Sql += "," + "MainJobBranchDescription"
                _Sql += "," + "EducationMajorDescription"
                _Sql += "," + "Madrak"

                ' Same debt-total accumulation, position range and Fi-name filter as the network
                ' header branch.
                Dim TxtTotalmashmol As String = " 0 "
                If _var_For_Report = True Then
                    For _PosCodePardakhtFi As Integer = 1 To _GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
                        Dim _FiName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Fi", True)
                        Dim _ScoreName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Score", True)
                        If Not IsNothing(_FiName) Then
                            _Sql += "," + "coalesce(convert(numeric(18,0)," + _FiName + "),0)as " + _FiName
                            _Sql += "," + "coalesce(convert(numeric(18,11)," + _ScoreName + "),0)as " + _ScoreName

                            If _GetCodePardakht_For_Position_Contain_bedehi(_PosCodePardakhtFi, CodePardakht._P_1388) <> CodePardakht._None Then
                                TxtTotalmashmol += "+" + "coalesce(convert(numeric(18,0)," + _FiName + "),0)"
                            End If

                        End If
                    Next
                Else
                    For _PosCodePardakhtFi As Integer = 1 To _GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
                        Dim _FiName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Fi", True)
                        Dim _ScoreName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Score", True)
                        If Not IsNothing(_FiName) Then
                            _Sql += "," + "coalesce(convert(numeric(18,0)," + _FiName + "),0)as " + _FiName
                            _Sql += "," + "coalesce(convert(numeric(18,11)," + _ScoreName + "),0)as " + _ScoreName
                        End If

                    Next
                End If

                ' Without convert, these values keep their stored types; only NULL is replaced by
                ' 0.
                _Sql += "," + "coalesce( Last_Fi_Tadil ,0) as Last_Fi_Tadil"
                _Sql += "," + "coalesce( Max_Score_Tadil ,0) as Max_Score_Tadil"
                _Sql += "," + "coalesce( Year_Last_Fi_Tadil ,0) as Year_Last_Fi_Tadil"

                _Sql += "," + "coalesce( Last_Fi_TafavotBandYe98 ,0) as Last_Fi_TafavotBandYe98"
                _Sql += "," + "coalesce( Max_Score_TafavotBandYe98 ,0) as Max_Score_TafavotBandYe98"
                _Sql += "," + "coalesce( Year_Last_Fi_TafavotBandYe98 ,0) as Year_Last_Fi_TafavotBandYe98"

                _Sql += "," + "coalesce( BandZ ,0) as BandZ"

                _Sql += "," + "coalesce( FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm ,0) as FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

                _Sql += "," + "coalesce( Fi_TafavotTatbigh_88 ,0) as Fi_TafavotTatbigh_88"

                ' Same 25 terms as the network Sum_Fi_All, added in their stored types.
                _Sql += "," + "coalesce( Fi_Shoghl , 0) + "
                _Sql += "coalesce( Fi_Shoghl_Herfei , 0) + "
                _Sql += "coalesce( Fi_Shaghel , 0) + "
                _Sql += "coalesce( Fi_FogholadeModiriat , 0) + "
                _Sql += "coalesce( Fi_FogholadeSakhtiKar , 0) + "
                _Sql += "coalesce( Fi_FogholadeIsargari , 0) + "
                _Sql += "coalesce( Fi_FogholadeShoghl , 0) + "
                _Sql += "coalesce( Fi_Vige , 0) + "
                _Sql += "coalesce( Fi_FogholadeIsargari51 , 0) + "
                _Sql += "coalesce( Fi_MabeoTefavoteT2BandZM87Isaragran , 0) + "
                _Sql += "coalesce( Fi_FogholAdeNeshanhaiDolai , 0) + "
                _Sql += "coalesce( Fi_Tadil , 0) + "
                _Sql += "coalesce( Fi_KhGang , 0) + "
                _Sql += "coalesce( Fi_TafavotBandYe98 , 0) + "
                _Sql += "coalesce( Fi_Aelemandi , 0) + "
                _Sql += "coalesce( Fi_Olad , 0) + "
                _Sql += "coalesce( Fi_ToseaYafteh , 0) + "


                _Sql += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402 , 0) + "
                _Sql += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401 , 0) + "
                _Sql += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400 , 0) + "
                _Sql += "coalesce( Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399 , 0) + "

                _Sql += "coalesce( Fi_FogholadeRotbeBandi , 0) + "
                _Sql += "coalesce( Fi_Tarmim , 0) + "
                _Sql += "coalesce( Fi_FogholadeTakhassosi , 0) + "
                _Sql += "coalesce( Fi_BadiAbohava , 0)  as Sum_Fi_All"

                _Sql += ",coalesce( Score_Shoghl_Herfei , 0) + "
                _Sql += "coalesce( Score_Shoghl , 0) + "
                _Sql += "coalesce( Score_Shaghel , 0) + "
                _Sql += "coalesce( Score_FogholadeModiriat , 0) + "
                _Sql += "coalesce( Score_FogholadeSakhtiKar , 0) + "
                _Sql += "coalesce( Score_FogholadeIsargari , 0) + "
                _Sql += "coalesce( Score_FogholadeShoghl , 0) + "
                _Sql += "coalesce( Score_Tadil , 0) + "
                _Sql += "coalesce( Score_KhGang , 0) + "
                _Sql += "coalesce( Score_Olad , 0) + "
                _Sql += "coalesce( Score_Aelemandi , 0) + "
                _Sql += "coalesce( Score_FogholAdeNeshanhaiDolai , 0) + "
                _Sql += "coalesce( Score_Tarmim , 0) + "
                _Sql += "coalesce( Score_FogholadeTakhassosi , 0) + "
                _Sql += "coalesce( Score_TafavotBandYe98 , 0) As Sum_Score_All"

                _Sql += ",coalesce( Fi_TafavotTatbigh , 0) + "
                _Sql += "coalesce( Fi_TafavotTatbighHedeaghlAfzayesh , 0) + "
                _Sql += "coalesce( Fi_AfzayeshJezeBBand11 , 0) + "
                _Sql += "coalesce( Fi_TafavotTatbighIsargaran , 0) + "
                _Sql += "coalesce( Fi_TafavotTatbighModiriat , 0) as Fi_TafavotTatbigh_All"

                _Sql += ",coalesce( Fi_Shoghl , 0) + "
                _Sql += "coalesce( Fi_Shoghl_Herfei , 0) + "
                _Sql += "coalesce( Fi_Shaghel , 0) + "
                _Sql += "coalesce( Fi_FogholadeModiriat , 0) + "
                _Sql += "coalesce( Fi_FogholadeSakhtiKar , 0) + "
                _Sql += "coalesce( Fi_FogholadeIsargari , 0) + "
                _Sql += "coalesce( Fi_FogholadeShoghl , 0) + "
                _Sql += "coalesce( Fi_FogholAdeNeshanhaiDolai , 0) + "
                _Sql += "coalesce( Fi_Tadil , 0) + "
                _Sql += "coalesce( Fi_KhGang , 0) + "
                _Sql += "coalesce( Fi_TafavotBandYe98 , 0) as Sum_Fi_Vige"

                _Sql += " ,coalesce( Score_Shoghl_Herfei , 0) + "
                _Sql += "coalesce( Score_Shoghl , 0) + "
                _Sql += "coalesce( Score_Shaghel , 0) + "
                _Sql += "coalesce( Score_FogholadeModiriat , 0) + "
                _Sql += "coalesce( Score_FogholadeSakhtiKar , 0) + "
                _Sql += "coalesce( Score_FogholadeIsargari , 0) + "
                _Sql += "coalesce( Score_FogholadeShoghl , 0) + "
                _Sql += "coalesce( Score_Tadil , 0) + "
                _Sql += "coalesce( Score_KhGang , 0) + "
                _Sql += "coalesce( Score_FogholAdeNeshanhaiDolai , 0) + "
                _Sql += "coalesce( Score_TafavotBandYe98 , 0)  As Sum_Score_Vige"

                _Sql += " ,coalesce( Score_Shoghl_Herfei , 0) + "
                _Sql += "coalesce( Score_Shoghl , 0) + "
                _Sql += "coalesce( Score_Shaghel , 0) + "
                _Sql += "coalesce( Score_FogholadeModiriat , 0) + "
                _Sql += "coalesce( Score_FogholadeSakhtiKar , 0) + "
                _Sql += "coalesce( Score_FogholadeIsargari , 0) + "
                _Sql += "coalesce( Score_FogholadeShoghl , 0) + "
                _Sql += "coalesce( Score_KhGang , 0) + "
                _Sql += "coalesce( Score_FogholAdeNeshanhaiDolai , 0) + "
                _Sql += "coalesce( Score_Tarmim , 0)  As Sum_Score_Tarmim"

                ' When this flag is set, the three ratio columns are emitted as constant 0. The
                ' aliases still exist for the table, but no division is evaluated.
                If _var_ignore_formul_ZaribVige = True Then
                    _Sql += " ,  0 as Zarib_Vige"
                    _Sql += " ,  0 as Zarib_RotbrBandi"
                    _Sql += " ,  0 as Zarib_Year"
                Else
                    ' The divisor is the eleven-term Sum_Fi_Vige sum. nullif turns a zero sum into
                    ' NULL and coalesce then uses 1, so this expression never divides by zero. The
                    ' quotient is rounded to 2 decimals before multiplying: 500000 over 1500000
                    ' gives 0.33, then 33.00, where the network variant yields 33.300.
                    _Sql += " ,convert(numeric(18,2),convert(numeric(18,3), coalesce( Fi_Vige , 0))"
                    _Sql += "/"
                    _Sql += " coalesce( "
                    _Sql += "convert(numeric(18,3), nullif("
                    _Sql += "coalesce( Fi_Shoghl , 0) + "
                    _Sql += "coalesce( Fi_Shoghl_Herfei , 0) + "
                    _Sql += "coalesce( Fi_Shaghel , 0) + "
                    _Sql += "coalesce( Fi_FogholadeModiriat , 0) + "
                    _Sql += "coalesce( Fi_FogholadeSakhtiKar , 0) + "
                    _Sql += "coalesce( Fi_FogholadeIsargari , 0) + "
                    _Sql += "coalesce( Fi_FogholadeShoghl , 0) + "
                    _Sql += "coalesce( Fi_FogholAdeNeshanhaiDolai , 0) + "
                    _Sql += "coalesce( Fi_Tadil , 0) + "
                    _Sql += "coalesce( Fi_KhGang , 0) + "
                    _Sql += "coalesce( Fi_TafavotBandYe98 , 0),0)),1) "
                    _Sql += ")* 100 as Zarib_Vige"

                    ' Same guard with Fi_FogholadeRotbeBandi over Fi_Shoghl + Fi_Shaghel +
                    ' Fi_FogholadeShoghl. Here the guard tests the whole sum, so with Fi_Shoghl at
                    ' 0 the other two terms still form the divisor, unlike the network variant.
                    _Sql += " ,convert(numeric(18,2),convert(numeric(18,3), coalesce( Fi_FogholadeRotbeBandi , 0))"
                    _Sql += "/"
                    _Sql += " coalesce( "
                    _Sql += "convert(numeric(18,3), nullif("
                    _Sql += "coalesce( Fi_Shoghl , 0) + "
                    _Sql += "coalesce( Fi_Shaghel , 0) + "
                    _Sql += "coalesce( Fi_FogholadeShoghl , 0),0)),1) "
                    _Sql += ")* 100 as Zarib_RotbrBandi"

                    ' Here the divisor is Score_Shoghl, or 1 when it is NULL or zero. The quotient is
                    ' rounded to 3 decimals and then to 1.
                    _Sql += " ,convert( numeric(18,1), convert(numeric(18,3), coalesce(Fi_Shoghl,0) / "
                    _Sql += " coalesce(nullif(Score_Shoghl,0),1))) as Zarib_Year"

                End If

                ' Same three report columns as the network header branch, built from this branch's
                ' TxtTotalmashmol.
                If _var_For_Report Then
                    _Sql += "," + TxtTotalmashmol + " as Sum_Fi_MashmolKosor "
                    _Sql += "," + "convert(numeric(18,0),((" + TxtTotalmashmol + "/30.0)*0.225)) as Fi_Bedehi_Per_Day "
                    _Sql += "," + "convert(numeric(18,0),((" + TxtTotalmashmol + "/30.0)*0.225)) * "
                    _Sql += "(isnull(YearErfaghi, 0) * 360 +"
                    _Sql += "isnull(MonthErfaghi, 0) * 30 + "
                    _Sql += "isnull(DayErfaghi, 0)) as Sum_Fi_Bedehi "
                End If
            End If
        Else

            ' Non-header lists read the raw source columns and rename them to the table's aliases,
            ' e.g. Code to EmpID and Post to SazPostDescription. They produce no date reformatting
            ' and no ratio columns.
            If _Current_DataBase = _TypeDataBase.Network Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
                ' In this variant NULLs are replaced with the text '0' rather than the number 0,
                ' and SQL Server converts it by type precedence when the column is numeric.
                _Sql += "coalesce(Serial,'0') as Serial"
                _Sql += ",coalesce(ID_TbPrs,'0') as ID_TbPrs"

                _Sql += ",coalesce(_Calc,'0') as _Calc"
                ' DtEjra feeds both StartDate and DtEjra, so in non-header rows the start date
                ' equals the DtEjra value and is not reformatted.
                _Sql += "," + "coalesce(DtEjra, '0') as StartDate"
                _Sql += "," + "coalesce(EndDate, '0') as EndDate"
                _Sql += "," + "coalesce(DtEjra, '0') as DtEjra"
                _Sql += "," + "coalesce(Per, '0') as Per"
                _Sql += "," + "coalesce(Code,'0') as EmpID"
                _Sql += "," + "coalesce(Post,'') as SazPostDescription"

                _Sql += "," + "coalesce(EventCode,'0') as EventCode"

                _Sql += "," + "coalesce(CodePost,'0') as SazPostCode"
                _Sql += "," + "coalesce(RotbehShoghli, '0') as RotbehShoghli"
                _Sql += "," + "coalesce(PerfectTalent, '0') as PerfectTalent"
                _Sql += "," + "coalesce(Tabaghe, '0') as Tabageh"

                ' Source columns with the _TbInputHeaderAllHokm suffix are renamed to RasteType,
                ' EmployeeServiceType and IsargarType, the values of the matching constants below.
                _Sql += "," + "coalesce(Raste_TbInputHeaderAllHokm, '0') as RasteType"

                _Sql += "," + "coalesce(TypeEstekhdam_TbInputHeaderAllHokm, '0') as EmployeeServiceType"
                _Sql += "," + "coalesce(TypeIsar_TbInputHeaderAllHokm, '0') as IsargarType"
                _Sql += "," + "coalesce(RotbeHerfei, '0') as RotbehShoghliHerfe"
                _Sql += "," + "coalesce(GradeRotbe, '0') as Rotbe"


                _Sql += "," + "coalesce(Rank, '0') as Rank"
                _Sql += "," + "coalesce(Course, '0') as Course"

                _Sql += "," + "coalesce(ChildNo, '0') as ChildNo"

                _Sql += "," + "Coalesce(YearGov,0) as YearGov"
                _Sql += "," + "Coalesce(MonthGov,0) as MonthGov"
                _Sql += "," + "Coalesce(DayGov,0) as DayGov"
                _Sql += "," + "Coalesce(YearErfaghi,0) as YearErfaghi"
                _Sql += "," + "Coalesce(MonthErfaghi,0) as MonthErfaghi"
                _Sql += "," + "Coalesce(DayErfaghi,0) as DayErfaghi"
                _Sql += "," + "Coalesce(Yearbaz,0) as Yearbaz"
                _Sql += "," + "Coalesce(Monthbaz,0) as Monthbaz"
                _Sql += "," + "Coalesce(Daybaz,0) as Daybaz"

                _Sql += "," + "coalesce(NoSodor, '0') as NoSodor"
                _Sql += "," + "coalesce(DtSodor, '0') as DtSodor"
                _Sql += "," + "coalesce(ReshteShoghli, '0') as MainJobBranchDescription"

                _Sql += "," + "coalesce(ReshteMadrak, '') as EducationMajorDescription"
                _Sql += "," + "coalesce(Madrak, '0') as Madrak"

                ' MarriageStatus appears only in the non-header lists.
                _Sql += "," + "coalesce(StatusTaahol, '0') as MarriageStatus"

                _Sql += "," + "coalesce( Last_Fi_Tadil ,'0') as Last_Fi_Tadil"
                _Sql += "," + "coalesce( Max_Score_Tadil ,'0') as Max_Score_Tadil"
                _Sql += "," + "coalesce( Year_Last_Fi_Tadil ,'0') as Year_Last_Fi_Tadil"

                _Sql += "," + "coalesce( Last_Fi_TafavotBandYe98 ,'0') as Last_Fi_TafavotBandYe98"
                _Sql += "," + "coalesce( Max_Score_TafavotBandYe98 ,'0') as Max_Score_TafavotBandYe98"
                _Sql += "," + "coalesce( Year_Last_Fi_TafavotBandYe98 ,'0') as Year_Last_Fi_TafavotBandYe98"

                ' Source column BandZ_TbInputHeaderAllHokm becomes BandZ, the name the header
                ' variants read directly.
                _Sql += "," + "coalesce( BandZ_TbInputHeaderAllHokm ,'0') as BandZ"

                _Sql += "," + "coalesce( FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm ,'0') as FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

                _Sql += "," + "coalesce( Fi_TafavotTatbigh_88 ,'0') as Fi_TafavotTatbigh_88"

                ' Same five-term Fi_TafavotTatbigh_All total as the header variants, with NULL
                ' terms replaced by '0'.
                _Sql += "," + "coalesce( Fi_TafavotTatbigh ,'0') + "
                _Sql += "coalesce( Fi_TafavotTatbighHedeaghlAfzayesh ,'0') + "
                _Sql += "coalesce( Fi_AfzayeshJezeBBand11 ,'0') + "
                _Sql += "coalesce( Fi_TafavotTatbighIsargaran ,'0') + "
                _Sql += "coalesce( Fi_TafavotTatbighModiriat ,'0') as Fi_TafavotTatbigh_All"

                ' Emits each position's Fi and Score columns by bare name with '0' for NULL, so
                ' the sources used with this list must expose them unqualified.
                For _PosCodePardakhtFi As Integer = 1 To _GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
                    Dim _TablesName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "TablesName", False)
                    Dim _FiName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Fi", True)
                    Dim _ScoreName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Score", True)
                    If Not IsNothing(_FiName) Then
                        _Sql += "," + "coalesce(" + _FiName + ",'0') as " + _FiName
                        _Sql += "," + "coalesce(" + _ScoreName + ",'0') as " + _ScoreName
                    End If

                Next

            Else

                ' Every column here is prefixed with a source alias. The statement built around
                ' this list must expose sources named Tb37, tab_Course, Tb_Last_Tadil,
                ' Tb_Last_TafavotBandYe98, Tb_TafavotTatbigh_88 and each position's table name.
                _Sql += "coalesce(Tb37.Serial,0) as Serial"
                _Sql += ",coalesce(Tb37.ID_TbPrs,0) as ID_TbPrs"

                _Sql += ",coalesce(Tb37._Calc,0) as _Calc"
                _Sql += "," + "coalesce(Tb37.DtEjra,0) as StartDate"
                _Sql += "," + "coalesce(Tb37.EndDate,0) as EndDate"
                _Sql += "," + "coalesce(Tb37.DtEjra,0) as DtEjra"
                _Sql += "," + "coalesce(Tb37.Per,0) as Per"
                _Sql += "," + "coalesce(Tb37.Code,0) as EmpID"
                _Sql += "," + "coalesce(Tb37.Post,'') as SazPostDescription"

                _Sql += "," + "coalesce(Tb37.EventCode,0) as EventCode"

                _Sql += "," + "coalesce(Tb37.CodePost,0) as SazPostCode"
                _Sql += "," + "coalesce(Tb37.RotbehShoghli,0) as RotbehShoghli"
                _Sql += "," + "coalesce(Tb37.PerfectTalent,0) as PerfectTalent"
                _Sql += "," + "coalesce(Tb37.Tabaghe,0) as Tabageh"

                _Sql += "," + "coalesce(Tb37.Raste_TbInputHeaderAllHokm,0) as RasteType"

                _Sql += "," + "coalesce(Tb37.TypeEstekhdam_TbInputHeaderAllHokm,0) as EmployeeServiceType"
                _Sql += "," + "coalesce(Tb37.TypeIsar_TbInputHeaderAllHokm,0) as IsargarType"
                _Sql += "," + "coalesce(Tb37.RotbeHerfei,0) as RotbehShoghliHerfe"
                _Sql += "," + "coalesce(Tb37.GradeRotbe,0) as Rotbe"


                _Sql += "," + "coalesce(Tb37.Rank,0) as Rank"
                ' Course comes from the tab_Course source rather than from Tb37.
                _Sql += "," + "coalesce(tab_Course.Course,0) as Course"

                _Sql += "," + "coalesce(Tb37.ChildNo,0) as ChildNo"

                _Sql += "," + "Coalesce(YearGov,0) as YearGov"
                _Sql += "," + "Coalesce(MonthGov,0) as MonthGov"
                _Sql += "," + "Coalesce(DayGov,0) as DayGov"
                _Sql += "," + "Coalesce(YearErfaghi,0) as YearErfaghi"
                _Sql += "," + "Coalesce(MonthErfaghi,0) as MonthErfaghi"
                _Sql += "," + "Coalesce(DayErfaghi,0) as DayErfaghi"
                _Sql += "," + "Coalesce(Yearbaz,0) as Yearbaz"
                _Sql += "," + "Coalesce(Monthbaz,0) as Monthbaz"
                _Sql += "," + "Coalesce(Daybaz,0) as Daybaz"

                _Sql += "," + "coalesce(Tb37.NoSodor,'0') as NoSodor"
                _Sql += "," + "coalesce(Tb37.DtSodor,0) as DtSodor"
                _Sql += "," + "coalesce(Tb37.ReshteShoghli,0) as MainJobBranchDescription"

                _Sql += "," + "coalesce(Tb37.ReshteMadrak, '') as EducationMajorDescription"
                _Sql += "," + "coalesce(Tb37.Madrak,0) as Madrak"

                _Sql += "," + "coalesce(Tb37.StatusTaahol,0) as MarriageStatus"

                ' These prefixes are the values held in _TablesName_Last_Tadil and
                ' _TablesName_Last_TafavotBandYe98.
                _Sql += "," + "coalesce( Tb_Last_Tadil.Last_Fi_Tadil ,0) as Last_Fi_Tadil"
                _Sql += "," + "coalesce( Tb_Last_Tadil.Max_Score_Tadil ,0) as Max_Score_Tadil"
                _Sql += "," + "coalesce( Tb_Last_Tadil.Year_Last_Fi_Tadil ,0) as Year_Last_Fi_Tadil"

                _Sql += "," + "coalesce( Tb_Last_TafavotBandYe98.Last_Fi_TafavotBandYe98 ,0) as Last_Fi_TafavotBandYe98"
                _Sql += "," + "coalesce( Tb_Last_TafavotBandYe98.Max_Score_TafavotBandYe98 ,0) as Max_Score_TafavotBandYe98"
                _Sql += "," + "coalesce( Tb_Last_TafavotBandYe98.Year_Last_Fi_TafavotBandYe98 ,0) as Year_Last_Fi_TafavotBandYe98"

                _Sql += "," + "coalesce(Tb37.BandZ_TbInputHeaderAllHokm,0) as BandZ"

                _Sql += "," + "coalesce(Tb37.FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm,0) as FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"

                ' Fi_TafavotTatbigh_88 is read from its own source and defaults to 0 when NULL.
                _Sql += "," + "coalesce( Tb_TafavotTatbigh_88.Fi_TafavotTatbigh_88 ,0) as Fi_TafavotTatbigh_88"

                For _PosCodePardakhtFi As Integer = 1 To _GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
                    ' Inside the loop this local shadows the class constant _TablesName, so here
                    ' it holds the position's table name, which qualifies its Fi and Score columns
                    ' as table.column.
                    Dim _TablesName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "TablesName", False)
                    Dim _FiName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Fi", True)
                    Dim _ScoreName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Score", True)
                    If Not IsNothing(_FiName) Then
                        _Sql += "," + "coalesce(" + _TablesName + "." + _FiName + ",0)" + " as " + _FiName
                        _Sql += "," + "coalesce(" + _TablesName + "." + _ScoreName + ",0)" + " as " + _ScoreName
                    End If

                Next
            End If
        End If
        ' The caller gets only the column list, with no trailing comma, because every appended
        ' piece starts with its own separator.
        Return _Sql
    End Function

    ''' <summary>
    ''' Each constant holds a column name, and several differ from their member names: _Code is
    ''' EmpID, _DtEjra is StartDate, _GradeRotbe is Rotbe and _StatusTaahol is MarriageStatus. The
    ''' values must match the aliases _GetSqlCommand produces so that the table and the query share
    ''' column names.
    ''' </summary>
    Public Const _Post As String = "SazPostDescription"
    Public Const _CodePost As String = "SazPostCode"
    Public Const _ID_TbPrs As String = "ID_TbPrs"
    Public Const _Code As String = "EmpID"
    Public Const _Serial As String = "Serial"
    Public Const _EventCode As String = "EventCode"
    ''' <summary>
    ''' _DtEjra names the StartDate column, not the DtEjra alias that the queries also produce.
    ''' </summary>
    Public Const _DtEjra As String = "StartDate"
    Public Const _EndDate As String = "EndDate"
    Public Const _TypeEstekhdam_TbInputHeaderAllHokm As String = "EmployeeServiceType"
    Public Const _Raste_TbInputHeaderAllHokm As String = "RasteType"
    Public Const _TypeIsar_TbInputHeaderAllHokm As String = "IsargarType"
    Public Const _RotbehShoghli As String = "RotbehShoghli"
    Public Const _PerfectTalent As String = "PerfectTalent"
    Public Const _Tabaghe As String = "Tabageh"
    Public Const _RotbeHerfei_TbInputHeaderAllHokm As String = "RotbehShoghliHerfe"
    Public Const _ChildNo As String = "ChildNo"
    Public Const _GradeRotbe As String = "Rotbe"
    Public Const _Rank As String = "Rank"
    Public Const _Course As String = "Course"
    Public Const _StatusTaahol As String = "MarriageStatus"

    Public Const _DtSodor As String = "DtSodor"
    Public Const _NoSodor As String = "NoSodor"

    Public Const _Madrak As String = "Madrak"
    Public Const _ReshteShoghli As String = "MainJobBranchDescription"
    Public Const _ReshteMadrak As String = "EducationMajorDescription"

    Public Const _Fi_Shoghl As String = "Fi_Shoghl"
    Public Const _Fi_Shoghl_Herfei As String = "Fi_Shoghl_Herfei"
    Public Const _Fi_Shoghl_All = "Fi_Shoghl_All"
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

#Region "Fi_BadiAbohava"
    Public Const _Fi_BadiAbohava As String = "Fi_BadiAbohava"


#End Region

    Public Const _Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400 As String = "Fi_KaheshNashiazAjraie_J_1_B_Alef_T_12_1400"
    Public Const _Fi_FogholAdeNeshanhaiDolai As String = "Fi_FogholAdeNeshanhaiDolai"

    Public Const _Fi_HadeaghlDaryafti As String = "Fi_HadeaghlDaryafti"

    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1402"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1401"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1400"
    Public Const _Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399 As String = "Fi_TafavotTatbigh_J_1_B_Alef_T_12_1399"

    ''' <summary>
    ''' The member name and its value differ: the value is Fi_FogholadeRotbeBandi, the column used
    ''' in Zarib_RotbrBandi.
    ''' </summary>
    Public Const _Fi_RotbeBandi As String = "Fi_FogholadeRotbeBandi"
    Public Const _Fi_TafavotTatbighSal90 As String = "Fi_TafavotTatbighSal90"
    Public Const _Fi_TafavotTatbighKalanshahr As String = "Fi_TafavotTatbighKalanshahr"

    Public Const _Fi_FogholadeHemayatGhazai As String = "Fi_FogholadeHemayatGhazai"
    Public Const _Fi_Sayer_Mashmol_Kosor As String = "Fi_Sayer_Mashmol_Kosor"
    Public Const _Fi_Tarmim As String = "Fi_Tarmim"
    Public Const _Fi_FogholadeTakhassosi As String = "Fi_FogholadeTakhassosi"
    Public Const _Last_Fi_Tadil As String = "Last_Fi_Tadil"
    Public Const _Last_Fi_TafavotBandYe98 As String = "Last_Fi_TafavotBandYe98"

    Public Const _Max_Score_Tadil As String = "Max_Score_Tadil"
    Public Const _Max_Score_TafavotBandYe98 As String = "Max_Score_TafavotBandYe98"

    Public Const _Year_Last_Fi_Tadil As String = "Year_Last_Fi_Tadil"
    Public Const _Year_Last_Fi_TafavotBandYe98 As String = "Year_Last_Fi_TafavotBandYe98"

    ''' <summary>
    ''' The BandZ alias is produced by both the header and the non-header variants.
    ''' </summary>
    Public Const _BandZ_TbInputHeaderAllHokm As String = "BandZ"
    Public Const _FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm As String = "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"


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

    Public Const _Score_RotbeBandi As String = "Score_FogholadeRotbeBandi"
    Public Const _Score_Vige As String = "Score_Vige"

    Public Const _Score_FogholadeHemayatGhazai As String = "Score_FogholadeHemayatGhazai"
    Public Const _Score_Tarmim As String = "Score_Tarmim"
    Public Const _Score_FogholadeTakhassosi As String = "Score_FogholadeTakhassosi"

    Public Const _Score_TafavotTatbighHamtaraziHeatElmi As String = "Score_TafavotTatbighHamtaraziHeatElmi"

    Public Const _Fi_TafavotTatbighHamtaraziHeatElmi As String = "Fi_TafavotTatbighHamtaraziHeatElmi"

    ''' <summary>
    ''' Names of the computed total aliases in the header select lists.
    ''' </summary>
    Public Const _Sum_Score_All As String = "Sum_Score_All"
    Public Const _Sum_Fi_All As String = "Sum_Fi_All"

    Public Const _Sum_Score_Vige As String = "Sum_Score_Vige"
    Public Const _Sum_Fi_Vige As String = "Sum_Fi_Vige"
    Public Const _Sum_Fi_Contain_Kosor As String = "Sum_Fi_Contain_Kosor"

    ''' <summary>
    ''' These match the report-only aliases added when _var_For_Report is True.
    ''' </summary>
    Public Const _Sum_Fi_Bedehi As String = "Sum_Fi_Bedehi"
    Public Const _Fi_Bedehi_Per_Day As String = "Fi_Bedehi_Per_Day"
    Public Const _Score_Aelemandi As String = "Score_Aelemandi"
    Public Const _Score_Olad As String = "Score_Olad"


    ''' <summary>
    ''' These four names exist only as table columns created in _BuildTable; no select list produces
    ''' an alias with these names.
    ''' </summary>
    Public Const _Sum_Score_Vige_Hokm As String = "Sum_Score_Vige_Hokm"
    Public Const _Sum_Score_Vige_Calc As String = "Sum_Score_Vige_Calc"
    Public Const _Sum_Vige_Hokm As String = "Sum_Vige_Hokm"
    Public Const _Sum_Vige_Calc As String = "Sum_Vige_Calc"
    Public Const _Sum_Score_Tarmim As String = "Sum_Score_Tarmim"
    ''' <summary>
    ''' Names of the three ratio aliases, which _BuildTable creates as Double columns.
    ''' </summary>
    Public Const _Zarib_Vige As String = "Zarib_Vige"
    Public Const _Zarib_RotbrBandi As String = "Zarib_RotbrBandi"
    Public Const _Zarib_Year As String = "Zarib_Year"
    ''' <summary>
    ''' The leading underscore is part of the column name and matches the _Calc alias in the
    ''' queries.
    ''' </summary>
    Public Const _Calc As String = "_Calc"

    ''' <summary>
    ''' Each instance gets its full column set at construction, so a new table already has the
    ''' columns the query fills.
    ''' </summary>
    Sub New()
        _BuildTable()
    End Sub
    ''' <summary>
    ''' Creates columns in a fixed order: identity and header fields, then one Fi/Score pair per
    ''' payment position, then the computed Double columns.
    ''' </summary>
    Sub _BuildTable()
        ' No local of that name exists in this method, so this reads the class constant
        ' _TablesName.
        TableName = _TablesName

        ' Columns added without a type are String, so values such as EmpID, Rotbe and the dates
        ' are stored as text.
        Columns.Add(_ID_TbPrs)
        Columns.Add(_Code)
        ' Serial and _Calc are typed Integer; the other fixed fields here are text.
        Columns.Add(_Serial, GetType(Integer))
        Columns.Add(_Calc, GetType(Integer))
        Columns.Add(_GradeRotbe)
        Columns.Add(_Rank)
        Columns.Add(_Course)

        Columns.Add(_DtEjra)
        Columns.Add(_EndDate)

        Columns.Add(_TypeEstekhdam_TbInputHeaderAllHokm)
        Columns.Add(_Raste_TbInputHeaderAllHokm)
        Columns.Add(_TypeIsar_TbInputHeaderAllHokm)

        Columns.Add(_RotbehShoghli)
        Columns.Add(_PerfectTalent)
        Columns.Add(_Tabaghe)

        Columns.Add(_CodePost)
        Columns.Add(_Post)

        Columns.Add(_RotbeHerfei_TbInputHeaderAllHokm)
        Columns.Add(_ChildNo)

        ' The range mirrors the loops in _GetSqlCommand: positions 1 through one before the _None
        ' position, skipping those without a Fi name. Both therefore produce the same Fi and Score
        ' names.
        Dim _Pos_CodePardakht_Min As Integer = 1
        Dim _Pos_CodePardakht_Max As Integer = _GetPosition_For_CodePardakht_All(CodePardakht._None) - 1
        For _PosCodePardakhtFi As Integer = _Pos_CodePardakht_Min To _Pos_CodePardakht_Max

            Dim _FiName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Fi", True)
            Dim _ScoreName = _GetNamesItem_For_Position(_PosCodePardakhtFi, "Score", True)
            If Not IsNothing(_FiName) Then
                ' Fi columns hold whole amounts as Long and Score columns hold fractions as
                ' Double, in step with the numeric(18,0) and numeric(18,11) conversions in the
                ' network header list.
                Columns.Add(_FiName, GetType(Long))
                Columns.Add(_ScoreName, GetType(Double))
            End If

        Next

        ' These computed columns are not produced by any select list, so they hold the default set
        ' below unless assigned.
        Columns.Add(_Sum_Score_Vige_Calc, GetType(Double))
        Columns.Add(_Sum_Score_Vige_Hokm, GetType(Double))
        Columns.Add(_Sum_Vige_Calc, GetType(Double))
        Columns.Add(_Sum_Vige_Hokm, GetType(Double))
        Columns.Add(_Sum_Score_Tarmim, GetType(Double))
        Columns.Add(_Zarib_Vige, GetType(Double))
        Columns.Add(_Zarib_RotbrBandi, GetType(Double))
        Columns.Add(_Zarib_Year, GetType(Double))

        ' Sets a default of 0 on every column, typed or text, so a row added without a value holds
        ' 0 instead of DBNull. DataColumn converts the 0 to each column's type.
        Dim _Col As DataColumn
        For Each _Col In Columns
            _Col.DefaultValue = 0
        Next
    End Sub
    ''' <summary>
    ''' Plain holder of one record's values with no behaviour. Numbers default to 0 and text to
    ''' String.Empty. The _Update_ fields are _Updated values paired by suffix with value fields,
    ''' and all but one start at _Updated._No.
    ''' </summary>
    Public Class InfoTable
        ''' <summary>
        ''' Dates here are Long, while the DataTable keeps StartDate and EndDate as text.
        ''' </summary>
        Public _DtEjra As Long = 0
        Public _DtEnd As Long = 0
        Public _Code As Long = 0
        Public _Post As String = String.Empty
        Public _CodePost As Long = 0

        Public _RotbehShoghli As String = String.Empty
        Public _PerfectTalent As String = String.Empty
        Public _Tabaghe As String = String.Empty

        Public _ID_TbPrs As Long = 0
        Public _ID_TbInputHeaderAllHokm As Long = 0
        Public _Serial As Long = 0

        ''' <summary>
        ''' Starts at Selection._None, the enum's 0 value.
        ''' </summary>
        Public _selection As Selection = Selection._None
        Public _Update_GradeRotbe As _Updated = _Updated._No
        Public _Update_Course As _Updated = _Updated._No
        Public _Update_ChildNo As _Updated = _Updated._No
        ''' <summary>
        ''' This flag has no initializer, so it starts at the _Updated member whose underlying value
        ''' is 0, while the other flags are set explicitly to _No.
        ''' </summary>
        Public _Update_Rank As _Updated

        Public _Update_DtSodor As _Updated = _Updated._No
        Public _Update_NoSodor As _Updated = _Updated._No

        Public _Update_Madrak As _Updated = _Updated._No
        Public _Update_ReshteMadrak As _Updated = _Updated._No

        Public _Update_Raste_TbInputHeaderAllHokm As _Updated = _Updated._No
        Public _Update_TypeEstekhdam_TbInputHeaderAllHokm As _Updated = _Updated._No
        Public _Update_TypeIsar_TbInputHeaderAllHokm As _Updated = _Updated._No

        Public _RotbeHerfei_TbInputHeaderAllHokm As String = String.Empty
        Public _Raste_TbInputHeaderAllHokm As String = String.Empty
        Public _TypeEstekhdam_TbInputHeaderAllHokm As String = String.Empty
        Public _TypeIsar_TbInputHeaderAllHokm As String = String.Empty

        Public _GradeRotbe As Long = 0
        Public _Course As String = String.Empty
        Public _ChildNo As Long = 0
        Public _Rank As String = String.Empty

        Public _EventCode As Long = 0
        Public _DtSodor As String = String.Empty

        Public _NoSodor As String = String.Empty
        Public _Madrak As String = String.Empty

        Public _ReshteMadrak As String = String.Empty
        Public _DtTimeModified_TbInputHeaderAllHokm As Long = 0

    End Class
End Class
