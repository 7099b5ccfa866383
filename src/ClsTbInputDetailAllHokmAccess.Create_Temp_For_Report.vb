Imports System.Data.OleDb
Imports misarel.ClsGlobal
Imports CrystalDecisions.Shared

Partial Public Class ClsTbInputDetailAllHokmAccess

    Public Shared Function _Create_Temp_For_Report(ByVal _info As ClsTbInputHeaderAllHokmView.InfoTable _
                                     , ByVal _Nserial As String _
                                     , ByRef objClsDataBase As ClsDataBase _
                                     , ByVal _Var_DtEjra As String _
                                     , ByVal _Var_DtEnd As String _
                                     , Optional ByVal _lst As Generic.List(Of Long) = Nothing _
                                     ) As String

        Dim _Command As String
        Dim _CmndSelectValueTemp As String = String.Empty
        Dim strFi As String
        Dim strScore As String
        Dim strTb As String
        Dim i As Integer
        Dim j, k As Integer
        Dim TempCodePardakht As String
        Dim TempFi As String
        Dim TempScore As String


        Dim _cmd_84_86 As String = String.Empty

        _cmd_84_86 = _cmd_84_86 &
                   " Declare @Temp__" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 Table (" &
                       "Code nvarchar(max) Null," &
                       "DtEjra nvarchar(max) Null," &
                       "DtEjra_Calc nvarchar(max) Null," &
                       "EndDate nvarchar(max) Null," &
                       "Per nvarchar(max) Null," &
                       "Serial nvarchar(max) Null," &
                       "RotbehShoghli nvarchar(max) Null," &
                       "PerfectTalent nvarchar(max) Null," &
                       "Tabaghe nvarchar(max) Null," &
                       "ID_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "ID_TbPrs nvarchar(max) Null," &
                       "RotbeHerfei nvarchar(max) Null," &
                       "Raste_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "TypeIsar_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "Course nvarchar(max) Null," &
                       "GradeRotbe nvarchar(max) Null," &
                       "ChildNo nvarchar(max) Null," &
                       "YearGov nvarchar(max) Null," &
                       "MonthGov nvarchar(max) Null," &
                       "DayGov nvarchar(max) Null," &
                       "YearErfaghi nvarchar(max) Null," &
                       "MonthErfaghi nvarchar(max) Null," &
                       "DayErfaghi nvarchar(max) Null," &
                       "Yearbaz nvarchar(max) Null," &
                       "Monthbaz nvarchar(max) Null," &
                       "Daybaz nvarchar(max) Null," &
                       "Rank nvarchar(max) Null," &
                       "EventCode nvarchar(max) Null," &
                       "DtTimeModified_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "DtSodor nvarchar(max) Null," &
                       "NoSodor nvarchar(max) Null," &
                       "ReshteMadrak nvarchar(max) Null," &
                       "Madrak nvarchar(max) Null," &
                       "Post nvarchar(max) Null," &
                       "CodePost nvarchar(max) Null," &
                       "ReshteShoghli nvarchar(max) Null," &
                       "StatusTaahol nvarchar(max) Null," &
                       "Type_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "BandZ_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm nvarchar(max) Null," &
                       "_Calc  nvarchar(max) Null" &
                       ")"


        _cmd_84_86 = _cmd_84_86 &
                  " Declare @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 Table (" &
                      "Code nvarchar(max) Null," &
                      "DtEjra nvarchar(max) Null," &
                      "DtEjra_Calc nvarchar(max) Null," &
                      "EndDate nvarchar(max) Null," &
                      "Per nvarchar(max) Null," &
                      "Serial nvarchar(max) Null," &
                      "RotbehShoghli nvarchar(max) Null," &
                      "PerfectTalent nvarchar(max) Null," &
                      "Tabaghe nvarchar(max) Null," &
                      "ID_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "ID_TbPrs nvarchar(max) Null," &
                      "RotbeHerfei nvarchar(max) Null," &
                      "Raste_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "TypeEstekhdam_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "TypeIsar_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "Course nvarchar(max) Null," &
                      "GradeRotbe nvarchar(max) Null," &
                      "ChildNo nvarchar(max) Null," &
                      "YearGov nvarchar(max) Null," &
                      "MonthGov nvarchar(max) Null," &
                      "DayGov nvarchar(max) Null," &
                      "YearErfaghi nvarchar(max) Null," &
                      "MonthErfaghi nvarchar(max) Null," &
                      "DayErfaghi nvarchar(max) Null," &
                      "Yearbaz nvarchar(max) Null," &
                      "Monthbaz nvarchar(max) Null," &
                      "Daybaz nvarchar(max) Null," &
                      "Rank nvarchar(max) Null," &
                      "EventCode nvarchar(max) Null," &
                      "DtTimeModified_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "DtSodor nvarchar(max) Null," &
                      "NoSodor nvarchar(max) Null," &
                      "ReshteMadrak nvarchar(max) Null," &
                      "Madrak nvarchar(max) Null," &
                      "Post nvarchar(max) Null," &
                      "CodePost nvarchar(max) Null," &
                      "ReshteShoghli nvarchar(max) Null," &
                      "StatusTaahol nvarchar(max) Null," &
                      "Type_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "BandZ_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm nvarchar(max) Null," &
                      "_Calc  nvarchar(max) Null," &
                      "Fi_TafavotTatbigh_88 nvarchar(max) Null," &
                      "Fi_TafavotTatbigh_All nvarchar(max) Null," &
                      "Last_Fi_TafavotBandYe98 nvarchar(max) Null," &
                      "Last_Fi_Tadil nvarchar(max) Null," &
                      "Max_Score_Tadil nvarchar(max) Null," &
                      "Max_Score_TafavotBandYe98 nvarchar(max) Null," &
                      "Year_Last_Fi_TafavotBandYe98 nvarchar(max) Null," &
                      "Year_Last_Fi_Tadil nvarchar(max) Null,"

        For i = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
            strTb = ClsGlobal._GetNamesItem_For_Position(i, "TablesName", False)
            strFi = ClsGlobal._GetNamesItem_For_Position(i, "Fi", True)
            strScore = ClsGlobal._GetNamesItem_For_Position(i, "Score", True)
            If Not IsNothing(strFi) Then
                _cmd_84_86 = _cmd_84_86 &
                                   strFi & " nvarchar(max) Null,"
                _cmd_84_86 = _cmd_84_86 &
                               strScore & " nvarchar(max) Null,"
                _cmd_84_86 = _cmd_84_86 &
                               "ID_TbInputDetailAllHokm_" & CStr(i) & " nvarchar(max) Null,"
            End If
        Next

        _cmd_84_86 = _cmd_84_86.Remove(_cmd_84_86.Length - 1, 1) & ")"

        _cmd_84_86 = _cmd_84_86 &
                  " Declare @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77_Max Table (" &
                      "Serial nvarchar(max) Null," &
                      "ID_TbPrs nvarchar(max) Null)"

        _cmd_84_86 = _cmd_84_86 &
                 " Declare @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 Table (" &
                     "CodePardakht nvarchar(max) Null," &
                     "Code nvarchar(max) Null," &
                     "Fi nvarchar(max) Null," &
                     "Score nvarchar(max) Null," &
                     "Serial nvarchar(max) Null," &
                     "ID_TbInputDetailAllHokm nvarchar(max) Null," &
                     "ID_TbPrs nvarchar(max) Null," &
                     "DtTimeModified nvarchar(max) Null," &
                     "Sal_TbInputDetailAllHokm nvarchar(max) Null," &
                     "Type_TbInputDetailAllHokm nvarchar(max) Null" &
                     ")"

        _Command = _
                           ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header)

        If objClsDataBase._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + "Col382" + "=@" + "ID_TbInputHeaderAllHokm"
            objClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
        End If

        If objClsDataBase._lstParameterName.Contains("@Serial") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + ClsGlobal._GetString_DecryptByPassPhrase("Col606", "Serial", _TypeItem._Select_Condition, False, "", False)
            objClsDataBase._lstParameterName.Add("@Serial")
        End If

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _CmndSelectValueTemp +=
                        IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                        + ClsGlobal._GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
        End If

        If objClsDataBase._lstParameterName.Contains("@Code") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + ClsGlobal._GetString_DecryptByPassPhrase("Col383", "Code", _TypeItem._Select_Condition, False, "", False)
        End If

        _cmd_84_86 = _cmd_84_86 &
                        " insert into @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77_Max (" &
                             "ID_TbPrs," &
                             "Serial)"

        _cmd_84_86 = _cmd_84_86 &
                   " Select ID_TbPrs" &
                   ",Max(Serial) as Serial"
        _cmd_84_86 = _cmd_84_86 &
                   " From ("

        _cmd_84_86 = _cmd_84_86 &
                   "Select convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059))" &
                          " as ID_TbPrs"

        _cmd_84_86 = _cmd_84_86 &
                           ",convert(numeric(18,0), convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1061)))" &
                           " as Serial"

        _cmd_84_86 = _cmd_84_86 &
                         " From Tb77"

        Dim _CmndSelectValueTb37 As String = _CmndSelectValueTemp
        _CmndSelectValueTemp = String.Empty
        If objClsDataBase._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + "ID_TbInputHeaderAllHokm" + "=@" + "ID_TbInputHeaderAllHokm"
        End If


        If objClsDataBase._lstParameterName.Contains("@Serial") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + ClsGlobal._GetString_DecryptByPassPhrase("Col1061", "Serial", _TypeItem._Select_Condition, False, "", False)
        End If


        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True Then
            _CmndSelectValueTemp +=
                        IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                        + ClsGlobal._GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
        End If

        If objClsDataBase._lstParameterName.Contains("@Code") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + ClsGlobal._GetString_DecryptByPassPhrase("Col383", "Code", _TypeItem._Select_Condition, False, "", False)
        End If

        _cmd_84_86 += IIf(_CmndSelectValueTemp <> String.Empty, " where ", " ") + _CmndSelectValueTemp

        _cmd_84_86 = _cmd_84_86 & " ) as Tab "
        _cmd_84_86 = _cmd_84_86 &
                     " Group by ID_TbPrs"

        _cmd_84_86 = _cmd_84_86 &
                " insert into @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77("
        _cmd_84_86 = _cmd_84_86 &
                    ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header) & ")"

        _cmd_84_86 = _cmd_84_86 &
                      " Select " & ClsTbInputDetailAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase)

        _cmd_84_86 = _cmd_84_86 &
                     " From Tb77"

        _cmd_84_86 = _cmd_84_86 &
                     " Inner join @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77_Max as Tab on " &
                                                                 " Tab.ID_TbPrs" &
            " =  convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1059))" &
                                                                 " and Tab.Serial" &
            " =  convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col1061))"
        _cmd_84_86 = _cmd_84_86 & " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col2129))" _
                          & "<>" & CStr(ClsGlobal._InputType._MainInputType)
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True Then
            _CmndSelectValueTemp += " and " & ClsGlobal._GetString_DecryptByPassPhrase("Col1059", "ID_TbPrs", _TypeItem._Select_Condition, False, "", False)
        End If

        If objClsDataBase._lstParameterName.Contains("@Serial") = True Then
            _CmndSelectValueTemp += " and " & ClsGlobal._GetString_DecryptByPassPhrase("Col1061", "Serial", _TypeItem._Select_Condition, False, "", False)
        End If

        _cmd_84_86 += IIf(_CmndSelectValueTemp <> String.Empty, " where ", "") + _CmndSelectValueTemp

        _CmndSelectValueTemp = String.Empty

        If objClsDataBase._lstParameterName.Contains("@ID_TbInputHeaderAllHokm") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + "ID_TbInputHeaderAllHokm" + "=@" + "ID_TbInputHeaderAllHokm"
        End If
        If objClsDataBase._lstParameterName.Contains("@Serial") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + "Serial" + "=@" + "Serial"
        End If
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") = True Then
            _CmndSelectValueTemp +=
                        IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                        + "ID_TbPrs" + "=@" + "ID_TbPrs"
        End If

        If objClsDataBase._lstParameterName.Contains("@Code") = True Then
            _CmndSelectValueTemp += IIf(_CmndSelectValueTemp <> String.Empty, " and ", "").ToLower _
                                + "Code" + "=@" + "Code"
        End If


        _cmd_84_86 = _cmd_84_86 &
                 " insert into @Temp__" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
        _cmd_84_86 = _cmd_84_86 &
                     ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header) & ")"

        _cmd_84_86 = _cmd_84_86 &
                   " Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(_Type_Value_Return._Select_Source_By_DecryptByPassPhrase) _
                              & " From Tb37"
        _cmd_84_86 = _cmd_84_86 & " where convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063"
        _cmd_84_86 = _cmd_84_86 & "))<>" & CStr(ClsGlobal._EventCode._Jadid)
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _cmd_84_86 += IIf(_CmndSelectValueTb37 <> String.Empty, " and ", "") + _CmndSelectValueTb37
            _cmd_84_86 = _cmd_84_86 & " AND convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col381))=@ID_TbPrs"
        End If
        _cmd_84_86 = _cmd_84_86 & " and convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col606))"
        _cmd_84_86 = _cmd_84_86 & "=(select max(Serial) From "
        _cmd_84_86 = _cmd_84_86 &
                        "@Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77_Max as Tab Where "
        _cmd_84_86 = _cmd_84_86 & " convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col381))"
        _cmd_84_86 = _cmd_84_86 & " =  Tab.ID_TbPrs"
        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _cmd_84_86 = _cmd_84_86 & " and "
            _cmd_84_86 = _cmd_84_86 & "Tab.ID_TbPrs=@ID_TbPrs"
        End If
        _cmd_84_86 = _cmd_84_86 & " ) "

        _cmd_84_86 = _cmd_84_86 & " and "
        _cmd_84_86 = _cmd_84_86 & " ( "
        _cmd_84_86 = _cmd_84_86 & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col378))>=" & _Var_DtEjra
        _cmd_84_86 = _cmd_84_86 & " or "
        _cmd_84_86 = _cmd_84_86 & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063))"
        _cmd_84_86 = _cmd_84_86 & "=" & CStr(_EventCode._Barg_Estefa)
        _cmd_84_86 = _cmd_84_86 & " or "
        _cmd_84_86 = _cmd_84_86 & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063))"
        _cmd_84_86 = _cmd_84_86 & "=" & CStr(_EventCode._Barg_Tatilat)
        _cmd_84_86 = _cmd_84_86 & " or "
        _cmd_84_86 = _cmd_84_86 & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col1063))"
        _cmd_84_86 = _cmd_84_86 & "=" & CStr(_EventCode._Mazad)
        _cmd_84_86 = _cmd_84_86 & " ) "


        _cmd_84_86 = _cmd_84_86 & " and "
        _cmd_84_86 = _cmd_84_86 & "convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Tb37.Col378))>13880101"


        _cmd_84_86 = _cmd_84_86 &
                  " insert into @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37("
        _cmd_84_86 = _cmd_84_86 &
                      ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Header) & ",DtEjra_Calc,EndDate,Per,_Calc )"
        _Command &= ",0 as DtEjra_Calc"

        _cmd_84_86 = _cmd_84_86 &
                   "Select " & _Command & ",0 as EndDate, 0 as Per , 1" & CStr(ClsGlobal._CurrentMantaghe) & " as _Calc" &
                   " From @Temp__" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 As Tb37"

        If _CmndSelectValueTemp <> String.Empty Then
            _cmd_84_86 = _cmd_84_86 & " Where " & _CmndSelectValueTemp
        End If

        _cmd_84_86 += IIf(_CmndSelectValueTemp <> String.Empty, " and ", " Where ")

        _cmd_84_86 = _cmd_84_86 & "EventCode" & "<>" & CStr(_EventCode._Jadid)

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then
            _cmd_84_86 = _cmd_84_86 & " AND ID_TbPrs=@ID_TbPrs"
        End If

        _cmd_84_86 = _cmd_84_86 & " AND Serial in ("
        _cmd_84_86 = _cmd_84_86 & " Select Serial"
        _cmd_84_86 = _cmd_84_86 & " From "
        _cmd_84_86 = _cmd_84_86 & " (Select ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 & ",DtEjra"
        _cmd_84_86 = _cmd_84_86 & ",max(convert(numeric(18,0),Serial)) as Serial"
        _cmd_84_86 = _cmd_84_86 & " From "
        _cmd_84_86 = _cmd_84_86 & "(Select "
        _cmd_84_86 = _cmd_84_86 & "Tab.ID_TbPrs as ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 & ",Tab.DtEjra as DtEjra"
        _cmd_84_86 = _cmd_84_86 & ",Tab.Serial as Serial"

        _cmd_84_86 = _cmd_84_86 & " from @Temp__" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tab "
        _cmd_84_86 = _cmd_84_86 & " where Tab.ID_TbPrs=Tb37.ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 & " AND Tab.Type_TbInputHeaderAllHokm=" & CStr(_InputType._Update)
        _cmd_84_86 = _cmd_84_86 & " )as tab "
        _cmd_84_86 = _cmd_84_86 & " group by ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 & ",DtEjra"
        _cmd_84_86 = _cmd_84_86 & " )as tab )"

        _cmd_84_86 = _cmd_84_86 & " AND Type_TbInputHeaderAllHokm=" & CStr(_InputType._Update)

        _cmd_84_86 = _cmd_84_86 & " AND EventCode<>" & CStr(_EventCode._Tatil)
        _cmd_84_86 = _cmd_84_86 & " AND EventCode<>" & CStr(_EventCode._S_Baz_Khedmati)
        _cmd_84_86 = _cmd_84_86 & " AND EventCode<>" & CStr(_EventCode._Mamoriyat)
        _cmd_84_86 = _cmd_84_86 & " AND EventCode<>" & CStr(_EventCode._Daim_Kar)
        _cmd_84_86 = _cmd_84_86 & " AND EventCode<>" & CStr(_EventCode._Keshidan_Vozife)


        Dim _k As Integer

        _k = 5

        For k = 1 To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1 Step _k

            _CmndSelectValueTemp = String.Empty
            TempScore = String.Empty
            TempCodePardakht = String.Empty
            TempFi = String.Empty

            TempScore = TempScore &
                       " From @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"

            TempFi = "Tb37.ID_TbPrs as Col381"
            TempFi &= ",Tb37.Serial as Col606"
            j = 1
            Do While (j + k - 1 < ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None)) And Not (j Mod (_k + 1) = 0)

                strTb = ClsGlobal._GetNamesItem_For_Position(k + j - 1, "TablesName", False)

                strFi = ClsGlobal._GetNamesItem_For_Position(k + j - 1, "Fi", True)

                strScore = ClsGlobal._GetNamesItem_For_Position(k + j - 1, "Score", True)

                TempScore = TempScore &
                           " left outer join @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as " & strTb & " on "

                TempScore = TempScore & ClsGlobal._GetCondition_ValueCodePardakht_For_Position(k + j - 1, "", strTb & ".CodePardakht", False, True, True)

                TempScore = TempScore & " and coalesce(Tb37.ID_TbPrs,0)="
                TempScore = TempScore & " coalesce(" & strTb & ".ID_TbPrs,0)"

                TempScore = TempScore & " and coalesce(Tb37.Serial,0)="
                TempScore = TempScore & " coalesce(" & strTb & ".Serial,0)"

                TempCodePardakht &= strFi & "=Tab." & strFi & ","
                TempCodePardakht &= strScore & "=Tab." & strScore & ","
                TempCodePardakht &= "ID_TbInputDetailAllHokm_" & CStr(k + j - 1) & "=Tab.ID_TbInputDetailAllHokm_" & CStr(k + j - 1) & ","

                TempFi &= "," & strTb & ".Fi as " & strFi
                TempFi &= "," & strTb & ".Score as " & strScore
                TempFi &= "," & strTb & ".ID_TbInputDetailAllHokm as " & "ID_TbInputDetailAllHokm_" & CStr(k + j - 1)

                j += 1
            Loop
            TempScore = " Select " & TempFi & TempScore
            TempCodePardakht = TempCodePardakht.Remove(TempCodePardakht.Length - 1, 1)
            _cmd_84_86 = _cmd_84_86 &
                       " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"

            _cmd_84_86 = _cmd_84_86 & " Set " & TempCodePardakht &
                  " From "
            _cmd_84_86 = _cmd_84_86 &
                 "(" & TempScore & ") as tab "
            _cmd_84_86 = _cmd_84_86 &
                         " where Serial"
            _cmd_84_86 = _cmd_84_86 &
                        "=tab.Col606"
            _cmd_84_86 = _cmd_84_86 &
                        " and ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 &
                        "=tab.Col381"

        Next

        _cmd_84_86 = _cmd_84_86 &
                     " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"


        _cmd_84_86 = _cmd_84_86 &
                     " set DtEjra_Calc="
        _cmd_84_86 = _cmd_84_86 & "( Select DtEjra - 1  "
        _cmd_84_86 = _cmd_84_86 & " where "
        _cmd_84_86 = _cmd_84_86 & "convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        _cmd_84_86 = _cmd_84_86 & " And "
        _cmd_84_86 = _cmd_84_86 & "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31"
        _cmd_84_86 = _cmd_84_86 & " union "
        _cmd_84_86 = _cmd_84_86 & " select DtEjra"
        _cmd_84_86 = _cmd_84_86 & " where "
        _cmd_84_86 = _cmd_84_86 & " not (convert(numeric(18,0),SUBSTRING(DtEjra,5,2))<7 "
        _cmd_84_86 = _cmd_84_86 & " And "
        _cmd_84_86 = _cmd_84_86 & "convert(numeric(18,0),SUBSTRING(DtEjra,7,2))=31))"

        'Fi_TafavotTatbigh_88 **************************************************************************************************************

        _cmd_84_86 = _cmd_84_86 &
                     " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"


        _cmd_84_86 = _cmd_84_86 &
                     " set Fi_TafavotTatbigh_88="



        _cmd_84_86 = _cmd_84_86 &
                               "Tb_TafavotTatbigh_88.Fi_TafavotTatbigh_88"

        _cmd_84_86 = _cmd_84_86 &
                               " from "

        '-----------------------------------------------
        _cmd_84_86 = _cmd_84_86 & " ( Select "
        _cmd_84_86 = _cmd_84_86 &
                     "Tb37.ID_TbPrs as Col381"
        _cmd_84_86 = _cmd_84_86 &
                           ",Tb37.Serial"

        _cmd_84_86 = _cmd_84_86 & " ,coalesce( Fi   , 0 ) as  Fi_TafavotTatbigh_88"

        _cmd_84_86 = _cmd_84_86 & " From "

        _cmd_84_86 = _cmd_84_86 & " ( Select "
        _cmd_84_86 = _cmd_84_86 &
                               "ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                           ",Serial"
        _cmd_84_86 = _cmd_84_86 &
                      ",Type_TbInputHeaderAllHokm"

        _cmd_84_86 = _cmd_84_86 &
                         " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as Tb37"

        _cmd_84_86 = _cmd_84_86 & " where "

            _cmd_84_86 = _cmd_84_86 &
                               "Tb37.EventCode"
            _cmd_84_86 = _cmd_84_86 & "<>" & CStr(_EventCode._Jadid)

            If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then

                _cmd_84_86 = _cmd_84_86 & " and "
                _cmd_84_86 = _cmd_84_86 &
                    "ID_TbPrs=Tb37.ID_TbPrs"
            End If

            _cmd_84_86 = _cmd_84_86 & " and "

                _cmd_84_86 = _cmd_84_86 &
                           "Tb37.Serial"
                _cmd_84_86 = _cmd_84_86 &
                                   "=(Select max(convert(numeric(18,0),Serial"
                _cmd_84_86 = _cmd_84_86 &
                                   ")) from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37 as tab where tab."
                _cmd_84_86 = _cmd_84_86 &
                                                   "ID_TbPrs=Tb37.ID_TbPrs and "
                _cmd_84_86 = _cmd_84_86 & "tab.Type_TbInputHeaderAllHokm<>" & CStr(_InputType._MainInputType)
            _cmd_84_86 = _cmd_84_86 & " and "
            _cmd_84_86 = _cmd_84_86 & "tab.ID_TbPrs="
            _cmd_84_86 = _cmd_84_86 &
                               "Tb37.ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & " and "

            _cmd_84_86 = _cmd_84_86 & "tab.Type_TbInputHeaderAllHokm="
            _cmd_84_86 = _cmd_84_86 &
                               "Tb37.Type_TbInputHeaderAllHokm"

            _cmd_84_86 = _cmd_84_86 & " and "
                _cmd_84_86 = _cmd_84_86 & "((tab.DtEjra>=880101 and tab."
                    _cmd_84_86 = _cmd_84_86 & "DtEjra< 901201 ) "

                _cmd_84_86 = _cmd_84_86 & " or "
                _cmd_84_86 = _cmd_84_86 & "(tab.DtEjra>=13880101 and tab."
                    _cmd_84_86 = _cmd_84_86 & "DtEjra< 13901201 )) "


            _cmd_84_86 = _cmd_84_86 & " and tab."
                 _cmd_84_86 = _cmd_84_86 & "EventCode" & "<>" & CStr(_EventCode._Jadid)

            _cmd_84_86 = _cmd_84_86 & " and tab."
            _cmd_84_86 = _cmd_84_86 & "Serial <> 0 "

            _cmd_84_86 = _cmd_84_86 & " and tab.Serial in ( "
            _cmd_84_86 = _cmd_84_86 & "Select Serial"

            _cmd_84_86 = _cmd_84_86 & " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Tab77 "
            _cmd_84_86 = _cmd_84_86 & " where "
            _cmd_84_86 = _cmd_84_86 & "Tab77.ID_TbPrs=Tb37.ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & " and Tab77."
            _cmd_84_86 = _cmd_84_86 & "Type_TbInputDetailAllHokm<>" & CStr(_InputType._MainInputType)

            _cmd_84_86 = _cmd_84_86 & " and Tab77."
            _cmd_84_86 = _cmd_84_86 & "CodePardakht in ( "
            _cmd_84_86 = _cmd_84_86 & CStr(_CodePardakht._Jari)
            _cmd_84_86 = _cmd_84_86 & "," & CStr(_CodePardakht._Prim)
            _cmd_84_86 = _cmd_84_86 & "," & CStr(_CodePardakht._Pasandaz) & ")"

            _cmd_84_86 = _cmd_84_86 & " )))  as Tb37"


            _cmd_84_86 = _cmd_84_86 & " left outer join "

            _cmd_84_86 = _cmd_84_86 & "( Select "
            _cmd_84_86 = _cmd_84_86 & "sum(Fi)"
            _cmd_84_86 = _cmd_84_86 & " as Fi"
            _cmd_84_86 = _cmd_84_86 & ",ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & ",Serial"
            _cmd_84_86 = _cmd_84_86 & ",Type_TbInputDetailAllHokm"
            _cmd_84_86 = _cmd_84_86 & " From ("
            _cmd_84_86 = _cmd_84_86 & " Select sum(convert(numeric(18,0),Fi))"
            _cmd_84_86 = _cmd_84_86 & " as Fi"

            _cmd_84_86 = _cmd_84_86 & ",ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & ",Serial"
            _cmd_84_86 = _cmd_84_86 & ",Type_TbInputDetailAllHokm"
            _cmd_84_86 = _cmd_84_86 & " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 As Tb77"

                   _cmd_84_86 = _cmd_84_86 & " group by "

            _cmd_84_86 = _cmd_84_86 & "ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & ",Serial"

            _cmd_84_86 = _cmd_84_86 & ",CodePardakht"
            _cmd_84_86 = _cmd_84_86 & ",Type_TbInputDetailAllHokm"

            _cmd_84_86 = _cmd_84_86 & " having "


            _cmd_84_86 = _cmd_84_86 & "Type_TbInputDetailAllHokm<>" & CStr(_InputType._MainInputType)
            _cmd_84_86 = _cmd_84_86 & " and "
            _cmd_84_86 = _cmd_84_86 & "CodePardakht in ( "
            _cmd_84_86 = _cmd_84_86 & CStr(_CodePardakht._Jari)
            _cmd_84_86 = _cmd_84_86 & "," & CStr(_CodePardakht._Prim)
            _cmd_84_86 = _cmd_84_86 & "," & CStr(_CodePardakht._Pasandaz) & ")"

            _cmd_84_86 = _cmd_84_86 & ")as tab "

            _cmd_84_86 = _cmd_84_86 & " group by "
            _cmd_84_86 = _cmd_84_86 & "ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & ",Serial"
            _cmd_84_86 = _cmd_84_86 & ",Type_TbInputDetailAllHokm"
            _cmd_84_86 = _cmd_84_86 & ") as Tb77"
            _cmd_84_86 = _cmd_84_86 & " on Tb37.ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & " = Tb77.ID_TbPrs"
            _cmd_84_86 = _cmd_84_86 & " and Tb37.Serial"
            _cmd_84_86 = _cmd_84_86 & " = Tb77.Serial"

            _cmd_84_86 = _cmd_84_86 & " and Tb37.Type_TbInputHeaderAllHokm"
            _cmd_84_86 = _cmd_84_86 & " = Tb77.Type_TbInputDetailAllHokm"

            _cmd_84_86 = _cmd_84_86 & ") as Tb_TafavotTatbigh_88"

        _cmd_84_86 = _cmd_84_86 & " where "

                _cmd_84_86 = _cmd_84_86 &
                           "ID_TbPrs"

        _cmd_84_86 = _cmd_84_86 & " = "

           _cmd_84_86 = _cmd_84_86 &
               "Tb_TafavotTatbigh_88.Col381"

        '----------------------------------------------------------------
        _cmd_84_86 = _cmd_84_86 &
                           " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"

        _cmd_84_86 = _cmd_84_86 & " set Max_Score_Tadil="
        _cmd_84_86 = _cmd_84_86 &
                           "Tb_Last_Tadil.Max_Score_Tadil"
        _cmd_84_86 = _cmd_84_86 & " , Last_Fi_Tadil="
        _cmd_84_86 = _cmd_84_86 &
                          "Tb_Last_Tadil.Last_Fi_Tadil"

        _cmd_84_86 = _cmd_84_86 & " , Year_Last_Fi_Tadil="
        _cmd_84_86 = _cmd_84_86 &
                          "Tb_Last_Tadil.Year_Last_Fi_Tadil"

        _cmd_84_86 = _cmd_84_86 & " from "

        _cmd_84_86 = _cmd_84_86 & " ( Select "

        _cmd_84_86 = _cmd_84_86 &
                         "Tab_Max_Score_Tadil.Col1059"

        _cmd_84_86 = _cmd_84_86 &
                            " ,Max_Score_Tadil"

        _cmd_84_86 = _cmd_84_86 &
                             " ,Last_Fi_Tadil"

        _cmd_84_86 = _cmd_84_86 &
                             " ,Year_Last_Fi_Tadil"

        _cmd_84_86 = _cmd_84_86 & " from "

        _cmd_84_86 = _cmd_84_86 & " ( Select "

        _cmd_84_86 = _cmd_84_86 &
                      "ID_TbPrs as Col1059"

        _cmd_84_86 = _cmd_84_86 &
                         " ,coalesce(convert(numeric(18,11),max(convert(numeric(18,11),Score))),0) as Max_Score_Tadil"

        _cmd_84_86 = _cmd_84_86 &
                        " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Tb77"

        _cmd_84_86 = _cmd_84_86 &
                        " group by ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                           ",CodePardakht"

        _cmd_84_86 = _cmd_84_86 &
                       " having "
        _cmd_84_86 = _cmd_84_86 & "CodePardakht=" & CStr(_CodePardakht._MinuseMashmool)

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then

            _cmd_84_86 = _cmd_84_86 & " and ID_TbPrs=@ID_TbPrs"

        End If

        _cmd_84_86 = _cmd_84_86 & " ) as  Tab_Max_Score_Tadil"

        '--------------------------
        _cmd_84_86 = _cmd_84_86 & " inner join "

        _cmd_84_86 = _cmd_84_86 & "(  Select "

        _cmd_84_86 = _cmd_84_86 &
                      "ID_TbPrs as Col1059"

        _cmd_84_86 = _cmd_84_86 & " ,coalesce(max(convert(numeric(18,0),Fi)),0) as Last_Fi_Tadil"
        _cmd_84_86 = _cmd_84_86 & ",Sal_TbInputDetailAllHokm as Year_Last_Fi_Tadil"

        _cmd_84_86 = _cmd_84_86 &
                        " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Tb77"

        _cmd_84_86 = _cmd_84_86 &
                            " group by ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                                ",CodePardakht"
        _cmd_84_86 = _cmd_84_86 &
                                ",Serial"

        _cmd_84_86 = _cmd_84_86 &
                            ",Sal_TbInputDetailAllHokm"
        _cmd_84_86 = _cmd_84_86 &
                       " having "
        _cmd_84_86 = _cmd_84_86 & "CodePardakht=" & CStr(_CodePardakht._MinuseMashmool)

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then

            _cmd_84_86 = _cmd_84_86 & " and ID_TbPrs=@ID_TbPrs"

        End If

        _cmd_84_86 = _cmd_84_86 & " and Serial =( select "

        _cmd_84_86 = _cmd_84_86 &
                  " max(Serial) as Serial from "


        _cmd_84_86 = _cmd_84_86 &
                          "(Select coalesce(max(convert(numeric(18,0),Serial)),0) as Serial"


        _cmd_84_86 = _cmd_84_86 &
                          " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as _Temp "

        _cmd_84_86 = _cmd_84_86 &
                            " group by _Temp.ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                            ", _Temp.CodePardakht"

        _cmd_84_86 = _cmd_84_86 &
                            ", _Temp.Fi"

        _cmd_84_86 = _cmd_84_86 &
                            " having _Temp.ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                    "=Tb77.ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                     " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) <> 0  "

        _cmd_84_86 = _cmd_84_86 &
                     " and coalesce(max(convert(numeric(18,0),Fi)),0) <> 0  "

        _cmd_84_86 = _cmd_84_86 & " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) = " & CStr(_CodePardakht._MinuseMashmool)

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then

            _cmd_84_86 = _cmd_84_86 & " and _Temp.ID_TbPrs=@ID_TbPrs"

        End If

        _cmd_84_86 = _cmd_84_86 &
                     ") as tab "

        _cmd_84_86 = _cmd_84_86 & ")"


        _cmd_84_86 = _cmd_84_86 & " )  as Tab_Tb_Last_Tadil"
        _cmd_84_86 = _cmd_84_86 & " on Tab_Tb_Last_Tadil.Col1059"
        _cmd_84_86 = _cmd_84_86 & " = Tab_Max_Score_Tadil.Col1059"
        _cmd_84_86 = _cmd_84_86 & ") as Tb_Last_Tadil"

        _cmd_84_86 = _cmd_84_86 & " where ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 & " = Tb_Last_Tadil.Col1059"

        'last baz-----------------------------------------
        _cmd_84_86 = _cmd_84_86 &
                           " Update @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"

        _cmd_84_86 = _cmd_84_86 & " set Max_Score_TafavotBandYe98="
        _cmd_84_86 = _cmd_84_86 &
                           "Tb_Last_TafavotBandYe98.Max_Score_TafavotBandYe98"
        _cmd_84_86 = _cmd_84_86 & " , Last_Fi_TafavotBandYe98="
        _cmd_84_86 = _cmd_84_86 &
                          "Tb_Last_TafavotBandYe98.Last_Fi_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 & " , Year_Last_Fi_TafavotBandYe98="
        _cmd_84_86 = _cmd_84_86 &
                          "Tb_Last_TafavotBandYe98.Year_Last_Fi_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 & " from "

        _cmd_84_86 = _cmd_84_86 & " ( Select "

        _cmd_84_86 = _cmd_84_86 &
                         "Tab_Max_Score_TafavotBandYe98.Col1059"

        _cmd_84_86 = _cmd_84_86 &
                            " ,Max_Score_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 &
                             " ,Last_Fi_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 &
                             " ,Year_Last_Fi_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 & " from "

        _cmd_84_86 = _cmd_84_86 & " ( Select "

        _cmd_84_86 = _cmd_84_86 &
                      "ID_TbPrs as Col1059"

        _cmd_84_86 = _cmd_84_86 &
                         " ,coalesce(convert(numeric(18,11),max(convert(numeric(18,11),Score))),0) as Max_Score_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 &
                        " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Tb77"

        _cmd_84_86 = _cmd_84_86 &
                        " group by ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                           ",CodePardakht"

        _cmd_84_86 = _cmd_84_86 &
                           " having "
        _cmd_84_86 = _cmd_84_86 & "CodePardakht=" & CStr(_CodePardakht._Sanavat)

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then

            _cmd_84_86 = _cmd_84_86 & " and ID_TbPrs=@ID_TbPrs"

        End If

        _cmd_84_86 = _cmd_84_86 & " ) as  Tab_Max_Score_TafavotBandYe98"

        '--------------------------
        _cmd_84_86 = _cmd_84_86 & " inner join "

        _cmd_84_86 = _cmd_84_86 & "(  Select "

        _cmd_84_86 = _cmd_84_86 &
                      "ID_TbPrs as Col1059"

        _cmd_84_86 = _cmd_84_86 & " ,coalesce(max(convert(numeric(18,0),Fi)),0) as Last_Fi_TafavotBandYe98"
        _cmd_84_86 = _cmd_84_86 & ",Sal_TbInputDetailAllHokm as Year_Last_Fi_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 &
                        " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as Tb77"

        _cmd_84_86 = _cmd_84_86 &
                            " group by ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                                ",CodePardakht"
        _cmd_84_86 = _cmd_84_86 &
                                ",Serial"

        _cmd_84_86 = _cmd_84_86 &
                            ",Sal_TbInputDetailAllHokm"
        _cmd_84_86 = _cmd_84_86 &
                       " having "

        _cmd_84_86 = _cmd_84_86 & "CodePardakht=" & CStr(_CodePardakht._Sanavat)

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then

            _cmd_84_86 = _cmd_84_86 & " and ID_TbPrs=@ID_TbPrs"

        End If

        _cmd_84_86 = _cmd_84_86 & " and Serial =( select "

        _cmd_84_86 = _cmd_84_86 &
                  " max(Serial) as Serial from "


        _cmd_84_86 = _cmd_84_86 &
                          "(Select coalesce(max(convert(numeric(18,0),Serial)),0) as Serial"

        _cmd_84_86 = _cmd_84_86 &
                          " from @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb77 as _Temp "

        _cmd_84_86 = _cmd_84_86 &
                            " group by _Temp.ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                            ", _Temp.CodePardakht"

        _cmd_84_86 = _cmd_84_86 &
                            ", _Temp.Fi"

        _cmd_84_86 = _cmd_84_86 &
                            " having _Temp.ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                    "=Tb77.ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 &
                     " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) <> 0  "

        _cmd_84_86 = _cmd_84_86 &
                     " and coalesce(max(convert(numeric(18,0),Fi)),0) <> 0  "

        _cmd_84_86 = _cmd_84_86 & " and coalesce(max(convert(numeric(18,0),CodePardakht)),0) = " & CStr(_CodePardakht._Sanavat)

        If objClsDataBase._lstParameterName.Contains("@ID_TbPrs") Then

            _cmd_84_86 = _cmd_84_86 & " and _Temp.ID_TbPrs=@ID_TbPrs"

        End If

        _cmd_84_86 = _cmd_84_86 &
                     ") as tab "

        _cmd_84_86 = _cmd_84_86 & ")"


        _cmd_84_86 = _cmd_84_86 & " )  as Tab_Tb_Last_TafavotBandYe98"
        _cmd_84_86 = _cmd_84_86 & " on Tab_Tb_Last_TafavotBandYe98.Col1059"
        _cmd_84_86 = _cmd_84_86 & " = Tab_Max_Score_TafavotBandYe98.Col1059"
        _cmd_84_86 = _cmd_84_86 & ") as Tb_Last_TafavotBandYe98"

        _cmd_84_86 = _cmd_84_86 & " where ID_TbPrs"
        _cmd_84_86 = _cmd_84_86 & " = Tb_Last_TafavotBandYe98.Col1059"


        Select Case _info._selection

            Case ClsTbInputHeaderAllHokmView._Selection._Change

        End Select


        '----------------------------------------------
        _CmndSelectValueTemp = " Select " & ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand(True, False, True)

        _CmndSelectValueTemp = _CmndSelectValueTemp & " From ("

        _CmndSelectValueTemp = _CmndSelectValueTemp & " Select " & ClsTbInputDetailAllHokm_MatchBy_HokmRowKeshvarisView._GetSqlCommand(False, False, False)
        _CmndSelectValueTemp = _CmndSelectValueTemp & " From  @Temp_" & _Nserial & "_" & ClsGlobal._MyComputerName.Replace("-", "_") & "_Tb37"

        _CmndSelectValueTemp = _CmndSelectValueTemp & ") as Tab "

        _CmndSelectValueTemp = _CmndSelectValueTemp & " order by _Calc Asc "
        _CmndSelectValueTemp = _CmndSelectValueTemp & ",StartDate Desc "
        _CmndSelectValueTemp = _CmndSelectValueTemp & ",Serial Desc "

        _cmd_84_86 &= _CmndSelectValueTemp

        Return _cmd_84_86
    End Function

End Class
