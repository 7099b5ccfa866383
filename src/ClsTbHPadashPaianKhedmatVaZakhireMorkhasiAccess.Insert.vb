' Builds one INSERT statement for table Tb117 from a
' ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable record and runs it through a new
' ClsDataBase. Each field is tested in turn. When a field qualifies, its column name goes into one
' comma-joined string, its value text into a second, and a matching parameter name and value into
' the two parameter lists of the ClsDataBase. The value text depends on the target. With no
' explicit target and a current database of Network or Local_SqlExperss, it comes from
' ClsGlobal._GetString_EncryptByPassPhrase; otherwise it is a plain @-placeholder. The finished
' statement is passed to _InsertData with the caller's target and path, and that call's result is
' returned.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports misarel.ClsLog_TbHPadashPaianKhedmatVaZakhireMorkhasiAccess
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Partial Public Class ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess

#Region "Methods"
    ''' <summary>
    ''' Returns whatever _InsertData reports for the statement built here. _Var_TypeDatabase
    ''' defaults to None, and only None lets the global current database choose the
    ''' _GetString_EncryptByPassPhrase branch. Passing any explicit target, Send included, always
    ''' selects the placeholder branch. _StrPath is not read here; it is only forwarded to
    ''' _InsertData. The record is read but never written, so the same InfoTable can be passed
    ''' again.
    ''' </summary>
    Public Function _Insert(ByVal _info As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable, _
        Optional ByVal _Var_TypeDatabase As ClsGlobal._TypeDataBase = ClsGlobal._TypeDataBase.None, _
        Optional ByVal _StrPath As String = "") As Long

        ' Each call works on its own ClsDataBase instance, so the parameter pairs added below
        ' belong to this insert alone. The same object later receives _StrSql and performs the
        ' insert, which is why it is created before any field is examined.
        Dim _DataBase As New ClsDataBase
        ' StrCol collects the column list and StrVal the value list. Both start empty and grow in
        ' lockstep: every block that appends to one appends to the other, so the n-th column
        ' always lines up with the n-th value in the generated statement.
        Dim StrCol, StrVal As String
        StrCol = ""
        StrVal = ""
        ' b records whether any column has been appended yet. Every block tests it before writing
        ' a comma, so separators fall only between items and never before the first one. At the
        ' end it also decides whether the column and value lists are added to the statement at
        ' all.
        Dim b As Boolean = False

        ' All the dotted reads below refer to _info through this With block, so ._X means
        ' _info._X.
        With _info

            ' The _GetString_EncryptByPassPhrase branch runs only when the caller passed no target
            ' (None) and the global current database is Network or Local_SqlExperss. The
            ' parentheses make the And apply to both database kinds. For example, None with
            ' Network enters here. Send with Network, or None with any other current database,
            ' goes to the Else branch instead.
            If _Var_TypeDatabase = ClsGlobal._TypeDataBase.None And (ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or _
                                        ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss) Then
                ' This is the first numeric field that has an update flag. A non-zero value is
                ' always written. A zero is written only when its _Update_ flag is _Yes, which
                ' lets a caller store an explicit 0 rather than leave the column out. An omitted
                ' column gets whatever the database supplies for it, such as a default or NULL.
                If ._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    ' The separator is added to both strings at the same time, which keeps column
                    ' and value positions aligned. For the first qualifying field b is still
                    ' False, so neither string gets a leading comma.
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    ' b is set after the comma check, so this block writes no comma of its own if
                    ' it is first, and every later qualifying block prefixes one.
                    b = True
                    StrCol += "Col2340"
                    ' In this branch the value list gets the text returned by
                    ' _GetString_EncryptByPassPhrase, not a bare placeholder. That helper is
                    ' called with the field name twice and the _Insert_Value item kind. The
                    ' parameter pair is still registered on the next lines, so both branches add
                    ' the same names and values in the same order; only the text placed in StrVal
                    ' differs.
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    ' Names and values are kept in two parallel lists. Each qualifying block adds
                    ' exactly one entry to each, in the same order as the columns, so index i of
                    ' the name list pairs with index i of the value list. Adding a name without
                    ' its value, or the reverse, would shift every later pair.
                    _DataBase._lstParameterName.Add("@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' Numeric values are converted to text with CStr before being stored. For
                    ' example, a value of 3 becomes the string "3" in the value list.
                    _DataBase._lstParameterValue.Add(CStr(._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' ID_Mantaghe has no update flag. It is written only when non-zero, so a zero here
                ' always leaves column Col2349 out of the statement.
                If ._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2349"
                    ' The field name passed to _GetString_EncryptByPassPhrase is also the
                    ' parameter name with an @ prefix, and the Else branch uses the same name. If
                    ' the field is renamed, all three spellings need the same change so the two
                    ' branches keep registering identical parameters.
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi", "ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The transfer ID is also tested only for non-zero, with no update flag. This
                ' method therefore has no way to insert an explicit 0 into Col2355; a zero simply
                ' omits the column.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2355"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer", "ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _DataBase._lstParameterValue.Add(CStr(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer))
                End If

                ' This field uses the same value-or-flag test as the other numeric sums. For
                ' example, SumDayOk_By_Ghavanin = 0 with its flag _No is skipped. The same 0 with
                ' its flag _Yes is written, with parameter value "0".
                If ._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    ' Columns are appended in the order of these blocks, not by column number.
                    ' Here Col2322 follows Col2355, so the generated column list is unsorted, and
                    ' the position of any column depends on how many earlier blocks qualified.
                    StrCol += "Col2322"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' Zarib_By_Misarel follows the value-or-flag rule. It is independent of
                ' Zarib_By_Ghavanin above and Zarib_By_OptionsSoftware below: each has its own
                ' column and flag, so any combination of the three may appear in one insert.
                If ._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2343"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' DtEjra is a string tested only against String.Empty, with no update flag, so
                ' empty text is never written. Under VB string comparison a Nothing string also
                ' equals String.Empty and is skipped the same way. The qualifying text is added to
                ' the value list unchanged, without CStr or _FixFarsi.
                If ._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2342"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi", "DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' This is the OptionsSoftware counterpart of the month sum. It is written when
                ' non-zero or when its own flag is _Yes. The Misarel and Ghavanin month sums are
                ' tested separately, so setting one flag does not bring the others into the
                ' statement.
                If ._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2325"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumHokm follows the value-or-flag rule and its value goes through CStr. It is a
                ' separate column (Col2333) from the three SumHokmOk variants further down, each
                ' of which is tested on its own.
                If ._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2333"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumDay_Final_Morakhasi and the SumHour_Final_Morakhasi field further down are
                ' separate columns with separate flags. A zero day count with its flag _No is left
                ' out even if the hour count is written.
                If ._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2329"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The hour sum follows the same test. A value of 0 reaches the database only
                ' through its flag, so a caller that needs to clear a stored hour total to 0 in a
                ' new row must set the flag to _Yes.
                If ._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2332"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumYearOk_By_Ghavanin is tested with the usual value-or-flag rule. Its value,
                ' however, is converted differently from its neighbours, as the parameter-value
                ' line shows.
                If ._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2320"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' This value goes through ClsGlobal._FixFarsi instead of CStr. It and
                    ' SumDayAll are the only two fields in this branch handled that way, and the
                    ' placeholder branch repeats the same call for both. Whatever _FixFarsi
                    ' returns is what gets bound.
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                If ._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2331"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Misarel month sum is written when non-zero or flagged. Its slot in the
                ' column list comes after every earlier qualifying field, which matters only when
                ' reading the generated SQL text.
                If ._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2327"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The day sum for Misarel has its own flag. The Ghavanin and OptionsSoftware day
                ' sums use distinct parameters, so all three can be written in one insert without
                ' name clashes.
                If ._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2328"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final month total goes to Col2383, far from the neighbouring column numbers.
                ' The column number is just a fixed string here; the list position is still set by
                ' block order.
                If ._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2383"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final day total (Col2384) is tested independently of the final month total
                ' above, so either can be present without the other.
                If ._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2384"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The OptionsSoftware factor completes the set of three factor columns (Col2340,
                ' Col2343, Col2341). Each is included by its own value-or-flag test.
                If ._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2341"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Misarel year sum uses CStr, unlike the Ghavanin year sum, which passes
                ' through _FixFarsi. Changing the conversion of one does not affect the other.
                If ._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2326"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final year total goes to Col2381. Together with Col2383 and Col2384 it forms
                ' the final totals, each written when non-zero or flagged.
                If ._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2381"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumDayAll is tested like the other numeric sums, but its value is converted with
                ' _FixFarsi rather than CStr, matching the Ghavanin year sum.
                If ._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2319"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' This is the second and last use of _FixFarsi in this branch. The placeholder
                    ' branch applies the same call to the same field, so both targets receive the
                    ' same parameter value.
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' Nbank is a string with an update flag. It is written when non-empty, and also
                ' when empty if its flag is _Yes. In that second case an empty string is bound as
                ' the parameter value instead of the column being left out.
                If ._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2344"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If


                ' The Ghavanin month sum comes after the bank name in column order, although its
                ' column number (Col2321) is lower. This shows again that list position follows
                ' block order.
                If ._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2321"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' This is the first of three SumHokmOk fields (Misarel, OptionsSoftware,
                ' Ghavanin), each with its own column and flag. All three may be written together.
                If ._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2336"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The OptionsSoftware variant is written when non-zero or when its flag is _Yes,
                ' independently of the other two SumHokmOk fields.
                If ._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2335"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Ghavanin variant completes the three. Because each uses its own parameter
                ' name, their list entries never overwrite one another.
                If ._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2334"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final hour total pairs with the final day total above but is tested alone. A
                ' flagged zero here writes "0" to Col2330.
                If ._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2330"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' PadashPaianKhedmat and its _Final counterpart below are separate columns. Either
                ' may be zero and omitted while the other is written.
                If ._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2337"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi", "PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The _Final amount maps to Col2432, a number outside the range used by most other
                ' columns here. It is still appended in block order like every other field.
                If ._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2432"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", "PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' PadashMorkhasi follows the value-or-flag rule and is converted with CStr. With a
                ' non-zero value, the flag has no effect on whether it is written.
                If ._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2338"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", "PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The OptionsSoftware year sum is the last of the year sums in this branch. Its
                ' test and conversion match the Misarel year sum, not the Ghavanin one.
                If ._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2324"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' ShHesab behaves like Nbank: it is written when non-empty or when its flag is
                ' _Yes. A flagged empty account text is stored as an empty string rather than
                ' omitted.
                If ._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2345"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi", "ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If


                ' The OptionsSoftware day sum is included by value or flag. As with the other
                ' sums, zero is sent only when the flag says the value was set.
                If ._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2323"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' Type has no update flag, so only a non-zero Type is written. A Type of 0 always
                ' leaves Col2339 out of the insert.
                If ._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2339"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Type_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Type_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The form serial is a string tested only for emptiness. Its parameter is not
                ' named after the field, as the next lines show.
                If ._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2346"
                    ' The helper call and the parameter both use the name Sn_Form, not the field
                    ' name. Anything that looks up this parameter by name must use @Sn_Form, and
                    ' the placeholder branch uses the same name.
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Sn_Form", "Sn_Form", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Sn_Form")
                    _DataBase._lstParameterValue.Add(._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The form date follows the same pattern as the form serial: it is written only
                ' when non-empty, under the parameter name @Dt_Form rather than one built from the
                ' field name.
                If ._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2347"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Dt_Form", "Dt_Form", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Dt_Form")
                    _DataBase._lstParameterValue.Add(._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumYearAll is written when non-zero or flagged. Unlike SumDayAll, it goes
                ' through CStr rather than _FixFarsi.
                If ._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2348"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumMonthAll mirrors SumYearAll: the same value-or-flag rule and the same CStr
                ' conversion, written to Col2351.
                If ._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2351"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", "SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' ID_TbPrs has no update flag and no table-specific suffix. It is written only
                ' when non-zero, to Col2385.
                If ._ID_TbPrs <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2385"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbPrs", "ID_TbPrs", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbPrs")
                    ' Unlike the other numeric fields, ID_TbPrs is added to the value list without
                    ' an explicit CStr. The placeholder branch does the same.
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' The log ID is written when non-zero, or as 0 when its flag is _Yes, and is
                ' converted with CStr.
                If ._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2317"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi", "ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' Status is compared with ClsGlobal._StateHokm._None instead of 0, so any state
                ' other than _None is written. _None itself is written only when the flag is _Yes.
                ' CStr on a VB enum yields its numeric value, not the member name, so the stored
                ' text is a number.
                If ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2350"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Status_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Status_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The register date is a string with no flag. Empty or Nothing text omits Col2318;
                ' other text is bound unchanged.
                If ._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2318"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", "DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The register time follows the same rule as the register date, so either can be
                ' present without the other.
                If ._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2352"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", "TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Serial tests its flag with <> _No rather than = _Yes. Any _Updated value other
                ' than _No therefore causes a zero serial to be written, while every other flagged
                ' field here requires exactly _Yes.
                If ._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._Updated._No Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2353"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi", "Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The user ID has no flag: only a non-zero ID is written. It is the last field in
                ' this branch, which never appends Col2316.
                If ._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2354"
                    StrVal += ClsGlobal._GetString_EncryptByPassPhrase("ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi", "ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi", ClsGlobal._TypeItem._Insert_Value)
                    _DataBase._lstParameterName.Add("@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

            Else
                ' The placeholder branch runs when a target is passed explicitly, or when the
                ' current database is neither Network nor Local_SqlExperss. Each block repeats the
                ' test, column and parameter of its counterpart above. The value list gets the
                ' @-name itself, which makes the statement an ordinary parameterized INSERT.
                If ._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2340"
                    ' Here the value text is the literal parameter name, so the placeholder in the
                    ' statement matches the name added to _lstParameterName on the next line.
                    ' Changing one without the other would leave a placeholder with no bound
                    ' value.
                    StrVal += "@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' Worked example for this branch: suppose only ID_Mantaghe = 5 and Type = 2
                ' qualify. StrCol ends as "Col2349,Col2339" and StrVal as
                ' "@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi,@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi".
                ' The name list holds those two names, and the value list holds "5" and "2".
                If ._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2349"
                    StrVal += "@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The transfer ID is written only when non-zero, as in the other branch. A zero
                ' omits Col2355, and the row gets whatever the database supplies for it.
                If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2355"
                    StrVal += "@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer"
                    _DataBase._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer")
                    _DataBase._lstParameterValue.Add(CStr(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi_Transfer))
                End If

                ' Same value-or-flag rule as above. Keeping the condition identical in both
                ' branches means a record produces the same set of columns whichever target is
                ' used.
                If ._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2322"
                    StrVal += "@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Misarel factor uses the same column, parameter name and CStr conversion as
                ' its counterpart in the _GetString_EncryptByPassPhrase branch.
                If ._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2343"
                    StrVal += "@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' An empty DtEjra leaves Col2342 out of the statement, so the database supplies
                ' that column's value for the new row.
                If ._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2342"
                    StrVal += "@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The OptionsSoftware month sum is written when non-zero or flagged. Its
                ' placeholder and parameter name are the same string, which keeps the text and the
                ' binding in step.
                If ._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2325"
                    StrVal += "@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumHokm is included under the same condition as before. The value is text from
                ' CStr, which the parameter list binds to the @SumHokm placeholder.
                If ._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2333"
                    StrVal += "@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final day count from the Morakhasi set is tested on its own. A zero value
                ' with a _No flag produces no column, no placeholder and no parameter pair.
                If ._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2329"
                    StrVal += "@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The hour sum is written as "0" only when its flag is _Yes, exactly as in the
                ' other branch.
                If ._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2332"
                    StrVal += "@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Ghavanin year sum again uses the usual value-or-flag test; its parameter
                ' value is produced differently from its neighbours.
                If ._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2320"
                    StrVal += "@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' As in the other branch, this value goes through _FixFarsi rather than CStr,
                    ' so both targets bind the same converted text.
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Misarel day sum for Morkhasi is written when non-zero or flagged and lands
                ' in Col2331.
                If ._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2331"
                    StrVal += "@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Misarel month sum, with the same test and CStr conversion used in the other
                ' branch.
                If ._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2327"
                    StrVal += "@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Misarel day sum has its own column and parameter, separate from the Ghavanin
                ' and OptionsSoftware day sums.
                If ._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2328"
                    StrVal += "@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final month total goes to Col2383, written when non-zero or flagged.
                If ._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2383"
                    StrVal += "@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final day total goes to Col2384, tested independently of the final month
                ' total.
                If ._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2384"
                    StrVal += "@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The OptionsSoftware factor is the third factor column. With a zero value, only
                ' its own flag brings it into the insert.
                If ._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2341"
                    StrVal += "@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If


                ' The Misarel year sum is converted with CStr, as in the other branch.
                If ._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2326"
                    StrVal += "@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final year total goes to Col2381 when non-zero or flagged.
                If ._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2381"
                    StrVal += "@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumDayAll is included by value or flag; its conversion again differs from CStr.
                If ._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2319"
                    StrVal += "@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    ' This is the second _FixFarsi conversion in this branch, matching the other
                    ' branch for the same field.
                    _DataBase._lstParameterValue.Add(ClsGlobal._FixFarsi(._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' A flagged empty Nbank binds an empty string to @Nbank rather than omitting
                ' Col2344. An unflagged empty Nbank omits the column.
                If ._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2344"
                    StrVal += "@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The Ghavanin month sum is appended after the bank name, whatever its column
                ' number.
                If ._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2321"
                    StrVal += "@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Misarel SumHokmOk is the first of the three SumHokmOk variants in this
                ' branch, each tested separately.
                If ._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2336"
                    StrVal += "@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The OptionsSoftware SumHokmOk is written when non-zero or when its flag is _Yes.
                If ._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2335"
                    StrVal += "@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The Ghavanin SumHokmOk completes the three; its distinct parameter name keeps
                ' its list entry separate.
                If ._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2334"
                    StrVal += "@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The final hour total goes to Col2330, with a flagged zero written as "0".
                If ._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2330"
                    StrVal += "@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' PadashPaianKhedmat is independent of PadashPaianKhedmat_Final; each is written
                ' by its own test.
                If ._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2337"
                    StrVal += "@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The _Final amount goes to Col2432, appended in block order like every other
                ' column.
                If ._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2432"
                    StrVal += "@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' PadashMorkhasi uses the value-or-flag rule and a CStr conversion, identical to
                ' the other branch.
                If ._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2338"
                    StrVal += "@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The OptionsSoftware year sum, converted with CStr like the Misarel one.
                If ._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2324"
                    StrVal += "@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' ShHesab is written when non-empty or flagged. A flagged empty value binds an
                ' empty string instead of omitting Col2345.
                If ._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Or ._Update_ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2345"
                    StrVal += "@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The OptionsSoftware day sum is written when non-zero or flagged.
                If ._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2323"
                    StrVal += "@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' Only a non-zero Type is written, because this field has no update flag.
                If ._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2339"
                    StrVal += "@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@Type_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The form serial is bound as @Sn_Form, the same short name used in the other
                ' branch, so the placeholder text and the parameter name match.
                If ._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2346"
                    StrVal += "@Sn_Form"
                    _DataBase._lstParameterName.Add("@Sn_Form")
                    _DataBase._lstParameterValue.Add(._SnForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The form date is bound as @Dt_Form when non-empty, mirroring the form serial.
                If ._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2347"
                    StrVal += "@Dt_Form"
                    _DataBase._lstParameterName.Add("@Dt_Form")
                    _DataBase._lstParameterValue.Add(._DtForm_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' SumYearAll is written when non-zero or flagged and converted with CStr.
                If ._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2348"
                    StrVal += "@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' SumMonthAll follows the same rule and conversion as SumYearAll.
                If ._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2351"
                    StrVal += "@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' ID_TbPrs is written only when non-zero and, as in the other branch, is added
                ' without an explicit CStr.
                If ._ID_TbPrs <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2385"
                    StrVal += "@ID_TbPrs"
                    _DataBase._lstParameterName.Add("@ID_TbPrs")
                    _DataBase._lstParameterValue.Add(._ID_TbPrs)
                End If

                ' The log ID is written when non-zero or when its flag is _Yes.
                If ._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2317"
                    StrVal += "@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._ID_Log_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' Status is written unless it is _StateHokm._None with an unset flag. Its CStr
                ' text is the enum's numeric value.
                If ._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._StateHokm._None Or ._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2350"
                    StrVal += "@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The register date is written only when the string is non-empty.
                If ._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2318"
                    StrVal += "@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' The register time is written only when the string is non-empty.
                If ._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi <> String.Empty Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2352"
                    StrVal += "@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(._TimeRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi)
                End If

                ' Serial again accepts any flag value other than _No, matching the other branch,
                ' so both targets treat a zero serial the same way.
                If ._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or ._Update_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi <> ClsGlobal._Updated._No Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2353"
                    StrVal += "@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If

                ' The user ID is written only when non-zero.
                If ._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                    If b = True Then
                        StrCol += ","
                        StrVal += ","
                    End If
                    b = True
                    StrCol += "Col2354"
                    StrVal += "@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                    _DataBase._lstParameterName.Add("@ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                    _DataBase._lstParameterValue.Add(CStr(._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                End If


                ' Only the placeholder branch can carry the record's own key. When the target is
                ' Send and the ID is non-zero, Col2316 is appended last, after every other
                ' qualifying column. With any other target, or with an ID of 0, the key column is
                ' left out.
                If _Var_TypeDatabase = ClsGlobal._TypeDataBase.Send Then
                    If ._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                        If b = True Then
                            StrCol += ","
                            StrVal += ","
                        End If
                        b = True
                        StrCol += "Col2316"
                        ' This is the only block nested inside a second test. Its comma check
                        ' still uses b, so if no other field qualified, Col2316 becomes the sole
                        ' column with no leading separator.
                        StrVal += "@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"
                        _DataBase._lstParameterName.Add("@ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                        _DataBase._lstParameterValue.Add(CStr(._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi))
                    End If
                End If

            End If
        End With

        ' The statement prefix is set first, and the two lists are attached only when b is True.
        ' For example, with StrCol = "Col2349" and StrVal =
        ' "@ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi", the text becomes "Insert Into
        ' Tb117 ( Col2349 ) Values ( @ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi)".
        _DataBase._StrSql = "Insert Into Tb117 ( "
        If b = True Then
            ' The column list and value list are placed in the statement in the order they were
            ' built. That shared order is what puts each value under its own column and each
            ' placeholder next to its parameter pair.
            _DataBase._StrSql += StrCol & " ) Values ( " & StrVal & ")"
        End If
        ' Runs the statement on the same ClsDataBase that holds the parameter lists, passing the
        ' caller's target and path unchanged, with the third argument fixed at False. The result
        ' of this call is what the method returns.
        Return _DataBase._InsertData(_Var_TypeDatabase, _StrPath, False)

    End Function
#End Region

End Class
