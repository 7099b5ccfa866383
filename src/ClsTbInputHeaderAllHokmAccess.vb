' Builds and runs a filtered SELECT over table Tb37 and returns the rows as a
' ClsTbInputHeaderAllHokmData. Each filled property of the InfoTable adds one equality condition
' to a text joined with " and ", and in the same step pushes a matching parameter name and value
' onto the two lists of a ClsDataBase instance, so placeholders and values stay in step. The
' requested and current database types choose one of two ways to write the conditions: through
' ClsGlobal._GetString_DecryptByPassPhrase, or as plain ColN=@Name text. A selection mode can swap
' in a distinct-ID query, and the finished text and lists go to _ReadData.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe

Partial Public Class ClsTbInputHeaderAllHokmAccess

    ''' <summary>
    ''' Searches Tb37 using every non-empty property of _info as an equality filter, all combined
    ''' with AND. When _Var_TypeDataBase is None, the global ClsGlobal._Current_DataBase decides
    ''' both the query form and the target database. Any other value sends the plain-text branch to
    ''' that database instead. _StrPath is not read here and is only passed on to _ReadData. An
    ''' InfoTable with no filled properties and no selection mode gives a query with no Where
    ''' clause, so every row of Tb37 is read.
    ''' </summary>
    Public Function _Search(ByVal _info As ClsTbInputHeaderAllHokmData.InfoTable, Optional ByVal _Var_TypeDataBase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, Optional ByVal _StrPath As String = "") As ClsTbInputHeaderAllHokmData
        ' The ClsDataBase instance holds the SQL text in _StrSql and the parameters in two
        ' parallel lists, _lstParameterName and _lstParameterValue, which _ReadData consumes at
        ' the end.
        Dim db As New ClsDataBase
        ' Collects the Where conditions without the word Where, which is prefixed only at the end
        ' and only if at least one condition was added.
        Dim str As String = String.Empty
        ' Set once the first condition is written, so each later condition is preceded by " and "
        ' and the first one is not. For example, DtEjra then Serial gives "Col378=@DtEjra and
        ' Col606=@Serial" in the plain branch.
        Dim IsAdd As Boolean = False

        ' Takes this branch only when the caller gave no database type and the current database is
        ' Network or Local_SqlExperss. In every other case, including any explicit
        ' _Var_TypeDataBase, the Else branch writes plain column comparisons.
        If _Var_TypeDataBase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
            ' The select list comes from _GetSqlCommand in its DecryptByPassPhrase form. The Else
            ' branch requests the Caption form instead, so the two branches can return the same
            ' columns under different expressions.
            db._StrSql = " Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_DecryptByPassPhrase) & " From Tb37"

            ' Every block below follows one pattern: test whether the property holds a value, add
            ' " and " if a condition already exists, append the condition text, then add the
            ' parameter name and value to the two lists in the same order.
            With _info
                ' String properties count as set when they differ from String.Empty, so an empty
                ' string means "no filter on this column".
                If ._DtEjra <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    ' The condition text for column Col378 is produced by
                    ' ClsGlobal._GetString_DecryptByPassPhrase in its _Select_Condition mode, with
                    ' the parameter name given without the @ sign. The name added to the list on
                    ' the next line carries the @.
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col378", "DtEjra", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@DtEjra")
                    db._lstParameterValue.Add(._DtEjra)
                End If

                ' Serial is filtered on Col606, the same column the _NumHokm mode returns as
                ' Serial.
                If ._Serial <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col606", "Serial", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Serial")
                    db._lstParameterValue.Add(._Serial)
                End If

                ' Properties compared with Nothing are treated as unset when they hold their
                ' type's default. That means zero for a number or an empty string for a string, so
                ' a filter for the value 0 cannot be expressed through these properties.
                If ._ID_TbPrs <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col381", "ID_TbPrs", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@ID_TbPrs")
                    db._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' In this branch the Type filter is added before Post and CodePost, while the Else
                ' branch adds it after them. The condition order changes, but each condition is
                ' still paired with its own parameter.
                If ._Type_TbInputHeaderAllHokm <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2130", "Type_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Type_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._Type_TbInputHeaderAllHokm)
                End If

                If ._Post <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col603", "Post", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Post")
                    db._lstParameterValue.Add(._Post)
                End If

                If ._CodePost <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1190", "CodePost", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@CodePost")
                    db._lstParameterValue.Add(._CodePost)
                End If

                If ._DtSodor <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1069", "DtSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@DtSodor")
                    db._lstParameterValue.Add(._DtSodor)
                End If

                If ._NoSodor <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1070", "NoSodor", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@NoSodor")
                    db._lstParameterValue.Add(._NoSodor)
                End If

                If ._Madrak <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1073", "Madrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Madrak")
                    db._lstParameterValue.Add(._Madrak)
                End If

                If ._ReshteMadrak <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1074", "ReshteMadrak", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@ReshteMadrak")
                    db._lstParameterValue.Add(._ReshteMadrak)
                End If

                If ._ReshteShoghli <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1189", "ReshteShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@ReshteShoghli")
                    db._lstParameterValue.Add(._ReshteShoghli)
                End If

                If ._StatusTaahol <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1191", "StatusTaahol", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@StatusTaahol")
                    db._lstParameterValue.Add(._StatusTaahol)
                End If

                ' BandZ is tested against Nothing like the numeric fields, so its default value
                ' adds no condition.
                If ._BandZ_TbInputHeaderAllHokm <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2165", "BandZ_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@BandZ_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._BandZ_TbInputHeaderAllHokm)
                End If

                If ._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2292", "FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
                End If

                If ._Tabaghe <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col605", "Tabaghe", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Tabaghe")
                    db._lstParameterValue.Add(._Tabaghe)
                End If

                If ._RotbehShoghli <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col604", "RotbehShoghli", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@RotbehShoghli")
                    db._lstParameterValue.Add(._RotbehShoghli)
                End If

                ' Unlike the plain string filters, this one is also added when the
                ' _Update_PerfectTalent flag is _Yes. That allows a search for rows whose Col2137
                ' matches an empty PerfectTalent, which the String.Empty test alone would skip.
                If ._PerfectTalent <> String.Empty Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2137", "PerfectTalent", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@PerfectTalent")
                    db._lstParameterValue.Add(._PerfectTalent)
                End If

                ' Same rule as PerfectTalent: an empty Raste value still becomes a condition on
                ' Col803 when its update flag is _Yes.
                If ._Raste_TbInputHeaderAllHokm <> String.Empty Or ._Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col803", "Raste_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Raste_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._Raste_TbInputHeaderAllHokm)
                End If

                ' TypeEstekhdam uses the same update-flag rule, filtering Col804 even when the
                ' value is empty if the flag says so.
                If ._TypeEstekhdam_TbInputHeaderAllHokm <> String.Empty Or ._Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col804", "TypeEstekhdam_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@TypeEstekhdam_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._TypeEstekhdam_TbInputHeaderAllHokm)
                End If

                ' TypeIsar uses the same update-flag rule, filtering Col805 even when the value is
                ' empty if the flag says so.
                If ._TypeIsar_TbInputHeaderAllHokm <> String.Empty Or ._Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col805", "TypeIsar_TbInputHeaderAllHokm", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@TypeIsar_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._TypeIsar_TbInputHeaderAllHokm)
                End If

                ' The property is named RotbeHerfei_TbInputHeaderAllHokm, but the condition and
                ' the parameter both use the shorter name RotbeHerfei. A renamed parameter must
                ' change in both places together.
                If ._RotbeHerfei_TbInputHeaderAllHokm <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col832", "RotbeHerfei", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@RotbeHerfei")
                    db._lstParameterValue.Add(._RotbeHerfei_TbInputHeaderAllHokm)
                End If

                ' ChildNo and the nine Year, Month and Day fields that follow are each filtered on
                ' their own column. They are compared with Nothing, so a zero part of a date adds
                ' no condition.
                If ._ChildNo <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col965", "ChildNo", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@ChildNo")
                    db._lstParameterValue.Add(._ChildNo)
                End If

                If ._YearGov <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2487", "YearGov", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@YearGov")
                    db._lstParameterValue.Add(._YearGov)
                End If

                If ._MonthGov <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2488", "MonthGov", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@MonthGov")
                    db._lstParameterValue.Add(._MonthGov)
                End If

                If ._DayGov <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2489", "DayGov", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@DayGov")
                    db._lstParameterValue.Add(._DayGov)
                End If

                If ._YearErfaghi <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2490", "YearErfaghi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@YearErfaghi")
                    db._lstParameterValue.Add(._YearErfaghi)
                End If

                If ._MonthErfaghi <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2491", "MonthErfaghi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@MonthErfaghi")
                    db._lstParameterValue.Add(._MonthErfaghi)
                End If

                If ._DayErfaghi <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2492", "DayErfaghi", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@DayErfaghi")
                    db._lstParameterValue.Add(._DayErfaghi)
                End If

                ' The baz date parts, Col2493 to Col2495, are matched separately like the Gov and
                ' Erfaghi parts. Setting only the year filters on the year alone.
                If ._Yearbaz <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2493", "Yearbaz", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Yearbaz")
                    db._lstParameterValue.Add(._Yearbaz)
                End If

                If ._Monthbaz <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2494", "Monthbaz", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Monthbaz")
                    db._lstParameterValue.Add(._Monthbaz)
                End If

                If ._Daybaz <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col2495", "Daybaz", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Daybaz")
                    db._lstParameterValue.Add(._Daybaz)
                End If

                ' Rank is a string filter on Col1058; EventCode below is compared with Nothing.
                If ._Rank <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1058", "Rank", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@Rank")
                    db._lstParameterValue.Add(._Rank)
                End If

                If ._EventCode <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += ClsGlobal._GetString_DecryptByPassPhrase("Col1063", "EventCode", ClsGlobal._TypeItem._Select_Condition, False, "", False)
                    db._lstParameterName.Add("@EventCode")
                    db._lstParameterValue.Add(._EventCode)
                End If

                ' The selection mode is read after all filters have been collected. Both listed
                ' cases replace the SQL text built so far; any other value keeps the filtered
                ' query.
                Select Case ._selection
                    Case ClsTbInputHeaderAllHokmData.Selection._NumPrs
                        ' Returns the distinct values of Col381 as ID_TbPrs. The column is
                        ' decrypted with DecryptByPassPhrase using ClsDataBase._Keys written into
                        ' the SQL text, then converted to nvarchar(MAX).
                        db._StrSql = "Select Distinct convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) as ID_TbPrs From Tb37"
                        ' Both lists are cleared because this query has no placeholders, and
                        ' parameters left over from the filters above would not match any part of
                        ' it.
                        db._lstParameterName.Clear()
                        db._lstParameterValue.Clear()
                        IsAdd = False

                        Dim p As New ClsTbInputHeaderAllHokmData
                        p.Columns.Clear()
                        p.Columns.Add("ID_TbPrs")
                        ' Returns at once, so the ID filter and the Where step below never run for
                        ' this mode. The read targets the None database type with an empty path,
                        ' whatever the caller passed.
                        Return db._ReadData(New ClsTbInputHeaderAllHokmData, ClsGlobal._TypeDataBase.None, "", False)

                    ' Returns the distinct pairs of decrypted ID_TbPrs and raw Col606 as Serial.
                    ' Unlike _NumPrs it does not return here, so execution continues to the shared
                    ' ID filter and final read.
                    Case ClsTbInputHeaderAllHokmData.Selection._NumHokm
                        db._StrSql = "Select Distinct convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) as ID_TbPrs"
                        db._StrSql += ",Col606 as Serial"
                        db._StrSql += " From Tb37"
                        ' Clearing both lists and resetting IsAdd drops the filters collected
                        ' above from the parameter set before the shared steps below run.
                        db._lstParameterName.Clear()
                        db._lstParameterValue.Clear()
                        IsAdd = False

                End Select
            End With

        Else

            ' Plain branch: the select list uses the Caption form of _GetSqlCommand, and each
            ' condition below is written directly as column=@parameter with no decryption call.
            db._StrSql = " Select " & ClsTbInputHeaderAllHokmData._GetSqlCommand(ClsGlobal._Type_Value_Return._Select_Source_By_Caption) & " From Tb37"

            ' Same properties and emptiness tests as the branch above, so a given InfoTable
            ' selects the same set of filters in either branch; only the condition text differs.
            With _info
                ' Example: _DtEjra set and every other filter empty gives str = "Col378=@DtEjra",
                ' the lists ["@DtEjra"] and [the _DtEjra value], and a final SQL ending in " Where
                ' Col378=@DtEjra".
                If ._DtEjra <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    ' In this branch the placeholder in the text is the same string added to
                    ' _lstParameterName on the next line. Changing one without the other leaves a
                    ' placeholder with no value.
                    str += "Col378=@DtEjra"
                    db._lstParameterName.Add("@DtEjra")
                    db._lstParameterValue.Add(._DtEjra)
                End If

                If ._Serial <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col606=@Serial"
                    db._lstParameterName.Add("@Serial")
                    db._lstParameterValue.Add(._Serial)
                End If

                ' Compared with Nothing, so an ID_TbPrs of zero or empty adds no condition on
                ' Col381.
                If ._ID_TbPrs <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col381=@ID_TbPrs"
                    db._lstParameterName.Add("@ID_TbPrs")
                    db._lstParameterValue.Add(._ID_TbPrs)
                End If

                If ._Post <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col603=@Post"
                    db._lstParameterName.Add("@Post")
                    db._lstParameterValue.Add(._Post)
                End If

                ' CodePost is compared with Nothing, unlike Post just above, which is compared
                ' with String.Empty.
                If ._CodePost <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1190=@CodePost"
                    db._lstParameterName.Add("@CodePost")
                    db._lstParameterValue.Add(._CodePost)
                End If

                ' Here the Type filter follows Post and CodePost; each placeholder is still added
                ' together with its own value.
                If ._Type_TbInputHeaderAllHokm <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2130=@Type_TbInputHeaderAllHokm"
                    db._lstParameterName.Add("@Type_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._Type_TbInputHeaderAllHokm)
                End If

                If ._DtSodor <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1069=@DtSodor"
                    db._lstParameterName.Add("@DtSodor")
                    db._lstParameterValue.Add(._DtSodor)
                End If

                If ._NoSodor <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1070=@NoSodor"
                    db._lstParameterName.Add("@NoSodor")
                    db._lstParameterValue.Add(._NoSodor)
                End If

                If ._Madrak <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1073=@Madrak"
                    db._lstParameterName.Add("@Madrak")
                    db._lstParameterValue.Add(._Madrak)
                End If

                If ._ReshteMadrak <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1074=@ReshteMadrak"
                    db._lstParameterName.Add("@ReshteMadrak")
                    db._lstParameterValue.Add(._ReshteMadrak)
                End If

                If ._ReshteShoghli <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1189=@ReshteShoghli"
                    db._lstParameterName.Add("@ReshteShoghli")
                    db._lstParameterValue.Add(._ReshteShoghli)
                End If

                If ._StatusTaahol <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1191=@StatusTaahol"
                    db._lstParameterName.Add("@StatusTaahol")
                    db._lstParameterValue.Add(._StatusTaahol)
                End If

                If ._BandZ_TbInputHeaderAllHokm <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2165=@BandZ_TbInputHeaderAllHokm"
                    db._lstParameterName.Add("@BandZ_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._BandZ_TbInputHeaderAllHokm)
                End If

                If ._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2292=@FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"
                    db._lstParameterName.Add("@FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm)
                End If

                If ._Tabaghe <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col605=@Tabaghe"
                    db._lstParameterName.Add("@Tabaghe")
                    db._lstParameterValue.Add(._Tabaghe)
                End If

                If ._RotbehShoghli <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col604=@RotbehShoghli"
                    db._lstParameterName.Add("@RotbehShoghli")
                    db._lstParameterValue.Add(._RotbehShoghli)
                End If

                ' Same update-flag rule as the other branch: Col2137 is compared even with an
                ' empty PerfectTalent when _Update_PerfectTalent is _Yes.
                If ._PerfectTalent <> String.Empty Or ._Update_PerfectTalent = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2137=@PerfectTalent"
                    db._lstParameterName.Add("@PerfectTalent")
                    db._lstParameterValue.Add(._PerfectTalent)
                End If

                ' An empty Raste value still becomes a condition on Col803 when its update flag is
                ' _Yes.
                If ._Raste_TbInputHeaderAllHokm <> String.Empty Or ._Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col803=@Raste_TbInputHeaderAllHokm"
                    db._lstParameterName.Add("@Raste_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._Raste_TbInputHeaderAllHokm)
                End If

                If ._TypeEstekhdam_TbInputHeaderAllHokm <> String.Empty Or ._Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col804=@TypeEstekhdam_TbInputHeaderAllHokm"
                    db._lstParameterName.Add("@TypeEstekhdam_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._TypeEstekhdam_TbInputHeaderAllHokm)
                End If

                If ._TypeIsar_TbInputHeaderAllHokm <> String.Empty Or ._Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col805=@TypeIsar_TbInputHeaderAllHokm"
                    db._lstParameterName.Add("@TypeIsar_TbInputHeaderAllHokm")
                    db._lstParameterValue.Add(._TypeIsar_TbInputHeaderAllHokm)
                End If

                If ._RotbeHerfei_TbInputHeaderAllHokm <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    ' The placeholder @RotbeHerfei matches the list entry on the next line, not
                    ' the longer property name.
                    str += "Col832=@RotbeHerfei"
                    db._lstParameterName.Add("@RotbeHerfei")
                    db._lstParameterValue.Add(._RotbeHerfei_TbInputHeaderAllHokm)
                End If

                ' From here to Daybaz each field becomes one Col=@Name condition when it differs
                ' from its default value.
                If ._ChildNo <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col965=@ChildNo"
                    db._lstParameterName.Add("@ChildNo")
                    db._lstParameterValue.Add(._ChildNo)
                End If

                If ._YearGov <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2487=@YearGov"
                    db._lstParameterName.Add("@YearGov")
                    db._lstParameterValue.Add(._YearGov)
                End If

                If ._MonthGov <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2488=@MonthGov"
                    db._lstParameterName.Add("@MonthGov")
                    db._lstParameterValue.Add(._MonthGov)
                End If

                If ._DayGov <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2489=@DayGov"
                    db._lstParameterName.Add("@DayGov")
                    db._lstParameterValue.Add(._DayGov)
                End If

                If ._YearErfaghi <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2490=@YearErfaghi"
                    db._lstParameterName.Add("@YearErfaghi")
                    db._lstParameterValue.Add(._YearErfaghi)
                End If

                If ._MonthErfaghi <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2491=@MonthErfaghi"
                    db._lstParameterName.Add("@MonthErfaghi")
                    db._lstParameterValue.Add(._MonthErfaghi)
                End If

                If ._DayErfaghi <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2492=@DayErfaghi"
                    db._lstParameterName.Add("@DayErfaghi")
                    db._lstParameterValue.Add(._DayErfaghi)
                End If

                If ._Yearbaz <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2493=@Yearbaz"
                    db._lstParameterName.Add("@Yearbaz")
                    db._lstParameterValue.Add(._Yearbaz)
                End If

                If ._Monthbaz <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2494=@Monthbaz"
                    db._lstParameterName.Add("@Monthbaz")
                    db._lstParameterValue.Add(._Monthbaz)
                End If

                If ._Daybaz <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col2495=@Daybaz"
                    db._lstParameterName.Add("@Daybaz")
                    db._lstParameterValue.Add(._Daybaz)
                End If

                If ._Rank <> String.Empty Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1058=@Rank"
                    db._lstParameterName.Add("@Rank")
                    db._lstParameterValue.Add(._Rank)
                End If

                If ._EventCode <> Nothing Then
                    If IsAdd Then
                        str += " and "
                    End If
                    IsAdd = True
                    str += "Col1063=@EventCode"
                    db._lstParameterName.Add("@EventCode")
                    db._lstParameterValue.Add(._EventCode)
                End If

                ' Same selection handling as the other branch. Even on this plain branch, both
                ' modes decrypt Col381 with DecryptByPassPhrase and the key from
                ' ClsDataBase._Keys.
                Select Case ._selection
                    Case ClsTbInputHeaderAllHokmData.Selection._NumPrs
                        ' Distinct decrypted ID_TbPrs values only; the parameter lists are cleared
                        ' next because this text has no placeholders.
                        db._StrSql = "Select Distinct convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) as ID_TbPrs From Tb37"
                        db._lstParameterName.Clear()
                        db._lstParameterValue.Clear()
                        IsAdd = False

                        Dim p As New ClsTbInputHeaderAllHokmData
                        p.Columns.Clear()
                        p.Columns.Add("ID_TbPrs")
                        ' Returns early, so the ID filter below and the caller's database type and
                        ' path are not used for this mode.
                        Return db._ReadData(New ClsTbInputHeaderAllHokmData, ClsGlobal._TypeDataBase.None, "", False)

                    ' Distinct pairs of decrypted ID_TbPrs and Col606 as Serial; execution then
                    ' continues into the shared ID filter and the final read.
                    Case ClsTbInputHeaderAllHokmData.Selection._NumHokm
                        db._StrSql = "Select Distinct convert(nvarchar(MAX),DecryptByPassPhrase('" & ClsDataBase._Keys & "',Col381)) as ID_TbPrs"
                        db._StrSql += ",Col606 as Serial"
                        db._StrSql += " From Tb37"
                        db._lstParameterName.Clear()
                        db._lstParameterValue.Clear()
                        IsAdd = False

                End Select
            End With

        End If

        ' Runs after either branch, so the record ID filter on Col382 is always written in plain
        ' column=@parameter form, with no decryption call.
        With _info
            ' Compared with Nothing, so a default ID adds no condition. When set, it is joined to
            ' any earlier conditions with " and " like the others.
            If ._ID_TbInputHeaderAllHokm <> Nothing Then
                If IsAdd Then
                    str += " and "
                End If
                IsAdd = True
                ' Col382 is matched by equality, so a set ID narrows the search to the row or rows
                ' with that key.
                str += "Col382=@ID_TbInputHeaderAllHokm"
                db._lstParameterName.Add("@ID_TbInputHeaderAllHokm")
                db._lstParameterValue.Add(._ID_TbInputHeaderAllHokm)
            End If
        End With


        ' The Where keyword is added only when at least one condition was written. Otherwise the
        ' query reads every row of Tb37, or every distinct row in _NumHokm mode.
        If IsAdd Then
            ' str already holds the conditions joined by " and ", so a single " Where " prefix
            ' completes the statement.
            db._StrSql += " Where " & str
        End If

        ' The nested IIf picks the database type. When the caller passed None, a current Network
        ' or Local_SqlExperss gives None and any other current type gives FromTemp. An explicit
        ' type, for example Network, is passed through unchanged. The caller's _StrPath and a
        ' fresh ClsTbInputHeaderAllHokmData to fill are passed along with it.
        Return db._ReadData(New ClsTbInputHeaderAllHokmData, IIf(_Var_TypeDataBase = ClsGlobal._TypeDataBase.None, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), _Var_TypeDataBase), _StrPath, False)

    End Function

End Class
