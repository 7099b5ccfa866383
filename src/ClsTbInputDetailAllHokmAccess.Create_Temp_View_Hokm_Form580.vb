Partial Public Class ClsTbInputDetailAllHokmAccess

#Region "Create Temp Table In Sql Server"
    '''<summary>
    ''' Create Temp Table In Sql Server
    '''</summary> 
    Public Shared Function _Create_Temp_View_Hokm_Form580(ByVal _Nserial As String _
                                                                            , ByRef objClsDataBase As ClsDataBase _
                                                                            , ByVal _Var_DtEjra As String _
                                                                            , ByVal _Var_DtEnd As String _
                                                                            , Optional ByVal _lst As List(Of Long) = Nothing _
                                                                       ) As String

        Dim SQL As String = String.Empty

        Dim _str_Create As String = String.Empty

        Dim _str_Where As String = String.Empty
        Dim _Name_Fi As String
        Dim _Name_Score As String
        Dim _TablesName As String

        Dim _cmdText_TbInputHeaderAllHokm As String = ""

#Region "Create @Temp_ Table"
        _str_Create += " Declare @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 Table ("
        _str_Create += "Code nvarchar(max) Null,"
        _str_Create += "DtEjra nvarchar(max) Null,"
        _str_Create += "DtEjra_Calc nvarchar(max) Null,"
        _str_Create += "EndDate nvarchar(max) Null,"
        _str_Create += "Per nvarchar(max) Null,"
        _str_Create += "Serial nvarchar(max) Null,"
        _str_Create += "RotbehShoghli nvarchar(max) Null,"
        _str_Create += "PerfectTalent nvarchar(max) Null,"
        _str_Create += "Tabaghe nvarchar(max) Null,"
        _str_Create += "ID_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "ID_TbPrs nvarchar(max) Null,"
        _str_Create += "RotbeHerfei nvarchar(max) Null,"
        _str_Create += "Raste_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "TypeIsar_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "Course nvarchar(max) Null,"
        _str_Create += "GradeRotbe nvarchar(max) Null,"
        _str_Create += "ChildNo nvarchar(max) Null,"
        _str_Create += "YearGov nvarchar(max) Null,"
        _str_Create += "MonthGov nvarchar(max) Null,"
        _str_Create += "DayGov nvarchar(max) Null,"
        _str_Create += "YearErfaghi nvarchar(max) Null,"
        _str_Create += "MonthErfaghi nvarchar(max) Null,"
        _str_Create += "DayErfaghi nvarchar(max) Null,"
        _str_Create += "Yearbaz nvarchar(max) Null,"
        _str_Create += "Monthbaz nvarchar(max) Null,"
        _str_Create += "Daybaz nvarchar(max) Null,"
        _str_Create += "Rank nvarchar(max) Null,"
        _str_Create += "EventCode nvarchar(max) Null,"
        _str_Create += "DtTimeModified_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "DtSodor nvarchar(max) Null,"
        _str_Create += "NoSodor nvarchar(max) Null,"
        _str_Create += "ReshteMadrak nvarchar(max) Null,"
        _str_Create += "Madrak nvarchar(max) Null,"
        _str_Create += "Post nvarchar(max) Null,"
        _str_Create += "CodePost nvarchar(max) Null,"
        _str_Create += "ReshteShoghli nvarchar(max) Null,"
        _str_Create += "StatusTaahol nvarchar(max) Null,"
        _str_Create += "Type_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "BandZ_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "_Calc  nvarchar(max) Null)"

        _str_Create += " Declare @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 Table ("
        _str_Create += "Code nvarchar(max) Null,"
        _str_Create += "DtEjra nvarchar(max) Null,"
        _str_Create += "DtEjra_Calc nvarchar(max) Null,"
        _str_Create += "EndDate nvarchar(max) Null,"
        _str_Create += "Per nvarchar(max) Null,"
        _str_Create += "Serial nvarchar(max) Null,"
        _str_Create += "RotbehShoghli nvarchar(max) Null,"
        _str_Create += "PerfectTalent nvarchar(max) Null,"
        _str_Create += "Tabaghe nvarchar(max) Null,"
        _str_Create += "ID_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "ID_TbPrs nvarchar(max) Null,"
        _str_Create += "RotbeHerfei nvarchar(max) Null,"
        _str_Create += "Raste_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "TypeIsar_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "Course nvarchar(max) Null,"
        _str_Create += "GradeRotbe nvarchar(max) Null,"
        _str_Create += "ChildNo nvarchar(max) Null,"
        _str_Create += "YearGov nvarchar(max) Null,"
        _str_Create += "MonthGov nvarchar(max) Null,"
        _str_Create += "DayGov nvarchar(max) Null,"
        _str_Create += "YearErfaghi nvarchar(max) Null,"
        _str_Create += "MonthErfaghi nvarchar(max) Null,"
        _str_Create += "DayErfaghi nvarchar(max) Null,"
        _str_Create += "Yearbaz nvarchar(max) Null,"
        _str_Create += "Monthbaz nvarchar(max) Null,"
        _str_Create += "Daybaz nvarchar(max) Null,"
        _str_Create += "Rank nvarchar(max) Null,"
        _str_Create += "EventCode nvarchar(max) Null,"
        _str_Create += "DtTimeModified_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "DtSodor nvarchar(max) Null,"
        _str_Create += "NoSodor nvarchar(max) Null,"
        _str_Create += "ReshteMadrak nvarchar(max) Null,"
        _str_Create += "Madrak nvarchar(max) Null,"
        _str_Create += "Post nvarchar(max) Null,"
        _str_Create += "CodePost nvarchar(max) Null,"
        _str_Create += "ReshteShoghli nvarchar(max) Null,"
        _str_Create += "StatusTaahol nvarchar(max) Null,"
        _str_Create += "Type_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "BandZ_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm nvarchar(max) Null,"
        _str_Create += "_Calc  nvarchar(max) Null,"

        _str_Create += "Fi_TafavotTatbigh_88 nvarchar(max) Null,"
        _str_Create += "Fi_TafavotTatbigh_All nvarchar(max) Null,"
        _str_Create += "Last_Fi_TafavotBandYe98 nvarchar(max) Null,"
        _str_Create += "Last_Fi_Tadil nvarchar(max) Null,"

        _str_Create += "Max_Score_Tadil nvarchar(max) Null,"
        _str_Create += "Max_Score_TafavotBandYe98 nvarchar(max) Null,"
        _str_Create += "Year_Last_Fi_TafavotBandYe98 nvarchar(max) Null,"
        _str_Create += "Year_Last_Fi_Tadil nvarchar(max) Null,"


        For i As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
            _TablesName = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
            _Name_Fi = ClsGlobal._GetNamesItem_For_Position(i, "Fi", True)
            _Name_Score = ClsGlobal._GetNamesItem_For_Position(i, "Score", True)
            If IsNothing(_Name_Fi) = False Then
                _str_Create += _Name_Fi + " nvarchar(max) Null,"
                _str_Create += _Name_Score + " nvarchar(max) Null,"
                _str_Create += "ID_TbInputDetailAllHokm_" + CType(i, String) + " nvarchar(max) Null,"
            End If
        Next
        _str_Create = _str_Create.Remove(_str_Create.Length - 1, 1)
        _str_Create += ")"
#End Region

        _str_Create += " Declare @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 Table ("
        _str_Create += "CodePardakht nvarchar(max) Null"
        _str_Create += ",Code nvarchar(max) Null"
        _str_Create += ",Fi nvarchar(max) Null"
        _str_Create += ",Score nvarchar(max) Null"


        _str_Create += ",Serial nvarchar(max) Null"
        _str_Create += ",ID_TbInputDetailAllHokm nvarchar(max) Null"

        _str_Create += ",ID_TbPrs nvarchar(max) Null"
        _str_Create += ",DtTimeModified nvarchar(max) Null"
        _str_Create += ",Sal_TbInputDetailAllHokm nvarchar(max) Null"
        _str_Create += ",Type_TbInputDetailAllHokm nvarchar(max) Null)"

#Region "Insert To Temp_Table"
        _cmdText_TbInputHeaderAllHokm = ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)

        If objClsDataBase._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + "Col382" + "=@" + "ID_TbInputHeaderAllHokm"
            objClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
        End If
        If objClsDataBase._lstParameterName.Contains("@Serial") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + ClsGlobal._GetString_DecryptByPassPhrase("Col606", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
            objClsDataBase._lstParameterName.Add("@Serial")
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + ClsGlobal._GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        End If
        If objClsDataBase._lstParameterName.Contains("@Code") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + ClsGlobal._GetString_DecryptByPassPhrase("Col383", "Code", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        End If

        _str_Create += " insert into @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37("
        _str_Create += ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header) + ")"
        _str_Create += " Select " + ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) + " From Tb37"
        _str_Create += " where convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb37." + "Col1063" + _
            "))" + "<>" + CType(1, String)

        _str_Create += IIf(_str_Where <> String.Empty, " and ", "") + _str_Where

        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "',Tb37." + "Col381" + "))=@" + "ID_TbPrs"
        End If

        _str_Create += " insert into @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77("
        _str_Create += ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header) + ")"
        _str_Create += " Select " + ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)
        _str_Create += " From " + "Tb77"

        _str_Where = " convert(nvarchar(MAX),DecryptByPassPhrase('" + ClsDataBase._Keys + "'," + "Col2129" + "))" + "<>" + CType(2, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Where += " and " + ClsGlobal._GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        End If
        If (objClsDataBase._lstParameterName.Contains("@Serial") = True) Then
            _str_Where += " and " + ClsGlobal._GetString_DecryptByPassPhrase("Col1061", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
        End If
        _str_Create += " where " + _str_Where
        _str_Where = String.Empty
        If objClsDataBase._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + "ID_TbInputHeaderAllHokm" + "=@" + "ID_TbInputHeaderAllHokm"
        End If
        If objClsDataBase._lstParameterName.Contains("@Serial") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + "Serial" + "=@" + "Serial"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + "ID_TbPrs" + "=@" + "ID_TbPrs"
        End If
        If objClsDataBase._lstParameterName.Contains("@Code") = True Then
            _str_Where += IIf(_str_Where <> String.Empty, " and ", "").ToLower + "Code" + "=@" + "Code"
        End If

        _str_Create += " insert into @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37("
        _str_Create += ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)
        _str_Create += ",DtEjra_Calc"
        _str_Create += ",EndDate"
        _str_Create += ",Per"

        _str_Create += ",_Calc"
        _str_Create += " )"
        _cmdText_TbInputHeaderAllHokm += ",0 as DtEjra_Calc"
        _str_Create += "Select " + _cmdText_TbInputHeaderAllHokm
        _str_Create += ",0 as EndDate"
        _str_Create += ", 0 as Per"
        _str_Create += " , 1" + CType(ClsGlobal._CurrentMantaghe, String)
        _str_Create += " as _Calc"
        _str_Create += " From @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 As Tb37"
        If _str_Where <> String.Empty Then
            _str_Create += " Where " + _str_Where
        End If
        _str_Create += IIf(_str_Where <> String.Empty, " and ", " Where ")
        _str_Create += "EventCode" + "<>" + CType(1, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND ID_TbPrs=@ID_TbPrs"
        End If

        _str_Create += " AND Serial in ("
        _str_Create += " Select Serial From "
        _str_Create += " (Select ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += ",max(convert(numeric(18,0),Serial)) as Serial"
        _str_Create += " From "
        _str_Create += "(Select "
        _str_Create += "Tab.ID_TbPrs as ID_TbPrs"
        _str_Create += ",Tab.DtEjra as DtEjra"
        _str_Create += ",Tab.Serial as Serial"
        _str_Create += " from @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab "
        _str_Create += " where Tab.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab.Type_TbInputHeaderAllHokm=" + CType(1, String)
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += " )as tab )"
        _str_Create += " AND Type_TbInputHeaderAllHokm=" + CType(1, String)
        _str_Create += " AND EventCode<>" + CType(5, String)
        _str_Create += " AND EventCode<>" + CType(221, String)
        _str_Create += " AND EventCode<>" + CType(6, String)
        _str_Create += " AND EventCode<>" + CType(171, String)
        _str_Create += " AND EventCode<>" + CType(14, String)
        If (_Var_DtEjra) <> 0 Then
            _str_Create += " and (("
            _str_Create += " Tb37.DtEjra>" + If(_Var_DtEjra.Length > 6, _Var_DtEjra.Substring(2, 6), _Var_DtEjra)
            _str_Create += " and "
            _str_Create += "len(convert(numeric(18,0),Tb37.DtEjra))<7)"

            _str_Create += " or ( "
            _str_Create += "Tb37.DtEjra > " + _Var_DtEjra
            _str_Create += " and "
            _str_Create += "len(convert(numeric(18,0),Tb37.DtEjra))>6))"
        End If
        If (_Var_DtEnd) <> 0 Then
            _str_Create += " and (("
            _str_Create += " Tb37.DtEjra <= " + If(_Var_DtEnd.Length > 6, _Var_DtEnd.Substring(2, 6), _Var_DtEnd)
            _str_Create += " and "
            _str_Create += "len(convert(numeric(18,0),Tb37.DtEjra))<7)"

            _str_Create += " or ( "
            _str_Create += "Tb37.DtEjra <= " + _Var_DtEnd
            _str_Create += " and "
            _str_Create += "len(convert(numeric(18,0),Tb37.DtEjra))>6))"
        End If
#End Region

#Region "Union 1"
        _str_Create += " union "
        _str_Create += "Select " + _cmdText_TbInputHeaderAllHokm
        _str_Create += ",DtEjra as EndDate"
        _str_Create += ", 0 as Per"
        _str_Create += " , 971 as _Calc"
        _str_Create += " From @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"
        If (_str_Where) <> String.Empty Then
            _str_Create += " Where " + _str_Where
        End If
        _str_Create += IIf(_str_Where <> String.Empty, " and ", " Where ")
        _str_Create += "Tb37." + "EventCode" + "<>" + CType(1, String)

        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND Tb37.ID_TbPrs=@ID_TbPrs"
        End If

        _str_Create += " AND Serial in ("
        _str_Create += " Select min(convert(numeric(18,0),Serial)) From "
        _str_Create += " (Select ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += ",max(Serial) as Serial"
        _str_Create += " From "
        _str_Create += "(Select "
        _str_Create += "Tab.ID_TbPrs as ID_TbPrs"
        _str_Create += ",Tab.DtEjra as DtEjra"
        _str_Create += ",Tab.Serial as Serial"
        _str_Create += " from @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab "
        _str_Create += " where Tab.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab.Type_TbInputHeaderAllHokm=" + CType(1, String)
        _str_Create += " and ("
        _str_Create += "(Tab.DtEjra<980101 "
        _str_Create += " and Tab.DtEjra>=970101)"
        _str_Create += " or "
        _str_Create += "(Tab.DtEjra<13980101 "
        _str_Create += " and Tab.DtEjra>=13970101))"
        _str_Create += " and "
        _str_Create += " tab.Serial in "
        _str_Create += "(Select convert(numeric(18,0),Tab1.Serial) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tab1 where "
        _str_Create += "Tab1.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab1.Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " AND coalesce(Tab1.Fi,0)<>0 )"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs)"
        _str_Create += " AND Type_TbInputHeaderAllHokm=" + CType(1, String)
#End Region
#Region "Union 2"
        _str_Create += " union "
        _str_Create += "Select " + _cmdText_TbInputHeaderAllHokm
        _str_Create += ",DtEjra as EndDate"
        _str_Create += ", 0 as Per"
        _str_Create += " , 972 as _Calc"
        _str_Create += " From @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"
        If (_str_Where) <> String.Empty Then
            _str_Create += " Where " + _str_Where
        End If
        _str_Create += IIf(_str_Where <> String.Empty, " and ", " Where ")
        _str_Create += "Tb37." + "EventCode" + "<>" + CType(1, String)

        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND Tb37.ID_TbPrs=@ID_TbPrs"
        End If

        _str_Create += " AND Serial in ("
        _str_Create += " Select max(convert(numeric(18,0),Serial)) From "
        _str_Create += " (Select ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += ",max(Serial) as Serial"
        _str_Create += " From "
        _str_Create += "(Select "
        _str_Create += "Tab.ID_TbPrs as ID_TbPrs"
        _str_Create += ",Tab.DtEjra as DtEjra"
        _str_Create += ",Tab.Serial as Serial"
        _str_Create += " from @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab "
        _str_Create += " where Tab.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab.Type_TbInputHeaderAllHokm=" + CType(1, String)
        _str_Create += " and ("
        _str_Create += "Tab.DtEjra=970102 "
        _str_Create += " or "
        _str_Create += "Tab.DtEjra=13970102 )"
        _str_Create += " and "
        _str_Create += " tab.Serial in "
        _str_Create += "(Select convert(numeric(18,0),Tab1.Serial) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tab1 where "
        _str_Create += "Tab1.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab1.Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " AND coalesce(Tab1.Fi,0)<>0 )"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs)"
        _str_Create += " AND Type_TbInputHeaderAllHokm=" + CType(1, String)
#End Region
#Region "Union 3"
        _str_Create += " union "
        _str_Create += "Select " + _cmdText_TbInputHeaderAllHokm
        _str_Create += ",DtEjra as EndDate"
        _str_Create += ", 0 as Per"
        _str_Create += " , 973 as _Calc"
        _str_Create += " From @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"
        If (_str_Where) <> String.Empty Then
            _str_Create += " Where " + _str_Where
        End If
        _str_Create += IIf(_str_Where <> String.Empty, " and ", " Where ")
        _str_Create += "Tb37." + "EventCode" + "<>" + CType(1, String)

        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND Tb37.ID_TbPrs=@ID_TbPrs"
        End If

        _str_Create += " AND Serial in ("
        _str_Create += " Select max(convert(numeric(18,0),Serial)) From "
        _str_Create += " (Select ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += ",max(Serial) as Serial"
        _str_Create += " From "
        _str_Create += "(Select "
        _str_Create += "Tab.ID_TbPrs as ID_TbPrs"
        _str_Create += ",Tab.DtEjra as DtEjra"
        _str_Create += ",Tab.Serial as Serial"
        _str_Create += " from @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab "
        _str_Create += " where Tab.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab.Type_TbInputHeaderAllHokm=" + CType(1, String)
        _str_Create += " and ("
        _str_Create += "(Tab.DtEjra<980101 "
        _str_Create += " and Tab.DtEjra>=970101)"
        _str_Create += " or "
        _str_Create += "(Tab.DtEjra<13980101 "
        _str_Create += " and Tab.DtEjra>=13970101))"
        _str_Create += " and "
        _str_Create += " tab.Serial in "
        _str_Create += "(Select convert(numeric(18,0),Tab1.Serial) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tab1 where "
        _str_Create += "Tab1.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab1.Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " AND coalesce(Tab1.Fi,0)<>0 )"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs)"
        _str_Create += " AND Type_TbInputHeaderAllHokm=" + CType(1, String)
#End Region
#Region "Union 4"
        _str_Create += " union "
        _str_Create += "Select " + _cmdText_TbInputHeaderAllHokm
        _str_Create += ",DtEjra as EndDate"
        _str_Create += ", 0 as Per"
        _str_Create += " , 981 as _Calc"
        _str_Create += " From @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"
        If (_str_Where) <> String.Empty Then
            _str_Create += " Where " + _str_Where
        End If
        _str_Create += IIf(_str_Where <> String.Empty, " and ", " Where ")
        _str_Create += " EventCode<>" + CType(1, String)

        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND ID_TbPrs=@ID_TbPrs"
        End If

        _str_Create += " AND Serial in ("
        _str_Create += " Select min(convert(numeric(18,0),Serial)) From "
        _str_Create += " (Select ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += ",max(Serial) as Serial"
        _str_Create += " From "
        _str_Create += "(Select "
        _str_Create += "Tab.ID_TbPrs as ID_TbPrs"
        _str_Create += ",Tab.DtEjra as DtEjra"
        _str_Create += ",Tab.Serial as Serial"
        _str_Create += " from @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab "
        _str_Create += " where Tab.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab.Type_TbInputHeaderAllHokm=" + CType(1, String)
        _str_Create += " and ("
        _str_Create += "(Tab.DtEjra<990101 "
        _str_Create += " and Tab.DtEjra>=980101)"
        _str_Create += " or "
        _str_Create += "(Tab.DtEjra<13990101 "
        _str_Create += " and Tab.DtEjra>=13980101))"
        _str_Create += " and "
        _str_Create += " tab.Serial in "
        _str_Create += "(Select convert(numeric(18,0),Tab1.Serial) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tab1 where "
        _str_Create += "Tab1.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab1.Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " AND coalesce(Tab1.Fi,0)<>0 )"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs)"
        _str_Create += " AND Type_TbInputHeaderAllHokm=" + CType(1, String)
#End Region

#Region "Union 5"


        _str_Create += " union "
        _str_Create += "Select " + _cmdText_TbInputHeaderAllHokm
        _str_Create += ",DtEjra as EndDate"
        _str_Create += ", 0 as Per"
        _str_Create += " , 992 as _Calc"
        _str_Create += " From @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"
        If (_str_Where) <> String.Empty Then
            _str_Create += " Where " + _str_Where
        End If
        _str_Create += IIf(_str_Where <> String.Empty, " and ", " Where ")
        _str_Create += "EventCode<>" + CType(1, String)

        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND ID_TbPrs=@ID_TbPrs"
        End If

        _str_Create += " AND Serial in ("
        _str_Create += " Select min(convert(numeric(18,0),Serial)) From "
        _str_Create += " (Select ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += ",max(Serial) as Serial"
        _str_Create += " From "
        _str_Create += "(Select "
        _str_Create += "Tab.ID_TbPrs as ID_TbPrs"
        _str_Create += ",Tab.DtEjra as DtEjra"
        _str_Create += ",Tab.Serial as Serial"
        _str_Create += " from @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab "
        _str_Create += " where Tab.ID_TbPrs=@ID_TbPrs"

        _str_Create += " AND Tab.Type_TbInputHeaderAllHokm=" + CType(1, String)
        _str_Create += " and "
        _str_Create += "Tab.DtEjra<14000101 "
        _str_Create += " and Tab.DtEjra>=13990101"
        _str_Create += " and "
        _str_Create += " tab.Serial in "
        _str_Create += "(Select convert(numeric(18,0),Tab1.Serial) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tab1 where "
        _str_Create += "Tab1.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab1.Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " AND coalesce(Tab1.Fi,0)<>0 )"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",DtEjra"
        _str_Create += " )as tab "
        _str_Create += " group by ID_TbPrs)"
        _str_Create += " AND Type_TbInputHeaderAllHokm=" + CType(1, String)


#End Region
        _str_Create += " union "
        _str_Create += "Select " + _cmdText_TbInputHeaderAllHokm
        _str_Create += ",DtEjra as EndDate"
        _str_Create += ", 0 as Per"
        _str_Create += " , 880+convert(numeric(18,0),Type_TbInputHeaderAllHokm) as _Calc"
        _str_Create += " From @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"
        If (_str_Where) <> String.Empty Then
            _str_Create += " Where " + _str_Where
        End If
        _str_Create += IIf(_str_Where <> String.Empty, " and ", " Where ")
        _str_Create += "EventCode<>" + CType(1, String)

        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True) Then
            _str_Create += " AND ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += " AND Type_TbInputHeaderAllHokm<>" + CType(2, String)
        _str_Create += " and "
        _str_Create += " ( Serial="
        _str_Create += "(Select max(convert(numeric(18,0),tab.Serial)) from @Temp__" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as tab where "
        _str_Create += "Tab.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND tab.Type_TbInputHeaderAllHokm<>" + CType(2, String)
        _str_Create += " and ("
        _str_Create += "(tab.DtEjra<13901201"
        _str_Create += " and tab.DtEjra>=13880101))"


        _str_Create += " and "
        _str_Create += " tab.Serial in "
        _str_Create += "(Select convert(numeric(18,0),Tab1.Serial) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tab1 where "
        _str_Create += " Tab1.ID_TbPrs=@ID_TbPrs"
        _str_Create += " AND Tab1.Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " AND convert(numeric(18,0),Tab1.CodePardakht) in ("
        _str_Create += CType(ClsGlobal.CodePardakht.TafavotTatbigh, String) + "," + CType(ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, String) + "," + CType(ClsGlobal.CodePardakht.AfzayeshJezeBBand11, String) + ")"
        _str_Create += " AND coalesce(Tab1.Fi,0)<>0 )"
        _str_Create += "))"

        Dim _qty As Integer = 5
        For j As Integer = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1 Step _qty
            _str_Where = String.Empty
            Dim _Select_Field As String = String.Empty
            Dim _Select_From As String
            Dim _strItemUpdate As String

            _Select_From = String.Empty
            _strItemUpdate = String.Empty
            _Select_Field = String.Empty
            _Select_From = " From @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"

            _Select_Field = "Tb37.ID_TbPrs" + " as " + "Col381"
            _Select_Field += ",Tb37." + "Serial" + " as " + "Col606"
            Dim i As Integer = 1
            Do While (i + j - 1) < ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) _
                And (i Mod (_qty + 1) <> 0)
                _TablesName = ClsGlobal._GetNamesItem_For_Position(j + i - 1, "TablesName", False)
                _Name_Fi = ClsGlobal._GetNamesItem_For_Position(j + i - 1, "Fi", True)
                _Name_Score = ClsGlobal._GetNamesItem_For_Position(j + i - 1, "Score", True)

                _Select_From += " left outer join @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77" + " as " + _TablesName + " on "
                _Select_From += ClsGlobal._GetCondition_ValueCodePardakht_For_Position(j + i - 1, "", _TablesName + ".CodePardakht", False, True, True)
                _Select_From += " and coalesce(Tb37." + "ID_TbPrs" + ",0)="

                _Select_From += " coalesce(" + _TablesName + "." + "ID_TbPrs" + ",0)"
                _Select_From += " and coalesce(Tb37." + "Serial" + ",0)="
                _Select_From += " coalesce(" + _TablesName + "." + "Serial" + ",0)"
                _strItemUpdate += _Name_Fi + "=Tab." + _Name_Fi + ","
                _strItemUpdate += _Name_Score + "=Tab." + _Name_Score + ","
                _strItemUpdate += "ID_TbInputDetailAllHokm_" + CType(j + i - 1, String) + "=Tab.ID_TbInputDetailAllHokm_" + CType(j + i - 1, String) + ","
                _Select_Field += "," + _TablesName + ".Fi as " + _Name_Fi
                _Select_Field += "," + _TablesName + ".Score as " + _Name_Score
                _Select_Field += "," + _TablesName + ".ID_TbInputDetailAllHokm as " + "ID_TbInputDetailAllHokm_" + CType(j + i - 1, String)
                i += 1
            Loop
            _Select_From = " Select " + _Select_Field + _Select_From
            _strItemUpdate = _strItemUpdate.Remove(_strItemUpdate.Length - 1, 1)

            _str_Create += " Update @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37"
            _str_Create += " Set " + _strItemUpdate + " From "
            _str_Create += "(" + _Select_From + ") as tab "
            _str_Create += " where Serial"
            _str_Create += "=tab.Col606"
            _str_Create += " and ID_TbPrs"
            _str_Create += "=tab.Col381"

        Next

#Region "Update Set DtEjra_Calc"
        _str_Create += " Update @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37"
        _str_Create += " set DtEjra_Calc="

        _str_Create += "( Select DtEjra - 1  "
        _str_Create += " where "
        _str_Create += "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        _str_Create += " And "
        _str_Create += "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31"
        _str_Create += " union "
        _str_Create += " select DtEjra"
        _str_Create += " where "
        _str_Create += " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        _str_Create += " And "
        _str_Create += "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31))"
#End Region
        _str_Create += " Update @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37"
        _str_Create += " set Fi_TafavotTatbigh_88="

        _str_Create += "Tb_TafavotTatbigh_88.Fi_TafavotTatbigh_88"

        _str_Create += " from "


        _str_Create += " ( Select "
        _str_Create += "Tb37.ID_TbPrs as Col381"
        _str_Create += ",Tb37.Serial"
        _str_Create += " ,coalesce( Fi   , 0 ) as  Fi_TafavotTatbigh_88"

        _str_Create += " From "
        _str_Create += " ( Select "
        _str_Create += "ID_TbPrs"
        _str_Create += ",Serial"
        _str_Create += ",Type_TbInputHeaderAllHokm"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"
        _str_Create += " where "
        _str_Create += "Tb37.EventCode"
        _str_Create += "<>" + CType(1, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs")) Then
            _str_Create += " and "
            _str_Create += "ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += " and "
        _str_Create += "Tb37.Serial"
        _str_Create += "=(Select max(convert(numeric(18,0),Serial"
        _str_Create += ")) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as tab where tab."
        _str_Create += "ID_TbPrs=@ID_TbPrs and "
        _str_Create += "tab.Type_TbInputHeaderAllHokm<>" + CType(2, String)
        _str_Create += " and "
        _str_Create += "tab.ID_TbPrs="
        _str_Create += "Tb37.ID_TbPrs"
        _str_Create += " and "
        _str_Create += "tab.Type_TbInputHeaderAllHokm="
        _str_Create += "Tb37.Type_TbInputHeaderAllHokm"
        _str_Create += " and "

        _str_Create += "((tab.DtEjra>=880101 and tab."

        _str_Create += "DtEjra< " + "901201" + " ) "
        _str_Create += " or "
        _str_Create += "(tab.DtEjra>=13880101 and tab."

        _str_Create += "DtEjra< " + "13901201" + " )) "

        _str_Create += " and tab."
        _str_Create += "EventCode"
        _str_Create += "<>" + CType(1, String)
        _str_Create += " and tab."
        _str_Create += "Serial <> 0 "

        _str_Create += " and tab.Serial in ( "
        _str_Create += "Select Serial"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tab77 "
        _str_Create += " where "
        _str_Create += "Tab77.ID_TbPrs=@ID_TbPrs"
        _str_Create += " and Tab77."
        _str_Create += "Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " and Tab77."
        _str_Create += "CodePardakht in ( "
        _str_Create += CType(ClsGlobal.CodePardakht.TafavotTatbigh, String)
        _str_Create += "," + CType(ClsGlobal.CodePardakht.AfzayeshJezeBBand11, String)
        _str_Create += "," + CType(ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, String) + ")"
        _str_Create += " )))  as Tb37"
        _str_Create += " left outer join "
        _str_Create += "( Select sum(Fi) as Fi"
        _str_Create += ",ID_TbPrs"
        _str_Create += ",Serial"
        _str_Create += ",Type_TbInputDetailAllHokm"
        _str_Create += " From ("
        _str_Create += " Select sum(convert(numeric(18,0),Fi)) as Fi"
        _str_Create += ",ID_TbPrs"
        _str_Create += ",Serial"
        _str_Create += ",Type_TbInputDetailAllHokm"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 As Tb77"
        _str_Create += " group by "
        _str_Create += "ID_TbPrs"
        _str_Create += ",Serial"
        _str_Create += ",CodePardakht"
        _str_Create += ",Type_TbInputDetailAllHokm"
        _str_Create += " having "
        _str_Create += "ID_TbPrs=@ID_TbPrs"
        _str_Create += " and "
        _str_Create += "Type_TbInputDetailAllHokm<>" + CType(2, String)
        _str_Create += " and "
        _str_Create += "CodePardakht in ( "
        _str_Create += CType(ClsGlobal.CodePardakht.TafavotTatbigh, String)
        _str_Create += "," + CType(ClsGlobal.CodePardakht.AfzayeshJezeBBand11, String)
        _str_Create += "," + CType(ClsGlobal.CodePardakht.TafavotTatbighHedeaghlAfzayesh, String) + ")"
        _str_Create += ")as tab "
        _str_Create += " group by "
        _str_Create += "ID_TbPrs"
        _str_Create += ",Serial"
        _str_Create += ",Type_TbInputDetailAllHokm"
        _str_Create += ") as Tb77"
        _str_Create += " on Tb37.ID_TbPrs"
        _str_Create += " = Tb77.ID_TbPrs"
        _str_Create += " and Tb37.Serial"
        _str_Create += " = Tb77.Serial"
        _str_Create += " and Tb37.Type_TbInputHeaderAllHokm"
        _str_Create += " = Tb77.Type_TbInputDetailAllHokm"

        _str_Create += ") as Tb_TafavotTatbigh_88"
        _str_Create += " where "
        _str_Create += "ID_TbPrs"
        _str_Create += " = "
        _str_Create += "Tb_TafavotTatbigh_88.Col381"

        'Max_Score_Tadil ,Last_Fi_Tadil ,Year_Last_Fi_Tadil 

        _str_Create += " Update @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37"
        _str_Create += " set Max_Score_Tadil="
        _str_Create += "Tb_Last_Tadil.Max_Score_Tadil"
        _str_Create += " , Last_Fi_Tadil="
        _str_Create += "Tb_Last_Tadil.Last_Fi_Tadil"
        _str_Create += " , Year_Last_Fi_Tadil="
        _str_Create += "Tb_Last_Tadil.Year_Last_Fi_Tadil"
        _str_Create += " from "


        _str_Create += " ( Select "
        _str_Create += "Tab_Max_Score_Tadil.Col1059"
        _str_Create += " ,Max_Score_Tadil"
        _str_Create += " ,Last_Fi_Tadil"
        _str_Create += " ,Year_Last_Fi_Tadil"
        _str_Create += " from "

        _str_Create += " ( Select "
        _str_Create += "ID_TbPrs as Col1059"
        _str_Create += " ,coalesce(convert(numeric(18,11),max(convert(numeric(18,11),Score))),0) as Max_Score_Tadil"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tb77"
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",CodePardakht"
        _str_Create += " having "
        _str_Create += "CodePardakht=" + CType(ClsGlobal.CodePardakht.Tadil, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs")) Then
            _str_Create += " and ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += " ) as  Tab_Max_Score_Tadil"
        _str_Create += " inner join "
        _str_Create += "(  Select "
        _str_Create += "ID_TbPrs as Col1059"
        _str_Create += " ,coalesce(max(convert(numeric(18,0),Fi)),0) as Last_Fi_Tadil"
        _str_Create += ",Sal_TbInputDetailAllHokm as Year_Last_Fi_Tadil"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tb77"
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",CodePardakht"
        _str_Create += ",Serial"
        _str_Create += ",Sal_TbInputDetailAllHokm"
        _str_Create += " having "
        _str_Create += "CodePardakht=" + CType(ClsGlobal.CodePardakht.Tadil, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs")) Then
            _str_Create += " and ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += " and Serial =( select "
        _str_Create += " max(Serial) as Serial from "
        _str_Create += "(Select coalesce(max(convert(numeric(18,0),Serial)),0) as Serial"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as _Temp "
        _str_Create += " group by _Temp.ID_TbPrs"
        _str_Create += ", _Temp.CodePardakht"
        _str_Create += ", _Temp.Fi"
        _str_Create += " having _Temp.ID_TbPrs"
        _str_Create += "=Tb77.ID_TbPrs"
        _str_Create += " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) <> 0  "
        _str_Create += " and coalesce(max(convert(numeric(18,0),Fi)),0) <> 0  "
        _str_Create += " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) = " + CType(ClsGlobal.CodePardakht.Tadil, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs")) Then
            _str_Create += " and _Temp.ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += ") as tab "
        _str_Create += ")"
        _str_Create += " )  as Tab_Tb_Last_Tadil"
        _str_Create += " on Tab_Tb_Last_Tadil.Col1059"
        _str_Create += " = Tab_Max_Score_Tadil.Col1059"
        _str_Create += ") as Tb_Last_Tadil"
        _str_Create += " where ID_TbPrs"
        _str_Create += " = Tb_Last_Tadil.Col1059"

        'Max_Score_TafavotBandYe98 ,Last_Fi_TafavotBandYe98 ,Year_Last_Fi_TafavotBandYe98 
        _str_Create += " Update @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37"
        _str_Create += " set Max_Score_TafavotBandYe98="
        _str_Create += "Tb_Last_TafavotBandYe98.Max_Score_TafavotBandYe98"
        _str_Create += " , Last_Fi_TafavotBandYe98="
        _str_Create += "Tb_Last_TafavotBandYe98.Last_Fi_TafavotBandYe98"
        _str_Create += " , Year_Last_Fi_TafavotBandYe98="
        _str_Create += "Tb_Last_TafavotBandYe98.Year_Last_Fi_TafavotBandYe98"
        _str_Create += " from "


        _str_Create += " ( Select "
        _str_Create += "Tab_Max_Score_TafavotBandYe98.Col1059"
        _str_Create += " ,Max_Score_TafavotBandYe98"
        _str_Create += " ,Last_Fi_TafavotBandYe98"
        _str_Create += " ,Year_Last_Fi_TafavotBandYe98"
        _str_Create += " from "

        _str_Create += " ( Select "
        _str_Create += "ID_TbPrs as Col1059"
        _str_Create += " ,coalesce(convert(numeric(18,11),max(convert(numeric(18,11),Score))),0) as Max_Score_TafavotBandYe98"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tb77"
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",CodePardakht"
        _str_Create += " having "
        _str_Create += "CodePardakht=" + CType(ClsGlobal.CodePardakht.TafavotBandYe98, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs")) Then
            _str_Create += " and ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += " ) as  Tab_Max_Score_TafavotBandYe98"
        _str_Create += " inner join "
        _str_Create += "(  Select "
        _str_Create += "ID_TbPrs as Col1059"
        _str_Create += " ,coalesce(max(convert(numeric(18,0),Fi)),0) as Last_Fi_TafavotBandYe98"
        _str_Create += ",Sal_TbInputDetailAllHokm as Year_Last_Fi_TafavotBandYe98"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as Tb77"
        _str_Create += " group by ID_TbPrs"
        _str_Create += ",CodePardakht"
        _str_Create += ",Serial"
        _str_Create += ",Sal_TbInputDetailAllHokm"
        _str_Create += " having "
        _str_Create += "CodePardakht=" + CType(ClsGlobal.CodePardakht.TafavotBandYe98, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs")) Then
            _str_Create += " and ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += " and Serial =( select "
        _str_Create += " max(Serial) as Serial from "
        _str_Create += "(Select coalesce(max(convert(numeric(18,0),Serial)),0) as Serial"
        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb77 as _Temp "
        _str_Create += " group by _Temp.ID_TbPrs"
        _str_Create += ", _Temp.CodePardakht"
        _str_Create += ", _Temp.Fi"
        _str_Create += " having _Temp.ID_TbPrs"
        _str_Create += "=Tb77.ID_TbPrs"
        _str_Create += " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) <> 0  "
        _str_Create += " and coalesce(max(convert(numeric(18,0),Fi)),0) <> 0  "
        _str_Create += " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) = " + CType(ClsGlobal.CodePardakht.TafavotBandYe98, String)
        If (objClsDataBase._lstParameterName.Contains("@ID_TbPrs")) Then
            _str_Create += " and _Temp.ID_TbPrs=@ID_TbPrs"
        End If
        _str_Create += ") as tab "
        _str_Create += ")"
        _str_Create += " )  as Tab_Tb_Last_TafavotBandYe98"
        _str_Create += " on Tab_Tb_Last_TafavotBandYe98.Col1059"
        _str_Create += " = Tab_Max_Score_TafavotBandYe98.Col1059"
        _str_Create += ") as Tb_Last_TafavotBandYe98"
        _str_Create += " where ID_TbPrs"
        _str_Create += " = Tb_Last_TafavotBandYe98.Col1059"

        Dim _DtEnd As String = CType(If(_Var_DtEnd.Length >= 8 AndAlso CDbl(_Var_DtEnd.Substring(4, 2)) < 7 AndAlso CDbl(_Var_DtEnd.Substring(6, 2)) = 31, _Var_DtEnd.Substring(0, 7) + "0", _Var_DtEnd), String)

        _str_Create += " Update @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 set EndDate="
        _str_Create += "tab.EndDate"
        _str_Create += ",Per="
        _str_Create += "( Select tab.Per"
        _str_Create += " where Fi_Shoghl<>0"
        _str_Create += " union select 0 where Fi_Shoghl=0) "
        _str_Create += " From "
        _str_Create += "(select tab.ID_TbPrs as Tab_ID_TbPrs"
        _str_Create += ",tab.Serial as Tab_Serial"
        _str_Create += ",tab._Calc as Tab__Calc"
        _str_Create += ",tab.DtEjra"
        _str_Create += ",tab.EndDate"
        _str_Create += ",SUBSTRING(tab.EndDate_Calc,1,4)*360 "
        _str_Create += "-SUBSTRING(tab.DtEjra_Calc,1,4)*360  "
        _str_Create += "+SUBSTRING(tab.EndDate_Calc,5,2) * 30 "
        _str_Create += "-SUBSTRING(tab.DtEjra_Calc,5,2) *30 "
        _str_Create += "+SUBSTRING(tab.EndDate_Calc,7,2) "
        _str_Create += "-SUBSTRING(tab.DtEjra_Calc,7,2) as  Per"

        _str_Create += " From "
        _str_Create += "(Select Tb37.ID_TbPrs"
        _str_Create += ",Tb37.Serial"
        _str_Create += ",Tb37.DtEjra"
        _str_Create += ",convert(nvarchar(10),Tb37.DtEjra_Calc) as DtEjra_Calc"
        _str_Create += ",Tb37._Calc"
        _str_Create += ",(select DtEjra where "
        _str_Create += "_Calc < 1000 "
        _str_Create += " union "
        _str_Create += " select coalesce( "
        _str_Create += "(select min(Convert(numeric(18, 0),DtEjra"
        _str_Create += ")) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab  where "
        _str_Create += "Tb37.ID_TbPrs"
        _str_Create += "=Tab.ID_TbPrs"
        _str_Create += " And Convert(numeric(18, 0),Tb37.Serial) < "
        _str_Create += " Convert(numeric(18, 0), TAB.Serial))"

        _str_Create += " , " + _Var_DtEnd + " )"
        _str_Create += " where _Calc > 1000 "
        _str_Create += ") as EndDate"

        _str_Create += ",convert(nvarchar(10),(select DtEjra_Calc where "
        _str_Create += "_Calc < 1000 "
        _str_Create += " union "
        _str_Create += " select coalesce( "
        _str_Create += "(select min(Convert(numeric(18, 0),DtEjra_Calc"
        _str_Create += ")) from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tab  where "
        _str_Create += "Tb37.ID_TbPrs"
        _str_Create += "=Tab.ID_TbPrs"
        _str_Create += " And Convert(numeric(18, 0),Tb37.Serial) < "
        _str_Create += " Convert(numeric(18, 0), TAB.Serial))"
        _str_Create += " , " + _DtEnd + " )"

        _str_Create += " where _Calc > 1000 "
        _str_Create += ")) as EndDate_Calc"

        _str_Create += " from @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37 as Tb37"


        _str_Create += ") as tab "
        _str_Create += ") as tab "
        _str_Create += " where "
        _str_Create += "ID_TbPrs=Tab_ID_TbPrs"
        _str_Create += " And "
        _str_Create += "Serial=Tab_Serial"
        _str_Create += " And "
        _str_Create += "_Calc=Tab__Calc"
        _str_Create += " And "
        _str_Create += "_Calc=1" + CType(ClsGlobal._CurrentMantaghe, String)

        SQL = " Select "

        SQL += ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand(True, False, False)
        SQL += " From ("

        SQL += " Select " + _
            ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand(False, False, False)

        SQL += " From  @Temp_" + _Nserial + "_" + ClsGlobal._MyComputerName.Replace("-", "_") + "_Tb37"
        SQL += ") as Tab "
        SQL += " order by _Calc Asc "
        SQL += ",StartDate Desc "
        SQL += ",Serial Desc "
        _str_Create += SQL
        Return _str_Create

    End Function

#End Region

End Class
