' Builds and runs a parameterised UPDATE on table Tb37 for one
' ClsTbInputHeaderAllHokmData.InfoTable record, matched on Col382, writing only the columns the
' caller filled in or marked as updated. _Update picks one of two ways to write each SET
' assignment. When no type is passed and the current database is Network or Local_SqlExperss, the
' fragments come from ClsGlobal._GetString_EncryptByPassPhrase, and the batch also declares @date
' and @strdate and adds a Col1067 assignment. Otherwise it writes plain ColNNN=@Name text itself.
' Each included column adds one SQL fragment, one parameter name and one parameter value to a
' fresh ClsDataBase, and Fl_Camma decides whether a comma comes before the next fragment. The
' statement goes to ClsDataBase._ExecuteData only when at least one assignment was written.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Partial Public Class ClsTbInputHeaderAllHokmAccess

#Region "Update"

    ''' <summary>
    ''' Returns what _ExecuteData returns, or False when no assignment was written.
    ''' _Var_TypeDataBase both chooses which branch writes the SQL text and overrides the execution
    ''' target, while _StrPath is only forwarded. The caller must set
    ''' _info._ID_TbInputHeaderAllHokm, because it feeds the WHERE clause and is not checked here.
    ''' </summary>
    Function _Update(ByVal _info As ClsTbInputHeaderAllHokmData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As Boolean
        ' _Res is never assigned in this method, so it keeps the Boolean default False and is
        ' returned only on the path that skips execution.
        Dim _Res As Boolean
        ' A new ClsDataBase is created on each call, so the SQL text and both parameter lists
        ' start empty and nothing carries over from an earlier update.
        Dim _ClsDataBase As New ClsDataBase
        ' The trailing space lets the first assignment follow SET directly. In the SQL branch,
        ' declarations are later put in front of this text, so the UPDATE does not stay at the
        ' start of the batch.
        _ClsDataBase._StrSql = "Update Tb37 Set "

        ' Fl_Camma stays False until the first assignment is written, and each later block adds a
        ' comma only when it is True. Assignments A and B therefore give "A,B" with no leading or
        ' trailing comma. The same flag later tells whether there is anything to update at all.
        Dim Fl_Camma As Boolean = False

        ' Inside this With block, every ._Field reads from the caller's record, and both branches
        ' read the same fields in the same order.
        With _info


            ' The first branch is taken only when the caller passed no type and the current
            ' database is Network or Local_SqlExperss. An explicit type, even Network, goes to the
            ' FromTemp branch. Such a call gets plain ColNNN=@Name text and no Col1067 stamp, but
            ' it still executes against the passed type. And and Or here evaluate every operand.
            If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or
                                                                     ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then

#Region "Sql,Local_SqlExperss"


                ' Text fields are written only when non-empty, so an empty string means the column
                ' is left as it is. Fields with no matching _Update_ flag, like this one, cannot
                ' be cleared to an empty value through this method.
                If (._DtEjra <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    ' The helper gets the column name, the parameter name without the @ sign, and
                    ' _Update_Value. The name "DtEjra" passed here matches the "@DtEjra" added to
                    ' the name list on the next line.
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col378", "DtEjra", ClsGlobal._TypeItem._Update_Value)
                    ' Names and values are always added as a pair, so the nth name and the nth
                    ' value stay aligned. Adding one without the other would shift every later
                    ' pair, including the WHERE parameter added last.
                    _ClsDataBase._lstParameterName.Add("@DtEjra")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If
                ' Numeric fields are written only when non-zero, so 0 means the column is left
                ' unchanged. ID_TbPrs has no _Update_ flag, so it cannot be set to 0 here.
                If (._ID_TbPrs <> 0) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col381", "ID_TbPrs", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                ' Post follows the same rule: an empty string skips Col603, and any other text is
                ' sent as a parameter value, not joined into the SQL text.
                If (._Post <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col603", "Post", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Post")
                    _ClsDataBase._lstParameterValue.Add(._Post)
                End If
                ' CodePost is numeric, so only a non-zero value writes Col1190. Its text
                ' counterpart Post is judged separately, so either can be updated without the
                ' other.
                If (._CodePost <> 0) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1190", "CodePost", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@CodePost")
                    _ClsDataBase._lstParameterValue.Add(._CodePost)
                End If
                If (._DtSodor <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1069", "DtSodor", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@DtSodor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor)
                End If
                If (._NoSodor <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1070", "NoSodor", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@NoSodor")
                    _ClsDataBase._lstParameterValue.Add(._NoSodor)
                End If
                If (._Madrak <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1073", "Madrak", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Madrak")
                    _ClsDataBase._lstParameterValue.Add(._Madrak)
                End If
                If (._ReshteMadrak <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1074", "ReshteMadrak", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ReshteMadrak")
                    _ClsDataBase._lstParameterValue.Add(._ReshteMadrak)
                End If
                ' This is the first field that can be cleared on purpose. The Or lets
                ' _Update_ReshteShoghli = _Yes force the assignment even when the value is empty.
                ' With ReshteShoghli = "" and the flag _Yes, Col1189 is set to the empty value.
                ' With the flag not _Yes, the column is left untouched.
                If (._ReshteShoghli <> String.Empty) Or ._Update_ReshteShoghli = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1189", "ReshteShoghli", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ReshteShoghli")
                    _ClsDataBase._lstParameterValue.Add(._ReshteShoghli)

                End If
                ' StatusTaahol has no _Update_ flag, so only a non-empty value reaches Col1191.
                If (._StatusTaahol <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1191", "StatusTaahol", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol")
                    _ClsDataBase._lstParameterValue.Add(._StatusTaahol)
                End If

                ' This is the numeric form of the flag rule. BandZ_TbInputHeaderAllHokm = 0 writes
                ' 0 to Col2165 only when _Update_BandZ_TbInputHeaderAllHokm is _Yes. Any non-zero
                ' value is written regardless of the flag.
                If (._BandZ_TbInputHeaderAllHokm <> 0) Or ._Update_BandZ_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2165", "BandZ_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@BandZ_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._BandZ_TbInputHeaderAllHokm)

                End If


                ' This field has no _Update_ flag, so an empty value can never be written to
                ' Col2292 through this method.
                If (._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2292", "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
                End If

                ' The next fields, down to TypeEstekhdam_TbInputHeaderAllHokm, use the same flag
                ' rule. Each has its own _Update_ field, so one can be cleared while the others
                ' are left as they are.
                If (._RotbehShoghli <> String.Empty) Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col604", "RotbehShoghli", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@RotbehShoghli")
                    _ClsDataBase._lstParameterValue.Add(._RotbehShoghli)
                End If

                If (._PerfectTalent <> String.Empty) Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2137", "PerfectTalent", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@PerfectTalent")
                    _ClsDataBase._lstParameterValue.Add(._PerfectTalent)

                End If

                ' Tabaghe and Serial have no flag and are written only when non-empty.
                If (._Tabaghe <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col605", "Tabaghe", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Tabaghe")
                    _ClsDataBase._lstParameterValue.Add(._Tabaghe)
                End If

                If (._Serial <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col606", "Serial", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Serial")
                    _ClsDataBase._lstParameterValue.Add(._Serial)
                End If

                If (._Raste_TbInputHeaderAllHokm <> String.Empty) Or ._Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col803", "Raste_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Raste_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._Raste_TbInputHeaderAllHokm)

                End If

                If (._TypeIsar_TbInputHeaderAllHokm <> String.Empty) Or ._Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col805", "TypeIsar_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeIsar_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._TypeIsar_TbInputHeaderAllHokm)

                End If

                If (._TypeEstekhdam_TbInputHeaderAllHokm <> String.Empty) Or ._Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col804", "TypeEstekhdam_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@TypeEstekhdam_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._TypeEstekhdam_TbInputHeaderAllHokm)

                End If

                ' The flag field is spelled _Update_rotbeherfei_TbInputHeaderAllHokm, which VB
                ' matches case-insensitively. The parameter name used here is @RotbeHerfei, not
                ' the info field's name. The name passed to the helper and the name added to the
                ' list must stay identical.
                If (._RotbeHerfei_TbInputHeaderAllHokm <> String.Empty) Or ._Update_rotbeherfei_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col832", "RotbeHerfei", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@RotbeHerfei")
                    _ClsDataBase._lstParameterValue.Add(._RotbeHerfei_TbInputHeaderAllHokm)

                End If

                ' Course follows the text-with-flag rule, so an empty Course reaches Col963 only
                ' when _Update_Course is _Yes.
                If (._Course <> String.Empty) Or ._Update_Course = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col963", "Course", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Course")
                    _ClsDataBase._lstParameterValue.Add(._Course)

                End If

                ' GradeRotbe is numeric with a flag. A value of 0 is written only when
                ' _Update_GradeRotbe is _Yes.
                If (._GradeRotbe <> 0) Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col962", "GradeRotbe", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@GradeRotbe")
                    _ClsDataBase._lstParameterValue.Add(._GradeRotbe)

                End If

                ' Type_TbInputHeaderAllHokm has no flag, so a 0 here always means no change to
                ' Col2130.
                If (._Type_TbInputHeaderAllHokm <> 0) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2130", "Type_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Type_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._Type_TbInputHeaderAllHokm)
                End If

                ' ChildNo can be reset to 0 only through _Update_ChildNo = _Yes. Without the flag,
                ' a 0 is indistinguishable from "not supplied".
                If (._ChildNo <> 0) Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col965", "ChildNo", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@ChildNo")
                    _ClsDataBase._lstParameterValue.Add(._ChildNo)

                End If
                ' The Gov, Erfaghi and baz year, month and day values are each checked on their
                ' own with their own flag. For example, YearGov = 3 and MonthGov = 0 with no
                ' MonthGov flag writes only Col2487 and leaves Col2488 as stored.
                If (._YearGov <> 0) Or ._Update_YearGov = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2487", "YearGov", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@YearGov")
                    _ClsDataBase._lstParameterValue.Add(._YearGov)

                End If
                If (._MonthGov <> 0) Or ._Update_MonthGov = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2488", "MonthGov", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@MonthGov")
                    _ClsDataBase._lstParameterValue.Add(._MonthGov)

                End If
                If (._DayGov <> 0) Or ._Update_DayGov = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2489", "DayGov", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@DayGov")
                    _ClsDataBase._lstParameterValue.Add(._DayGov)

                End If
                ' The Erfaghi triple mirrors the Gov triple, with columns Col2490 to Col2492.
                If (._YearErfaghi <> 0) Or ._Update_YearErfaghi = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2490", "YearErfaghi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@YearErfaghi")
                    _ClsDataBase._lstParameterValue.Add(._YearErfaghi)

                End If
                If (._MonthErfaghi <> 0) Or ._Update_MonthErfaghi = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2491", "MonthErfaghi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@MonthErfaghi")
                    _ClsDataBase._lstParameterValue.Add(._MonthErfaghi)

                End If
                If (._DayErfaghi <> 0) Or ._Update_DayErfaghi = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2492", "DayErfaghi", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@DayErfaghi")
                    _ClsDataBase._lstParameterValue.Add(._DayErfaghi)

                End If
                ' The baz triple mirrors the others, with columns Col2493 to Col2495.
                If (._Yearbaz <> 0) Or ._Update_Yearbaz = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2493", "Yearbaz", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Yearbaz")
                    _ClsDataBase._lstParameterValue.Add(._Yearbaz)

                End If
                If (._Monthbaz <> 0) Or ._Update_Monthbaz = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2494", "Monthbaz", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Monthbaz")
                    _ClsDataBase._lstParameterValue.Add(._Monthbaz)

                End If
                If (._Daybaz <> 0) Or ._Update_Daybaz = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col2495", "Daybaz", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Daybaz")
                    _ClsDataBase._lstParameterValue.Add(._Daybaz)

                End If

                ' Rank is the last text field, and it can be cleared through _Update_Rank.
                If (._Rank <> String.Empty) Or ._Update_Rank = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1058", "Rank", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@Rank")
                    _ClsDataBase._lstParameterValue.Add(._Rank)

                End If
                ' EventCode has no flag and is the last optional column, so Col1063 is written
                ' only for non-zero values.
                If (._EventCode <> 0) Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1063", "EventCode", ClsGlobal._TypeItem._Update_Value)
                    _ClsDataBase._lstParameterName.Add("@EventCode")
                    _ClsDataBase._lstParameterValue.Add(._EventCode)
                End If

                ' In this branch, a comma and the flag are set unconditionally, so the Col1067
                ' assignment below is always present. If no field above was included, Fl_Camma is
                ' still False here, so no comma is added and the SET list holds only Col1067. The
                ' statement then still executes with its WHERE clause.
                If Fl_Camma = True Then
                    _ClsDataBase._StrSql &= ","
                End If
                Fl_Camma = True

                ' @strdate packs the moment into one number, with two decimal digits per part.
                ' Year is multiplied by 10^14, month by 10^12, day by 10^10, hour by 10^8, minute
                ' by 10^6 and second by 10^4, with milliseconds added last. Month 3, day 5,
                ' 14:07:09.123 gives the digits 0305140709 followed by 0123. The hour term is cast
                ' to bigint because 23 * 100000000 would overflow int.
                _ClsDataBase._StrSql = " set @strdate=year(@date)*100000000000000+month(@date)*1000000000000+day(@date)*10000000000+DATEPART(HOUR,@date)*CAST(100000000 AS bigint)+DATEPART(MINUTE,@date)*1000000+DATEPART(SECOND,@date)*10000+DATEPART(MILLISECOND,@date)" & _ClsDataBase._StrSql
                ' Each of these lines puts its text in front of the previous result, so the last
                ' one written ends up first. The final order is: declare @date, set @date, declare
                ' @strdate, set @strdate, then the UPDATE. Reordering these lines would put a SET
                ' before its DECLARE, and the batch would fail.
                _ClsDataBase._StrSql = " declare @strdate  nvarchar(max);" & _ClsDataBase._StrSql
                _ClsDataBase._StrSql = " set @date=getdate()" & _ClsDataBase._StrSql
                ' The @date declaration must come first in the batch because both the getdate
                ' assignment and the @strdate formula read it.
                _ClsDataBase._StrSql = " declare @date  datetime;" & _ClsDataBase._StrSql

                ' Col1067 is assigned through the helper using the name "StrDate". Unlike every
                ' other column, no parameter name or value is added for it, so nothing from _info
                ' feeds this column.
                _ClsDataBase._StrSql &= ClsGlobal._GetString_EncryptByPassPhrase("Col1067", "StrDate", ClsGlobal._TypeItem._Update_Value)

