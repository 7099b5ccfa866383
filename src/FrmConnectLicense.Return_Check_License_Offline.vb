' Decides whether the program may run under its offline licence by reading licence rows from
' several databases through ClsParameterAccess and checking them against the current region,
' machine or server name, dates and yearly issue count. The single shared function first settles
' the shared _CurrentMantaghe and _Current_DataBase values, then reads IsMain and Relation from
' the local database and uses them to pick the matching row in the licence database. Along the way
' it clears duplicate rows, refreshes the licence file and fills the shared _Date_Max,
' _Date_Max_For_Edition and _Max_Value_For_Sodor_Current_Year values that later steps depend on.
Partial Public Class FrmConnectLicense
    Inherits Form

#Region "Check License Offline"
    ''' <summary>
    ''' Runs the offline licence check and returns None or khata. Only a missing region, no licence
    ''' row for the region, a computer or server name mismatch or an exception returns khata.
    ''' Expiry and yearly-limit failures show a warning and clear _Flag_Ok, but the returned value
    ''' stays None.
    ''' </summary>
    Public Shared Function _Return_Check_License_Offline() As ClsGlobal._Alert
        ' Starts as None and becomes khata only on the refusal paths, so any branch that skips a
        ' check keeps None.
        Dim _Alert_Khata As ClsGlobal._Alert = _Alert.None
        _Update_File()

        Dim IsMain, Relation As Integer
        ' Local only. It gates each later date and count check so that the first failing check
        ' stops the rest and at most one warning appears, but it never reaches the caller.
        Dim _Flag_Ok As Boolean
        Dim _parameter_Result As ClsParameter.InfoTable
        Dim _ks_Parametr_Local As ClsParameterView
        Dim _ks_TypeData_Local As DataView
        Dim _Flag_Read As Integer
        Dim ks_ParaV, _ks_ParaV_AnotherDB As ClsParameterView
        Dim _Parameter_Temp As ClsParameter.InfoTable
        Dim dt_End_License As String

        Dim _tbH580_Count_Result_Local As ClsTbH580Data.InfoTable
        Dim ks_tbH580_Count_Result_Local As ClsTbH580Data
        Try
            _Flag_Ok = True
            _parameter_Result = New ClsParameter.InfoTable

            IsMain = 0
            Relation = 0
            _parameter_Result = New ClsParameter.InfoTable
            With New ClsParameterAccess
                ' First lookup reads licence-type rows from the parameter database with an empty
                ' filter, to learn the region and database type when they are not yet known.
                _ks_Parametr_Local = ._Search_View_License(_parameter_Result, _TypeDataBase.Parameter, , ClsGlobal._Type_File_Recieve_From_Site._License)

                _ks_TypeData_Local = New DataView
                _ks_TypeData_Local.Table = _ks_Parametr_Local

                'find _CurrentMantaghe And  database from parameter database
                _ks_TypeData_Local.RowFilter = "Region IS NOT NULL"
                ' Only exactly one row that has a region is trusted. With zero or several such
                ' rows, _CurrentMantaghe and _Current_DataBase keep whatever values they already
                ' had.
                If _ks_TypeData_Local.Count = 1 Then
                    ' The value is copied only while the shared value is still -1, so a region set
                    ' earlier in the session always wins over this row.
                    If _CurrentMantaghe = -1 AndAlso Not IsDBNull(_ks_TypeData_Local(0)("Region")) AndAlso IsNumeric(_ks_TypeData_Local(0)("Region")) Then
                        _CurrentMantaghe = _ks_TypeData_Local(0)("Region")
                    End If
                    If (_Current_DataBase = -1 Or _Current_DataBase = _TypeDataBase.None) _
                    AndAlso Not IsDBNull(_ks_TypeData_Local(0)("TypeDataBase")) AndAlso IsNumeric(_ks_TypeData_Local(0)("TypeDataBase")) Then
                        _Current_DataBase = _ks_TypeData_Local(0)("TypeDataBase")
                        ' Called right after _Current_DataBase changes, so the shared connection
                        ' state follows the new database type before any later lookup uses it.
                        ClsDataBase._GetCurrent_DataBase()
                    End If
                End If
            End With

            ' A region of -1 at this point means neither earlier state nor the parameter row
            ' supplied one, and the Else branch refuses the licence.
            If _CurrentMantaghe <> -1 Then
                'find is main and relation from local database 
                If _Current_DataBase = -1 Or _Current_DataBase = _TypeDataBase.None Then
                    ClsDataBase._GetCurrent_DataBase()
                End If
                ' Setting the region on the shared search object limits every later
                ' _Search_View_License call in this method to that region.
                _parameter_Result._Id_TbMantaghe = _CurrentMantaghe
                With New ClsParameterAccess
                    _ks_Parametr_Local = ._Search_View_License(_parameter_Result, _TypeDataBase.Local, , ClsGlobal._Type_File_Recieve_From_Site._License)
                    ' With several local rows, duplicates are cleared and the rows are read again.
                    ' Only when that leaves one row is the licence file refreshed from it and the
                    ' rows read a third time, so IsMain and Relation come from the refreshed row.
                    If _ks_Parametr_Local.Rows.Count > 1 Then
                        _Clear_Duplicate_Item(_ks_Parametr_Local, _TypeDataBase.Local, "")

                        With New ClsParameterAccess
                            _ks_Parametr_Local = ._Search_View_License(_parameter_Result, _TypeDataBase.Local, , ClsGlobal._Type_File_Recieve_From_Site._License)
                        End With
                        If _ks_Parametr_Local.Rows.Count = 1 Then

                            _Update_LicenseFile_By_Online_License(_ks_Parametr_Local, _ks_TypeData_Local, _TypeDataBase.Local, ClsGlobal._Type_File_Recieve_From_Site._License)
                            With New ClsParameterAccess
                                _ks_Parametr_Local = ._Search_View_License(_parameter_Result, _TypeDataBase.Local, , ClsGlobal._Type_File_Recieve_From_Site._License)
                            End With
                        End If
                    End If
                    ' IsMain and Relation stay 0 unless exactly one local row remains with numeric
                    ' values.
                    If _ks_Parametr_Local.Rows.Count = 1 Then
                        If Not IsDBNull(_ks_Parametr_Local.Rows(0)("IS_Main")) AndAlso IsNumeric(_ks_Parametr_Local.Rows(0)("IS_Main")) Then
                            IsMain = _ks_Parametr_Local.Rows(0)("IS_Main")
                        End If
                        If Not IsDBNull(_ks_Parametr_Local.Rows(0)("Relation")) AndAlso IsNumeric(_ks_Parametr_Local.Rows(0)("Relation")) Then
                            Relation = _ks_Parametr_Local.Rows(0)("Relation")
                        End If
                    End If
                End With


                'find is main and relation from License database
                With New ClsParameterAccess
                    ks_ParaV = ._Search_View_License(_parameter_Result, _TypeDataBase.License, , ClsGlobal._Type_File_Recieve_From_Site._License)
                    _ks_TypeData_Local.Table = ks_ParaV
                    ' The filter is built by joining numbers into the expression. For example,
                    ' region 7, Relation 0 and IsMain 1 give "Region=7 AND Relation=0 AND
                    ' IS_Main=1".
                    _ks_TypeData_Local.RowFilter = "Region=" & _CurrentMantaghe & " AND Relation=" & Relation & " AND IS_Main=" & IsMain

                    ' Anything other than one matching licence row leads to a duplicate cleanup in
                    ' the licence database.
                    If _ks_TypeData_Local.Count <> 1 Then
                        _Clear_Duplicate_Item(ks_ParaV, _TypeDataBase.License, "")
                    End If
                    'find is main for insert in current database
                End With


                With New ClsParameterAccess
                    ' A third lookup through _TypeDataBase.None supplies the database-type, date
                    ' and counter fields used below. Duplicates there are cleared against
                    ' _Current_DataBase, and the rows are read again.
                    _ks_ParaV_AnotherDB = ._Search_View_License(_parameter_Result, _TypeDataBase.None, , ClsGlobal._Type_File_Recieve_From_Site._License)
                    If _ks_ParaV_AnotherDB.Rows.Count > 1 Then
                        _Clear_Duplicate_Item(_ks_ParaV_AnotherDB, _Current_DataBase, "")
                        With New ClsParameterAccess
                            _ks_ParaV_AnotherDB = ._Search_View_License(_parameter_Result, _TypeDataBase.None, , ClsGlobal._Type_File_Recieve_From_Site._License)
                        End With
                    End If
                End With

                _Flag_Read = 0
                If _ks_ParaV_AnotherDB.Rows.Count = 1 Then
                    ' A null TypeDataBase is treated as "0". In that case the current database
                    ' type is written as parameter type 183 for the region.
                    If IIf(IsDBNull(_ks_ParaV_AnotherDB.Rows(0)("TypeDataBase")) = True, "0", _ks_ParaV_AnotherDB.Rows(0)("TypeDataBase")) = "0" Then
                        _Parameter_Temp = New ClsParameter.InfoTable
                        _Parameter_Temp._Type_TbPara = 183
                        _Parameter_Temp._Id_TbMantaghe = _CurrentMantaghe
                        _Parameter_Temp._Update_Value_TbPara = _Updated._Yes
                        _Parameter_Temp._Value_TbPara = _Current_DataBase
                        _Parameter_Temp._Id_TbPara = IIf(IsDBNull(_ks_ParaV_AnotherDB.Rows(0)("ID_TypeDataBase")) = True, -1, _ks_ParaV_AnotherDB.Rows(0)("ID_TypeDataBase"))
                        ' With no existing ID (-1) a new parameter row is inserted; otherwise the
                        ' existing ID is updated. The rows are read again only when the write
                        ' succeeds.
                        If _Parameter_Temp._Id_TbPara = -1 Then
                            With New ClsParameterAccess
                                If ._Insert(_Parameter_Temp, _TypeDataBase.None) <> -1 Then
                                    With New ClsParameterAccess
                                        _ks_ParaV_AnotherDB = ._Search_View_License(_parameter_Result, _TypeDataBase.None, , ClsGlobal._Type_File_Recieve_From_Site._License)
                                    End With
                                End If
                            End With
                        Else
                            With New ClsParameterAccess
                                If ._Update(_Parameter_Temp, _TypeDataBase.None) Then
                                    With New ClsParameterAccess
                                        _ks_ParaV_AnotherDB = ._Search_View_License(_parameter_Result, _TypeDataBase.None, , ClsGlobal._Type_File_Recieve_From_Site._License)
                                    End With
                                End If
                            End With
                        End If
                    End If
                    ' The shared dates and maximum are filled only while they are still zero, so
                    ' values set earlier are kept. Null dates fall back to _Fill_Match_Item
                    ' defaults, and a null maximum falls back to 0.
                    If _ks_ParaV_AnotherDB.Rows.Count = 1 Then

                        IsMain = IIf(IsDBNull(_ks_ParaV_AnotherDB.Rows(0)("IS_Main")) = True, 0, _ks_ParaV_AnotherDB.Rows(0)("IS_Main"))
                        If _Date_Max = 0 Then _Date_Max = IIf(IsDBNull(_ks_ParaV_AnotherDB.Rows(0)("Date_Max")) = True, _Fill_Match_Item(_Match_Item._Date_Max), _ks_ParaV_AnotherDB.Rows(0)("Date_Max"))
                        If _Date_Max_For_Edition = 0 Then _Date_Max_For_Edition = IIf(IsDBNull(_ks_ParaV_AnotherDB.Rows(0)("Date_Max_For_Edition")) = True, _Fill_Match_Item(_Match_Item._Date_Max_For_Edition), _ks_ParaV_AnotherDB.Rows(0)("Date_Max_For_Edition"))
                        If _Max_Value_For_Sodor_Current_Year = 0 Then _Max_Value_For_Sodor_Current_Year = IIf(IsDBNull(_ks_ParaV_AnotherDB.Rows(0)("MaxValue")) = True, 0, _ks_ParaV_AnotherDB.Rows(0)("MaxValue"))

                    End If
                    _Flag_Read = IIf(IsDBNull(_ks_ParaV_AnotherDB.Rows(0)("Counter_Not_Identify_License")) = True, 0, _ks_ParaV_AnotherDB.Rows(0)("Counter_Not_Identify_License"))

                End If
                'find date_max from licence database


                _ks_TypeData_Local.Table = ks_ParaV
                ' The same region, Relation and IsMain filter is applied again to the licence
                ' rows; an empty result is the "no licence for this region" refusal.
                _ks_TypeData_Local.RowFilter = "Region=" & _CurrentMantaghe & " AND Relation=" & Relation & " AND IS_Main=" & IsMain
                ' No matching row means no licence for this region, which is refused.
                If _ks_TypeData_Local.Count = 0 Then _Alert_Khata = _Alert.khata
                If _ks_TypeData_Local.Count <> 0 Then

                    ' A local database is tied to this computer's name, and any other type is tied
                    ' to the data source (server) name. Both are upper-cased before being placed
                    ' in the filter.
                    If _Current_DataBase = _TypeDataBase.Local Then
                        _ks_TypeData_Local.RowFilter = "Region=" & _CurrentMantaghe & " and NameComputer='" & _MyComputerName.ToUpper & "' and TypeDataBase='" & _Current_DataBase & "'"
                    Else
                        _ks_TypeData_Local.RowFilter = "Region=" & _CurrentMantaghe & " and NameComputer='" & ClsDataBase._DataSource.ToUpper & "' and TypeDataBase='" & _Current_DataBase & "'"
                    End If
                    ' If the name filter does not give exactly one row, it is narrowed further by
                    ' IS_Main. Only when that still does not give one row is the licence refused.
                    If _ks_TypeData_Local.Count <> 1 Then

                        If _Current_DataBase = _TypeDataBase.Local Then
                            _ks_TypeData_Local.RowFilter = "Region=" & _CurrentMantaghe & " and NameComputer='" & _MyComputerName.ToUpper & "' and TypeDataBase='" & _Current_DataBase & "' and IS_Main='" & IsMain & "'"
                        Else
                            _ks_TypeData_Local.RowFilter = "Region=" & _CurrentMantaghe & " and NameComputer='" & ClsDataBase._DataSource.ToUpper & "' and TypeDataBase='" & _Current_DataBase & "' and IS_Main='" & IsMain & "'"
                        End If

                        If _ks_TypeData_Local.Count <> 1 Then
                            _Alert_Khata = _Alert.khata
                        End If
                    Else
                        'find date_max
                        _Date_Max = IIf(IsDBNull(_ks_TypeData_Local(0)("Date_Max")) = True, _Fill_Match_Item(_Match_Item._Date_Max), _ks_TypeData_Local(0)("Date_Max"))
                        _Date_Max_For_Edition = IIf(IsDBNull(_ks_TypeData_Local(0)("Date_Max_For_Edition")) = True, _Fill_Match_Item(_Match_Item._Date_Max_For_Edition), _ks_TypeData_Local(0)("Date_Max_For_Edition"))
                        If _Max_Value_For_Sodor_Current_Year = 0 Then _Max_Value_For_Sodor_Current_Year = IIf(IsDBNull(_ks_TypeData_Local(0)("MaxValue")) = True, 0, _ks_TypeData_Local(0)("MaxValue"))

                    End If

                    If _Alert_Khata = _Alert.None And _ks_TypeData_Local.Count = 1 Then

                        If _Current_DataBase = _TypeDataBase.Local Then
                            ' The name is compared again case-insensitively by upper-casing both
                            ' sides; a difference refuses the licence.
                            If _ks_TypeData_Local(0)("NameComputer").ToString.ToUpper <> _MyComputerName.ToUpper Then
                                _Alert_Khata = _Alert.khata
                            End If
                        Else
                            If _ks_TypeData_Local(0)("NameComputer").ToString.ToUpper <> ClsDataBase._DataSource.ToUpper Then
                                _Alert_Khata = _Alert.khata
                            End If
                        End If
                        dt_End_License = String.Empty
                        If _Alert_Khata = _Alert.None Then
                            ' A null end date falls back to a fixed string. The string is compared
                            ' numerically with the date below and is formatted as yyyy/mm/dd in
                            ' the warning.
                            dt_End_License = IIf(IsDBNull(_ks_TypeData_Local(0)("EndDateLicense")) = True, "14991230", _ks_TypeData_Local(0)("EndDateLicense"))
                            ' "0" means no date was obtained from the web. In that case the Else
                            ' branch uses the local date from _Set_String_PersianDate instead.
                            If _Date_Current_From_Web <> "0" Then
                                ' The date text is read at positions 0-4, 5-6 and 8-9 and packed
                                ' into a yyyymmdd number, for example "1234/05/06" becomes
                                ' 12340506. The string end date is converted to a number before
                                ' the comparison.
                                If dt_End_License < _Date_Current_From_Web.Substring(0, 4) * 10000 + _Date_Current_From_Web.Substring(5, 2) * 100 + _Date_Current_From_Web.Substring(8, 2) Then
                                    ' The warning shows the limit date by inserting slashes into
                                    ' its eight digits. A zero end date is shown as fixed text
                                    ' instead.
                                    MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(dt_End_License = 0, "1300/01/01", dt_End_License.Substring(0, 4) & "/" & dt_End_License.Substring(4, 2) & "/" & dt_End_License.Substring(6, 2)) & " امکان پذیر می باشد ", vbExclamation, "هشدار")
                                    _Flag_Ok = False
                                End If
                                If _Alert_Khata = _Alert.None And _Flag_Ok = True Then
                                    ' The second check uses the row's own Date_Max, not the shared
                                    ' _Date_Max, and runs only if the end-date check passed.
                                    dt_End_License = IIf(IsDBNull(_ks_TypeData_Local(0)("Date_Max")) = True, "13000101", _ks_TypeData_Local(0)("Date_Max"))
                                    If dt_End_License < _Date_Current_From_Web.Substring(0, 4) * 10000 + _Date_Current_From_Web.Substring(5, 2) * 100 + _Date_Current_From_Web.Substring(8, 2) Then
                                        MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(dt_End_License = 0, "1300/01/01", dt_End_License.Substring(0, 4) & "/" & dt_End_License.Substring(4, 2) & "/" & dt_End_License.Substring(6, 2)) & " امکان پذیر می باشد ", vbExclamation, "هشدار")
                                        _Flag_Ok = False

                                    End If
                                End If

                                If _Alert_Khata = _Alert.None And _Flag_Ok = True Then
                                    ' The third check, on Date_Max_For_Edition, runs only when
                                    ' both earlier checks passed, so only the first expired date
                                    ' is reported.
                                    dt_End_License = IIf(IsDBNull(_ks_TypeData_Local(0)("Date_Max_For_Edition")) = True, "13000101", _ks_TypeData_Local(0)("Date_Max_For_Edition"))
                                    If dt_End_License < _Date_Current_From_Web.Substring(0, 4) * 10000 + _Date_Current_From_Web.Substring(5, 2) * 100 + _Date_Current_From_Web.Substring(8, 2) Then
                                        MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(dt_End_License = 0, "1300/01/01", dt_End_License.Substring(0, 4) & "/" & dt_End_License.Substring(4, 2) & "/" & dt_End_License.Substring(6, 2)) & " امکان پذیر می باشد ", vbExclamation, "هشدار")
                                        _Flag_Ok = False
                                    End If
                                End If
                            Else
                                ' The local date is also kept in the shared _CurrentDate. The same
                                ' three ordered checks then run against it.
                                _CurrentDate = _Set_String_PersianDate()
                                If dt_End_License < _CurrentDate.Substring(0, 4) * 10000 + _CurrentDate.Substring(5, 2) * 100 + _CurrentDate.Substring(8, 2) Then
                                    MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(dt_End_License = 0, "1300/01/01", dt_End_License.Substring(0, 4) & "/" & dt_End_License.Substring(4, 2) & "/" & dt_End_License.Substring(6, 2)) & " امکان پذیر می باشد ", vbExclamation, "هشدار")
                                    _Flag_Ok = False
                                End If
                                If _Alert_Khata = _Alert.None And _Flag_Ok = True Then
                                    dt_End_License = IIf(IsDBNull(_ks_TypeData_Local(0)("Date_Max")) = True, "13000101", _ks_TypeData_Local(0)("Date_Max"))
                                    If dt_End_License < _CurrentDate.Substring(0, 4) * 10000 + _CurrentDate.Substring(5, 2) * 100 + _CurrentDate.Substring(8, 2) Then
                                        MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(dt_End_License = 0, "1300/01/01", dt_End_License.Substring(0, 4) & "/" & dt_End_License.Substring(4, 2) & "/" & dt_End_License.Substring(6, 2)) & " امکان پذیر می باشد ", vbExclamation, "هشدار")
                                        _Flag_Ok = False

                                    End If
                                End If
                                If _Alert_Khata = _Alert.None And _Flag_Ok = True Then
                                    dt_End_License = IIf(IsDBNull(_ks_TypeData_Local(0)("Date_Max_For_Edition")) = True, "13000101", _ks_TypeData_Local(0)("Date_Max_For_Edition"))
                                    If dt_End_License < _CurrentDate.Substring(0, 4) * 10000 + _CurrentDate.Substring(5, 2) * 100 + _CurrentDate.Substring(8, 2) Then
                                        MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(dt_End_License = 0, "1300/01/01", dt_End_License.Substring(0, 4) & "/" & dt_End_License.Substring(4, 2) & "/" & dt_End_License.Substring(6, 2)) & " امکان پذیر می باشد ", vbExclamation, "هشدار")
                                        _Flag_Ok = False

                                    End If
                                End If
                            End If


                            'count soedor 
                            If _Alert_Khata = _Alert.None And _Flag_Ok = True Then
                                ' A null or zero MaxValue means no yearly limit, so the count
                                ' query is skipped.
                                If IIf(IsDBNull(_ks_TypeData_Local(0)("MaxValue")) = True, 0, _ks_TypeData_Local(0)("MaxValue")) <> 0 Then


                                    _tbH580_Count_Result_Local = New ClsTbH580Data.InfoTable
                                    _tbH580_Count_Result_Local._Selection = ClsTbH580Data.Selection._Count_For_Yearly
                                    ' The year is the first four characters of the shared
                                    ' _Date_Max, for example 12340506 gives "1234". A zero
                                    ' _Date_Max uses the _Fill_Match_Item default.
                                    _tbH580_Count_Result_Local._dtEjra = IIf(_Date_Max <> 0, _Date_Max.ToString.Substring(0, 4), _Fill_Match_Item(_Match_Item._Date_Max))
                                    With New ClsTbH580Access
                                        ks_tbH580_Count_Result_Local = ._Search(_tbH580_Count_Result_Local, , _TypeDataBase.None)
                                    End With

                                    ' The test is strictly greater-than. With MaxValue 100, a
                                    ' result of 100 rows still passes and 101 rows fails, clearing
                                    ' _Flag_Ok without refusing the licence.
                                    If ks_tbH580_Count_Result_Local.Rows.Count > IIf(IsDBNull(_ks_TypeData_Local(0)("MaxValue")) = True, 0, _ks_TypeData_Local(0)("MaxValue")) Then
                                        MsgBox("محدویت صدور فرم های شما به پایان رسیده است. با پشتیبان تماس بگیرید" & Chr(13) & " زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & Chr(13) & " ساعت تماس از 9 تا 16", vbExclamation, "هشدار")
                                        _Flag_Ok = False
                                    End If
                                End If
                            End If

                        End If
                    Else
                        ' This count is kept only in the local variable and is not written back
                        ' here.
                        _Flag_Read += 1
                        MessageBox.Show(".در مشخصات رایانه ای که نرم افزار در آن نصب شده است  " & "تغییراتی ایجاد نموده اید. جهت به روزسانی مجوز با پشتیبان تماس بگیرید" & Chr(13) & " زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & Chr(13) & " ساعت تماس از 9 تا 16", "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
                    End If
                End If

            Else
                ' No region is known, so the user is told and the licence is refused.
                MsgBox("منطقه مربوط به نرم افزار ثبت نشده است", , "هشدار")
                _Alert_Khata = _Alert.khata
            End If

        Catch ex As Exception
            ' Any exception resets both shared dates to their _Fill_Match_Item defaults and
            ' refuses the licence, so callers never see partly read dates after a failure.
            MsgBox("خطا در بررسی مجوزها", MsgBoxStyle.Critical, "")
            _Date_Max = _Fill_Match_Item(_Match_Item._Date_Max)
            _Date_Max_For_Edition = _Fill_Match_Item(_Match_Item._Date_Max_For_Edition)
            _Alert_Khata = _Alert.khata
        End Try
        ' Only the alert value is returned. Warnings that cleared _Flag_Ok are reported to the
        ' user through message boxes alone.
        Return _Alert_Khata
    End Function
#End Region


End Class