#End Region

            Else

#Region "FromTemp"

                ' The FromTemp branch reads the same fields with the same inclusion rules and
                ' order. It writes ColNNN=@Name text directly and adds no @date or @strdate
                ' declarations and no Col1067 assignment. A column added to one branch has to be
                ' added to the other for both paths to write the same columns.
                If (._DtEjra <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    ' The placeholder in this literal must equal the name added on the next line,
                    ' or the statement would reference a parameter that has no value.
                    _ClsDataBase._StrSql &= "Col378=@DtEjra"
                    _ClsDataBase._lstParameterName.Add("@DtEjra")
                    _ClsDataBase._lstParameterValue.Add(._DtEjra)
                End If
                If (._ID_TbPrs <> 0) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col381=@ID_TbPrs"
                    _ClsDataBase._lstParameterName.Add("@ID_TbPrs")
                    _ClsDataBase._lstParameterValue.Add(._ID_TbPrs)
                End If
                If (._Post <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col603=@Post"
                    _ClsDataBase._lstParameterName.Add("@Post")
                    _ClsDataBase._lstParameterValue.Add(._Post)
                End If

                If (._CodePost <> 0) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1190=@CodePost"
                    _ClsDataBase._lstParameterName.Add("@CodePost")
                    _ClsDataBase._lstParameterValue.Add(._CodePost)
                End If

                If (._DtSodor <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1069=@DtSodor"
                    _ClsDataBase._lstParameterName.Add("@DtSodor")
                    _ClsDataBase._lstParameterValue.Add(._DtSodor)
                End If

                If (._NoSodor <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1070=@NoSodor"
                    _ClsDataBase._lstParameterName.Add("@NoSodor")
                    _ClsDataBase._lstParameterValue.Add(._NoSodor)
                End If

                If (._Madrak <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1073=@Madrak"
                    _ClsDataBase._lstParameterName.Add("@Madrak")
                    _ClsDataBase._lstParameterValue.Add(._Madrak)
                End If

                If (._ReshteMadrak <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1074=@ReshteMadrak"
                    _ClsDataBase._lstParameterName.Add("@ReshteMadrak")
                    _ClsDataBase._lstParameterValue.Add(._ReshteMadrak)
                End If

                ' This has the same flag rule as the first branch: with _Update_ReshteShoghli =
                ' _Yes, an empty ReshteShoghli is written to Col1189.
                If (._ReshteShoghli <> String.Empty) Or ._Update_ReshteShoghli = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1189=@ReshteShoghli"
                    _ClsDataBase._lstParameterName.Add("@ReshteShoghli")
                    _ClsDataBase._lstParameterValue.Add(._ReshteShoghli)
                End If
                If (._StatusTaahol <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1191=@StatusTaahol"
                    _ClsDataBase._lstParameterName.Add("@StatusTaahol")
                    _ClsDataBase._lstParameterValue.Add(._StatusTaahol)
                End If

                ' A BandZ_TbInputHeaderAllHokm of 0 reaches Col2165 here only with its update flag
                ' set, the same as in the first branch.
                If (._BandZ_TbInputHeaderAllHokm <> 0) Or ._Update_BandZ_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2165=@BandZ_TbInputHeaderAllHokm"
                    _ClsDataBase._lstParameterName.Add("@BandZ_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._BandZ_TbInputHeaderAllHokm)

                End If


                If (._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2292=@FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
                    _ClsDataBase._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
                End If

                If (._RotbehShoghli <> String.Empty) Or ._Update_RotbehShoghli = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col604=@RotbehShoghli"
                    _ClsDataBase._lstParameterName.Add("@RotbehShoghli")
                    _ClsDataBase._lstParameterValue.Add(._RotbehShoghli)
                End If
                If (._PerfectTalent <> String.Empty) Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2137=@PerfectTalent"
                    _ClsDataBase._lstParameterName.Add("@PerfectTalent")
                    _ClsDataBase._lstParameterValue.Add(._PerfectTalent)
                End If
                If (._Tabaghe <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col605=@Tabaghe"
                    _ClsDataBase._lstParameterName.Add("@Tabaghe")
                    _ClsDataBase._lstParameterValue.Add(._Tabaghe)
                End If

                If (._Serial <> String.Empty) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col606=@Serial"
                    _ClsDataBase._lstParameterName.Add("@Serial")
                    _ClsDataBase._lstParameterValue.Add(._Serial)
                End If

                If (._Raste_TbInputHeaderAllHokm <> String.Empty) Or ._Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col803=@Raste_TbInputHeaderAllHokm"
                    _ClsDataBase._lstParameterName.Add("@Raste_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._Raste_TbInputHeaderAllHokm)

                End If

                If (._TypeIsar_TbInputHeaderAllHokm <> String.Empty) Or ._Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col805=@TypeIsar_TbInputHeaderAllHokm"
                    _ClsDataBase._lstParameterName.Add("@TypeIsar_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._TypeIsar_TbInputHeaderAllHokm)

                End If

                If (._TypeEstekhdam_TbInputHeaderAllHokm <> String.Empty) Or ._Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col804=@TypeEstekhdam_TbInputHeaderAllHokm"
                    _ClsDataBase._lstParameterName.Add("@TypeEstekhdam_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._TypeEstekhdam_TbInputHeaderAllHokm)

                End If

                If (._RotbeHerfei_TbInputHeaderAllHokm <> String.Empty) Or ._Update_rotbeherfei_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    ' The placeholder @RotbeHerfei keeps the short name used by the first branch,
                    ' while the value comes from _RotbeHerfei_TbInputHeaderAllHokm.
                    _ClsDataBase._StrSql &= "Col832=@RotbeHerfei"
                    _ClsDataBase._lstParameterName.Add("@RotbeHerfei")
                    _ClsDataBase._lstParameterValue.Add(._RotbeHerfei_TbInputHeaderAllHokm)

                End If

                If (._Course <> String.Empty) Or ._Update_Course = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col963=@Course"
                    _ClsDataBase._lstParameterName.Add("@Course")
                    _ClsDataBase._lstParameterValue.Add(._Course)

                End If

                If (._GradeRotbe <> 0) Or ._Update_GradeRotbe = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col962=@GradeRotbe"
                    _ClsDataBase._lstParameterName.Add("@GradeRotbe")
                    _ClsDataBase._lstParameterValue.Add(._GradeRotbe)

                End If


                If (._Type_TbInputHeaderAllHokm <> 0) Then
                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2130=@Type_TbInputHeaderAllHokm"
                    _ClsDataBase._lstParameterName.Add("@Type_TbInputHeaderAllHokm")
                    _ClsDataBase._lstParameterValue.Add(._Type_TbInputHeaderAllHokm)
                End If

                ' A ChildNo of 0 is written only when _Update_ChildNo is _Yes. Otherwise Col965 is
                ' left as stored.
                If (._ChildNo <> 0) Or ._Update_ChildNo = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col965=@ChildNo"
                    _ClsDataBase._lstParameterName.Add("@ChildNo")
                    _ClsDataBase._lstParameterValue.Add(._ChildNo)

                End If
                ' The year, month and day pairs below are checked independently, so any subset of
                ' Col2487 to Col2495 can be written in one call.
                If (._YearGov <> 0) Or ._Update_YearGov = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2487=@YearGov"
                    _ClsDataBase._lstParameterName.Add("@YearGov")
                    _ClsDataBase._lstParameterValue.Add(._YearGov)

                End If
                If (._MonthGov <> 0) Or ._Update_MonthGov = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2488=@MonthGov"
                    _ClsDataBase._lstParameterName.Add("@MonthGov")
                    _ClsDataBase._lstParameterValue.Add(._MonthGov)

                End If
                If (._DayGov <> 0) Or ._Update_DayGov = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2489=@DayGov"
                    _ClsDataBase._lstParameterName.Add("@DayGov")
                    _ClsDataBase._lstParameterValue.Add(._DayGov)

                End If
                If (._YearErfaghi <> 0) Or ._Update_YearErfaghi = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2490=@YearErfaghi"
                    _ClsDataBase._lstParameterName.Add("@YearErfaghi")
                    _ClsDataBase._lstParameterValue.Add(._YearErfaghi)

                End If
                If (._MonthErfaghi <> 0) Or ._Update_MonthErfaghi = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2491=@MonthErfaghi"
                    _ClsDataBase._lstParameterName.Add("@MonthErfaghi")
                    _ClsDataBase._lstParameterValue.Add(._MonthErfaghi)

                End If
                If (._DayErfaghi <> 0) Or ._Update_DayErfaghi = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2492=@DayErfaghi"
                    _ClsDataBase._lstParameterName.Add("@DayErfaghi")
                    _ClsDataBase._lstParameterValue.Add(._DayErfaghi)

                End If
                If (._Yearbaz <> 0) Or ._Update_Yearbaz = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2493=@Yearbaz"
                    _ClsDataBase._lstParameterName.Add("@Yearbaz")
                    _ClsDataBase._lstParameterValue.Add(._Yearbaz)

                End If
                If (._Monthbaz <> 0) Or ._Update_Monthbaz = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2494=@Monthbaz"
                    _ClsDataBase._lstParameterName.Add("@Monthbaz")
                    _ClsDataBase._lstParameterValue.Add(._Monthbaz)

                End If
                If (._Daybaz <> 0) Or ._Update_Daybaz = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col2495=@Daybaz"
                    _ClsDataBase._lstParameterName.Add("@Daybaz")
                    _ClsDataBase._lstParameterValue.Add(._Daybaz)

                End If

                If (._Rank <> String.Empty) Or ._Update_Rank = ClsGlobal._Updated._Yes Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If
                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1058=@Rank"
                    _ClsDataBase._lstParameterName.Add("@Rank")
                    _ClsDataBase._lstParameterValue.Add(._Rank)

                End If

                ' EventCode is the last possible assignment in this branch. If nothing above was
                ' included either, Fl_Camma is still False after this block.
                If (._EventCode <> 0) Then

                    If Fl_Camma = True Then
                        _ClsDataBase._StrSql &= ","
                    End If

                    Fl_Camma = True
                    _ClsDataBase._StrSql &= "Col1063=@EventCode"
                    _ClsDataBase._lstParameterName.Add("@EventCode")
                    _ClsDataBase._lstParameterValue.Add(._EventCode)
                End If

#End Region

            End If

        End With

        ' Fl_Camma is True only when at least one assignment was written. That is always the case
        ' in the first branch because of the Col1067 step. When it is False, no WHERE clause is
        ' added and no execution happens.
        If Fl_Camma = True Then
            ' The row is chosen by Col382 alone. Any row whose Col382 equals the given id is
            ' updated, including when the id is 0.
            _ClsDataBase._StrSql &= " Where Col382=@ID_TbInputHeaderAllHokm"
            _ClsDataBase._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
            ' The WHERE parameter is added after all SET parameters, so it is always the last name
            ' and value pair in the lists.
            _ClsDataBase._lstParameterValue.Add(_info._ID_TbInputHeaderAllHokm)

            ' When the caller passes a type, the statement runs against that type. Otherwise the
            ' target depends only on ClsGlobal._Current_DataBase. Network and Local_SqlExperss are
            ' passed through, and everything else becomes FromTemp. IIf evaluates both branches
            ' and returns Object, so the value reaches _ExecuteData late-bound.
            Return _ClsDataBase._ExecuteData(IIf(_Var_TypeDataBase <> ClsGlobal._TypeDataBase.None, _Var_TypeDataBase, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._Current_DataBase, ClsGlobal._TypeDataBase.FromTemp)), _StrPath, False)
        End If

        ' This line is reached only when there was nothing to update, and it returns False because
        ' _Res was never set. The caller therefore sees the same False here as from any call where
        ' _ExecuteData returns False.
        Return _Res
    End Function

#End Region

End Class
