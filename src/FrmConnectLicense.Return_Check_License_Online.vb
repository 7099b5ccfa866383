' Checks this installation's licence against rows fetched from an online licence site and returns
' ClsGlobal._Alert.khata on failure or _Alert.None otherwise. For the _License file type, the
' online rows are matched by region, Relation and IS_Main against the locally stored licence.
' Matched rows are written into the License, current-database and Parameter stores through
' _Update_LicenseFile_By_Online_License, then re-read and checked for computer name, expiry dates
' and the yearly form quota. For _Modiran only the current region's row is copied.
' ClsGlobal._CurrentMantaghe must be set first, and the run rewrites shared ClsGlobal date and
' quota values.
Imports System.Data.SqlClient
Imports System.IO
Imports JanusAttachments
Imports ClsModules
Imports System.Security.Cryptography

Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

#Region "///////////   Function   LICENSE     ///////////////////"
    ''' <summary>
    ''' Shared entry point; the browser, file type and page type are only passed on to
    ''' _Create_ClsParameterView, which yields the online rows, and the file type alone then picks
    ''' between the _License and _Modiran paths below.
    ''' </summary>
    Public Shared Function _Return_Check_License_Online(ByVal _Var_WebBrowser As Windows.Forms.WebBrowser, ByVal _var_Type_File_Recieve_From_Site As ClsGlobal._Type_File_Recieve_From_Site, _
                                                        ByVal _var_Type_WebPage As ClsGlobal._Type_WebPage) As ClsGlobal._Alert

        ' Starts as None and is switched to khata by each hard failure. Some problems, such as an
        ' exceeded form quota or a changed computer, only show a message and leave it None.
        Dim _Alert As ClsGlobal._Alert = ClsGlobal._Alert.None

        ' The online rows. Nothing leads to the "cannot connect" branch at the end, and an empty
        ' table leads to the mismatch messages. The Catch block also reads this table.
        Dim _Dt_Local As DataTable = _Create_ClsParameterView(_Var_WebBrowser, _var_Type_File_Recieve_From_Site, _var_Type_WebPage)

        ' Receives the stored IS_Main value. Together with the next counter it forms the
        ' Region/Relation/IS_Main key used to pick one online row; both stay 0 when no stored
        ' value is found.
        Dim Counter_Not_Identify_License As Integer
        ' Receives the stored Relation value; 0 when the stored row is missing, null or
        ' non-numeric.
        Dim Counter_Not_Identify_Mantaghe As Integer
        ' Read from the None store and incremented only in the changed-computer branch. It is not
        ' written back anywhere in this method.
        Dim Counter_Not_Identify As Integer
        ' Local gate for the chain of expiry checks. The first failed date check clears it so that
        ' later checks and messages are skipped; it does not affect the returned alert.
        Dim _Can_Save As Boolean
        Dim _Cls_Parameter_Info As ClsParameter.InfoTable
        Dim _ClsParameterView_For_Last_Favorites As ClsParameterView
        Dim ClsParameterAccessso As ClsParameterAccess
        ' One DataView is reused over several tables with different filters. After each change of
        ' Table or RowFilter, Count and Item(0) refer to the new table, so the order of these
        ' assignments matters.
        Dim _Dv_For_License As DataView


        Try
            ' Nothing from the online fetch means no connection, handled by the outer Else, which
            ' returns khata.
            If IsNothing(_Dt_Local) = False Then
                ' Plain And evaluates both operands. The licence path runs only for the _License
                ' type with at least one online row; everything else falls to the
                ' mismatch/_Modiran branch.
                If _Dt_Local.Rows.Count <> 0 And _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License Then
                    ' -1 marks an unknown region. Every filter below embeds this value, so without
                    ' a region the method stops with a message and khata.
                    If ClsGlobal._CurrentMantaghe <> -1 Then

                        'Update line File
                        Dim _ClsParameterView_For_All_License As ClsParameterView

                        _Cls_Parameter_Info = New ClsParameter.InfoTable
                        Dim ClsParameterAccess_License As New ClsParameterAccess()
                        ' Snapshot of all License-store rows, taken before _Update_File runs. It
                        ' is used only in the no-match branch to delete stored parameters of other
                        ' regions.
                        _ClsParameterView_For_All_License = ClsParameterAccess_License._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.License, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                        _Update_File()

                        ' Counters reset to 0 so a missing stored row yields the key Relation=0
                        ' and IS_Main=0.
                        _Can_Save = True
                        Counter_Not_Identify_License = 0
                        Counter_Not_Identify_Mantaghe = 0

                        _Cls_Parameter_Info = New ClsParameter.InfoTable
                        ClsParameterAccessso = New ClsParameterAccess()
                        ' Unscoped Parameter-store search, since this InfoTable has no region set
                        ' yet. It is used only to recover a stored region and database type.
                        _ClsParameterView_For_Last_Favorites = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.Parameter, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                        _Dv_For_License = New DataView
                        _Dv_For_License.Table = _ClsParameterView_For_Last_Favorites
                        ' Only when exactly one stored row has a region is that row trusted to
                        ' supply the region and database type below.
                        _Dv_For_License.RowFilter = "Region IS NOT NULL"
                        If _Dv_For_License.Count = 1 Then
                            If ClsGlobal._CurrentMantaghe = -1 Then
                                If Not IsDBNull(_Dv_For_License.Item(0)("Region")) Then
                                    If IsNumeric(_Dv_For_License.Item(0)("Region")) Then
                                        ClsGlobal._CurrentMantaghe = _Dv_For_License.Item(0)("Region")
                                    End If
                                End If
                            End If

                            ' Both -1 and None count as "no database chosen". A numeric
                            ' TypeDataBase from the stored row becomes current, and
                            ' _GetCurrent_DataBase is called so the choice takes effect before the
                            ' store searches that follow.
                            If ClsGlobal._Current_DataBase = -1 Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.None Then
                                If Not IsDBNull(_Dv_For_License.Item(0)("TypeDataBase")) Then
                                    If IsNumeric(_Dv_For_License.Item(0)("TypeDataBase")) Then
                                        ClsGlobal._Current_DataBase = _Dv_For_License.Item(0)("TypeDataBase")
                                        ClsDataBase._GetCurrent_DataBase()
                                    End If
                                End If
                            End If
                        End If
                        ' Still unset after the stored row was consulted, so _GetCurrent_DataBase
                        ' is called without a preset type.
                        If ClsGlobal._Current_DataBase = -1 Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.None Then
                            ClsDataBase._GetCurrent_DataBase()
                        End If

                        ' From here on, searches through _Cls_Parameter_Info are limited to the
                        ' current region.
                        _Cls_Parameter_Info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                        ClsParameterAccessso = New ClsParameterAccess
                        _ClsParameterView_For_Last_Favorites = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.Parameter, "", ClsGlobal._Type_File_Recieve_From_Site._License)

                        ' More than one stored row for the region means duplicates. They are
                        ' cleared in the Local store and re-read; if one row remains, it is
                        ' refreshed from _Dv_For_License. That view still wraps the earlier
                        ' unscoped Parameter table filtered by Region IS NOT NULL.
                        If _ClsParameterView_For_Last_Favorites.Rows.Count > 1 Then
                            _Clear_Duplicate_Item(_ClsParameterView_For_Last_Favorites, ClsGlobal._TypeDataBase.Local, "")
                            ClsParameterAccessso = New ClsParameterAccess()
                            _ClsParameterView_For_Last_Favorites = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.Parameter, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            If _ClsParameterView_For_Last_Favorites.Rows.Count = 1 Then
                                _Update_LicenseFile_By_Online_License(_ClsParameterView_For_Last_Favorites, _Dv_For_License, ClsGlobal._TypeDataBase.Parameter, ClsGlobal._Type_File_Recieve_From_Site._License)
                                ClsParameterAccessso = New ClsParameterAccess()
                                _ClsParameterView_For_Last_Favorites = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.Parameter, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            End If
                        End If

                        ' With exactly one stored row, IS_Main and Relation become the match key.
                        ' A null or non-numeric value keeps the counter at 0.
                        If _ClsParameterView_For_Last_Favorites.Rows.Count = 1 Then
                            If Not IsDBNull(_ClsParameterView_For_Last_Favorites.Rows(0)("IS_Main")) Then
                                If IsNumeric(_ClsParameterView_For_Last_Favorites.Rows(0)("IS_Main")) Then
                                    Counter_Not_Identify_License = _ClsParameterView_For_Last_Favorites.Rows(0)("IS_Main")
                                End If
                            End If
                            If Not IsDBNull(_ClsParameterView_For_Last_Favorites.Rows(0)("Relation")) Then
                                If IsNumeric(_ClsParameterView_For_Last_Favorites.Rows(0)("Relation")) Then
                                    Counter_Not_Identify_Mantaghe = _ClsParameterView_For_Last_Favorites.Rows(0)("Relation")
                                End If
                            End If
                        End If

                        ClsParameterAccessso = New ClsParameterAccess()
                        Dim _ClsParameterView_For_Last_Favorites_NONE_Table As ClsParameterView
                        ' The None store holds the row whose TypeDataBase, IS_Main and
                        ' Counter_Not_Identify_License values are used further on.
                        _ClsParameterView_For_Last_Favorites_NONE_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)

                        _Dv_For_License.Table = _Dt_Local
                        ' Builds the key from the stored values. For example, region 5, Relation 0
                        ' and IS_Main 1 give "Region=5 and Relation=0 and IS_Main=1", applied to
                        ' the online rows.
                        _Dv_For_License.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe) & " and Relation=" & CStr(Counter_Not_Identify_Mantaghe) & " and IS_Main=" & CStr(Counter_Not_Identify_License)

                        ' Exactly one online row must carry this key. Zero or several rows go to
                        ' the Else at the end, which deletes other regions' stored licence
                        ' parameters and returns khata.
                        If _Dv_For_License.Count = 1 Then

                            Dim _ClsParameterView_For_License_Favorites_Table As ClsParameterView
                            ClsParameterAccessso = New ClsParameterAccess
                            _ClsParameterView_For_License_Favorites_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.License, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            ' Copies the matched online row into three stores in a fixed order:
                            ' License, then the current database, then Parameter.
                            _Update_LicenseFile_By_Online_License(_ClsParameterView_For_License_Favorites_Table, _Dv_For_License, ClsGlobal._TypeDataBase.License, ClsGlobal._Type_File_Recieve_From_Site._License)
                            _Update_LicenseFile_By_Online_License(_ClsParameterView_For_Last_Favorites_NONE_Table, _Dv_For_License, ClsGlobal._Current_DataBase, ClsGlobal._Type_File_Recieve_From_Site._License)
                            _Update_LicenseFile_By_Online_License(_ClsParameterView_For_Last_Favorites, _Dv_For_License, ClsGlobal._TypeDataBase.Parameter, ClsGlobal._Type_File_Recieve_From_Site._License)

                            ' Re-read both stores because the writes above changed them; the old
                            ' views would show pre-update rows.
                            ClsParameterAccessso = New ClsParameterAccess
                            _ClsParameterView_For_License_Favorites_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.License, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            ClsParameterAccessso = New ClsParameterAccess
                            _ClsParameterView_For_Last_Favorites_NONE_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)

                            'Delete from  tbPara _ClsParameterView_For_License_Favorites_Table
                            _Dv_For_License.Table = _ClsParameterView_For_License_Favorites_Table
                            ' If the License view does not hold exactly one row, its duplicates
                            ' are cleared and the store is re-read.
                            If _Dv_For_License.Count <> 1 Then
                                _Clear_Duplicate_Item(_ClsParameterView_For_License_Favorites_Table, ClsGlobal._TypeDataBase.License, "")
                                ClsParameterAccessso = New ClsParameterAccess
                                _ClsParameterView_For_License_Favorites_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.License, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            End If

                            _Dv_For_License.Table = _ClsParameterView_For_License_Favorites_Table
                            ' Applies the same Region/Relation/IS_Main key to the License store.
                            ' Anything other than one match triggers another duplicate clear and
                            ' re-read.
                            _Dv_For_License.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe) & " AND Relation=" & CStr(Counter_Not_Identify_Mantaghe) & " AND IS_Main=" & CStr(Counter_Not_Identify_License)
                            If _Dv_For_License.Count <> 1 Then
                                _Clear_Duplicate_Item(_ClsParameterView_For_License_Favorites_Table, ClsGlobal._TypeDataBase.License, "")
                                ClsParameterAccessso = New ClsParameterAccess
                                _ClsParameterView_For_License_Favorites_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.License, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            End If

                            ClsParameterAccessso = New ClsParameterAccess
                            _ClsParameterView_For_Last_Favorites_NONE_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            ' Duplicates in the None store are cleared against the current
                            ' database type rather than a fixed store.
                            If _ClsParameterView_For_Last_Favorites_NONE_Table.Rows.Count > 1 Then
                                _Clear_Duplicate_Item(_ClsParameterView_For_Last_Favorites_NONE_Table, ClsGlobal._Current_DataBase, "")
                                ClsParameterAccessso = New ClsParameterAccess
                                _ClsParameterView_For_Last_Favorites_NONE_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                            End If

                            ' When the None row has no TypeDataBase, the current database code is
                            ' saved as a parameter of type 183 for this region, marked updated. It
                            ' is inserted when ID_TypeDataBase is null (id -1) and updated by id
                            ' otherwise; the view is re-read only when the insert returns an id
                            ' other than -1 or the update returns True.
                            If IIf(IsDBNull(_ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("TypeDataBase")), "", _ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("TypeDataBase")).ToString = "" Then
                                Dim ClsParameterAccess_TbPara As ClsParameterAccess
                                Dim Cls As New ClsParameter.InfoTable
                                Cls._Type_TbPara = 183
                                Cls._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                                Cls._Update_Value_TbPara = ClsGlobal._Updated._Yes
                                Cls._Value_TbPara = CStr(ClsGlobal._Current_DataBase)
                                Cls._Id_TbPara = IIf(IsDBNull(_ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("ID_TypeDataBase")), -1, _ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("ID_TypeDataBase"))
                                If Cls._Id_TbPara = -1 Then
                                    ClsParameterAccess_TbPara = New ClsParameterAccess
                                    If ClsParameterAccess_TbPara._Insert(Cls, ClsGlobal._TypeDataBase.None, "") <> -1 Then
                                        ClsParameterAccess_TbPara = New ClsParameterAccess
                                        _ClsParameterView_For_Last_Favorites_NONE_Table = ClsParameterAccess_TbPara._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                                    End If
                                Else
                                    ClsParameterAccess_TbPara = New ClsParameterAccess
                                    If ClsParameterAccess_TbPara._Update(Cls, ClsGlobal._TypeDataBase.None, "") Then
                                        ClsParameterAccess_TbPara = New ClsParameterAccess
                                        _ClsParameterView_For_Last_Favorites_NONE_Table = ClsParameterAccess_TbPara._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                                    End If
                                End If
                            End If


                            If _ClsParameterView_For_Last_Favorites_NONE_Table.Rows.Count = 1 Then
                                ' IS_Main from the None store replaces the value read from the
                                ' Parameter store (null gives 0). The new value is used in the
                                ' fallback filter at 194 and the key at 215.
                                Counter_Not_Identify_License = IIf(IsDBNull(_ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("IS_Main")), 0, _ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("IS_Main"))
                            End If

                            ' Starting count for the changed-computer branch; null gives 0.
                            Counter_Not_Identify = IIf(IsDBNull(_ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("Counter_Not_Identify_License")), 0, _ClsParameterView_For_Last_Favorites_NONE_Table.Rows(0)("Counter_Not_Identify_License"))

                            ' Back to the online rows. If this view is empty, the method ends in
                            ' the "licence not received" message and khata.
                            _Dv_For_License.Table = _Dt_Local
                            If _Dv_For_License.Count <> 0 Then
                                If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
                                    ' Narrows to the row for this machine. For a Local database
                                    ' the key is this computer's name; otherwise it is the
                                    ' database data source. Both are uppercased, and TypeDataBase
                                    ' is compared as a quoted string of the enum's integer code.
                                    _Dv_For_License.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe) & " and NameComputer='" & ClsGlobal._MyComputerName.ToUpper & "' and TypeDataBase='" & CStr(CInt(ClsGlobal._Current_DataBase)) & "'"
                                Else
                                    _Dv_For_License.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe) & " and NameComputer='" & ClsDataBase._DataSource.ToUpper & "' and TypeDataBase='" & CStr(CInt(ClsGlobal._Current_DataBase)) & "'"
                                End If
                                If _Dv_For_License.Count = 1 Then
                                    ' The matched online row sets the shared limits: a null
                                    ' MaxValue gives 0, which later skips the quota check, and
                                    ' null dates fall back to _Fill_Match_Item defaults.
                                    ClsGlobal._Max_Value_For_Sodor_Current_Year = IIf(IsDBNull(_Dv_For_License.Item(0)("MaxValue")), 0, _Dv_For_License.Item(0)("MaxValue"))
                                    ClsGlobal._Date_Max = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max")), ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max), _Dv_For_License.Item(0)("Date_Max"))
                                    ClsGlobal._Date_Max_For_Edition = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max_For_Edition")), ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max_For_Edition), _Dv_For_License.Item(0)("Date_Max_For_Edition"))

                                    ' Writes the machine-specific row into the License store and
                                    ' the current database store, but not the Parameter store.
                                    _Update_LicenseFile_By_Online_License(_ClsParameterView_For_License_Favorites_Table, _Dv_For_License, ClsGlobal._TypeDataBase.License, ClsGlobal._Type_File_Recieve_From_Site._License)
                                    _Update_LicenseFile_By_Online_License(_ClsParameterView_For_Last_Favorites_NONE_Table, _Dv_For_License, ClsGlobal._Current_DataBase, ClsGlobal._Type_File_Recieve_From_Site._License)
                                Else

                                    ' Several or no rows for this machine: the filter is retried
                                    ' with the IS_Main value as well. If it still does not yield
                                    ' exactly one row, the shared limits keep their previous
                                    ' values.
                                    If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
                                        _Dv_For_License.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe) & " and NameComputer='" & ClsGlobal._MyComputerName.ToUpper & "' and TypeDataBase='" & CStr(CInt(ClsGlobal._Current_DataBase)) & "' and IS_Main='" & CStr(Counter_Not_Identify_License) & "'"
                                    Else
                                        _Dv_For_License.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe) & " and NameComputer='" & ClsDataBase._DataSource.ToUpper & "' and TypeDataBase='" & CStr(CInt(ClsGlobal._Current_DataBase)) & "' and IS_Main='" & CStr(Counter_Not_Identify_License) & "'"
                                    End If

                                    If _Dv_For_License.Count = 1 Then
                                        ClsGlobal._Max_Value_For_Sodor_Current_Year = IIf(IsDBNull(_Dv_For_License.Item(0)("MaxValue")), 0, _Dv_For_License.Item(0)("MaxValue"))
                                        ClsGlobal._Date_Max = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max")), ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max), _Dv_For_License.Item(0)("Date_Max"))
                                        ClsGlobal._Date_Max_For_Edition = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max_For_Edition")), ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max_For_Edition), _Dv_For_License.Item(0)("Date_Max_For_Edition"))

                                        _Update_LicenseFile_By_Online_License(_ClsParameterView_For_License_Favorites_Table, _Dv_For_License, ClsGlobal._TypeDataBase.License, ClsGlobal._Type_File_Recieve_From_Site._License)
                                        _Update_LicenseFile_By_Online_License(_ClsParameterView_For_Last_Favorites_NONE_Table, _Dv_For_License, ClsGlobal._Current_DataBase, ClsGlobal._Type_File_Recieve_From_Site._License)
                                    End If

                                End If
                                ' Fresh InfoTable scoped to the region, so the License store is
                                ' re-read after the machine-specific writes above.
                                _Cls_Parameter_Info = New ClsParameter.InfoTable
                                _Cls_Parameter_Info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                                ClsParameterAccessso = New ClsParameterAccess
                                _ClsParameterView_For_License_Favorites_Table = ClsParameterAccessso._Search_View_License(_Cls_Parameter_Info, ClsGlobal._TypeDataBase.License, "", ClsGlobal._Type_File_Recieve_From_Site._License)
                                _Dv_For_License.Table = _ClsParameterView_For_License_Favorites_Table

                                ' The same key as at 107, now on the stored licence. Exactly one
                                ' row leads to the computer, date and quota checks; anything else
                                ' leads to the changed-computer warning.
                                _Dv_For_License.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe) & " AND Relation=" & CStr(Counter_Not_Identify_Mantaghe) & " AND IS_Main=" & CStr(Counter_Not_Identify_License)

                                If _Dv_For_License.Count = 1 Then

                                    ' Case-insensitive name check. The stored NameComputer must
                                    ' equal this machine's name for a Local database, or the data
                                    ' source otherwise; any difference returns khata.
                                    If ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local Then
                                        If _Dv_For_License.Item(0)("NameComputer").ToString.ToLower <> ClsGlobal._MyComputerName.ToLower Then
                                            _Alert = ClsGlobal._Alert.khata
                                        End If
                                    Else
                                        If _Dv_For_License.Item(0)("NameComputer").ToString.ToLower <> ClsDataBase._DataSource.ToLower Then
                                            _Alert = ClsGlobal._Alert.khata
                                        End If
                                    End If

                                    Dim _EndDateLicense As String = String.Empty
                                    Dim _DateCurrent As String

                                    If _Alert = ClsGlobal._Alert.None Then

                                        ' Null EndDateLicense falls back to "13000101", which,
                                        ' read as yyyymmdd, is earlier than any current date in a
                                        ' later year, so the check below then fails.
                                        _EndDateLicense = IIf(IsDBNull(_Dv_For_License.Item(0)("EndDateLicense")), "13000101", _Dv_For_License.Item(0)("EndDateLicense"))
                                        ' The date taken from the web is used only when it is
                                        ' non-numeric, for example "1402/05/09". A purely numeric
                                        ' value is emptied and the local date branch is used
                                        ' instead.
                                        _DateCurrent = ClsGlobal._Date_Current_From_Web
                                        If IsNumeric(_DateCurrent) Then
                                            _DateCurrent = String.Empty
                                        End If
                                        If _DateCurrent <> String.Empty Then
                                            ' Reads fixed positions 0-3, 5-6 and 8-9, so the date
                                            ' needs separators at positions 4 and 7. For example,
                                            ' "1402/05/09" gives 1402*10000+5*100+9 = 14020509,
                                            ' and the string _EndDateLicense is converted to a
                                            ' number for the comparison.
                                            If _EndDateLicense < CInt(_DateCurrent.Substring(0, 4)) * 10000 + CInt(_DateCurrent.Substring(5, 2)) * 100 + CInt(_DateCurrent.Substring(8, 2)) Then
                                                ' Warns that forms can be issued only up to the
                                                ' shown date. The date is printed by slicing
                                                ' yyyymmdd into yyyy/mm/dd, or as "1300/01/01" when
                                                ' the value is 0.
                                                MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(_EndDateLicense = 0, "1300/01/01", _EndDateLicense.Substring(0, 4) & "/" & _EndDateLicense.Substring(4, 2) & "/" & _EndDateLicense.Substring(6, 2)) & " امکان پذیر می باشد ", MsgBoxStyle.Exclamation, "هشدار")
                                                _Can_Save = False
                                            End If
                                            ' The Date_Max and Date_Max_For_Edition checks run
                                            ' only while nothing has failed yet, so at most one
                                            ' expiry message is shown.
                                            If _Alert = ClsGlobal._Alert.None And _Can_Save Then
                                                _EndDateLicense = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max")), "13000101", _Dv_For_License.Item(0)("Date_Max"))
                                                If _EndDateLicense < CInt(_DateCurrent.Substring(0, 4)) * 10000 + CInt(_DateCurrent.Substring(5, 2)) * 100 + CInt(_DateCurrent.Substring(8, 2)) Then
                                                    MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(_EndDateLicense = 0, "1300/01/01", _EndDateLicense.Substring(0, 4) & "/" & _EndDateLicense.Substring(4, 2) & "/" & _EndDateLicense.Substring(6, 2)) & " امکان پذیر می باشد ", MsgBoxStyle.Exclamation, "هشدار")
                                                    _Can_Save = False
                                                End If
                                            End If
                                            If _Alert = ClsGlobal._Alert.None And _Can_Save Then
                                                _EndDateLicense = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max_For_Edition")), "13000101", _Dv_For_License.Item(0)("Date_Max_For_Edition"))
                                                If _EndDateLicense < CInt(_DateCurrent.Substring(0, 4)) * 10000 + CInt(_DateCurrent.Substring(5, 2)) * 100 + CInt(_DateCurrent.Substring(8, 2)) Then
                                                    MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(_EndDateLicense = 0, "1300/01/01", _EndDateLicense.Substring(0, 4) & "/" & _EndDateLicense.Substring(4, 2) & "/" & _EndDateLicense.Substring(6, 2)) & " امکان پذیر می باشد ", MsgBoxStyle.Exclamation, "هشدار")
                                                    _Can_Save = False
                                                End If
                                            End If

                                        Else
                                            ' Without a usable web date, the date comes from
                                            ' _Set_String_PersianDate(Date.MinValue), is stored in
                                            ' ClsGlobal._CurrentDate and is parsed by the same
                                            ' fixed positions. _EndDateLicense still holds
                                            ' EndDateLicense here.
                                            ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue)
                                            If _EndDateLicense < CInt(ClsGlobal._CurrentDate.Substring(0, 4)) * 10000 + CInt(ClsGlobal._CurrentDate.Substring(5, 2)) * 100 + CInt(ClsGlobal._CurrentDate.Substring(8, 2)) Then
                                                MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(_EndDateLicense = 0, "1300/01/01", _EndDateLicense.Substring(0, 4) & "/" & _EndDateLicense.Substring(4, 2) & "/" & _EndDateLicense.Substring(6, 2)) & " امکان پذیر می باشد ", MsgBoxStyle.Exclamation, "هشدار")
                                                _Can_Save = False
                                            End If
                                            ' Same chained Date_Max and Date_Max_For_Edition
                                            ' checks as the web-date branch, against the locally
                                            ' derived date.
                                            If _Alert = ClsGlobal._Alert.None And _Can_Save Then
                                                _EndDateLicense = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max")), "13000101", _Dv_For_License.Item(0)("Date_Max"))
                                                If _EndDateLicense < CInt(ClsGlobal._CurrentDate.Substring(0, 4)) * 10000 + CInt(ClsGlobal._CurrentDate.Substring(5, 2)) * 100 + CInt(ClsGlobal._CurrentDate.Substring(8, 2)) Then
                                                    MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(_EndDateLicense = 0, "1300/01/01", _EndDateLicense.Substring(0, 4) & "/" & _EndDateLicense.Substring(4, 2) & "/" & _EndDateLicense.Substring(6, 2)) & " امکان پذیر می باشد ", MsgBoxStyle.Exclamation, "هشدار")
                                                    _Can_Save = False
                                                End If
                                            End If
                                            If _Alert = ClsGlobal._Alert.None And _Can_Save Then
                                                _EndDateLicense = IIf(IsDBNull(_Dv_For_License.Item(0)("Date_Max_For_Edition")), "13000101", _Dv_For_License.Item(0)("Date_Max_For_Edition"))
                                                If _EndDateLicense < CInt(ClsGlobal._CurrentDate.Substring(0, 4)) * 10000 + CInt(ClsGlobal._CurrentDate.Substring(5, 2)) * 100 + CInt(ClsGlobal._CurrentDate.Substring(8, 2)) Then
                                                    MsgBox("در این نگارش مجوز صدور فرم های بازنشستگی تا تاریخ اجرای " & IIf(_EndDateLicense = 0, "1300/01/01", _EndDateLicense.Substring(0, 4) & "/" & _EndDateLicense.Substring(4, 2) & "/" & _EndDateLicense.Substring(6, 2)) & " امکان پذیر می باشد ", MsgBoxStyle.Exclamation, "هشدار")
                                                    _Can_Save = False
                                                End If
                                            End If
                                        End If

                                    End If

                                    If _Alert = ClsGlobal._Alert.None Then

                                        ' A MaxValue of 0 or null disables the quota check.
                                        If IIf(IsDBNull(_Dv_For_License.Item(0)("MaxValue")), 0, _Dv_For_License.Item(0)("MaxValue")) <> 0 Then
                                            Dim _ClsPrintAllFormView_Info As New ClsPrintAllFormView.InfoTable
                                            _ClsPrintAllFormView_Info._Selection = ClsPrintAllFormView.Selection.ExistAllTypeHokm_For_Yearly
                                            ' The year comes from the first four digits of
                                            ' ClsGlobal._Date_Max, for example 14021229 gives
                                            ' "1402", or from the _Fill_Match_Item default when
                                            ' _Date_Max is 0.
                                            _ClsPrintAllFormView_Info._YearEjra = IIf(ClsGlobal._Date_Max <> 0, ClsGlobal._Date_Max.ToString.Substring(0, 4), ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max))
                                            Dim _ClsPrintAllFormAccess As New ClsPrintAllFormAccess
                                            Dim _ClsPrintAllFormView As ClsPrintAllFormView
                                            _ClsPrintAllFormView = _ClsPrintAllFormAccess._SearchView(_ClsPrintAllFormView_Info, Nothing)
                                            ' More issued yearly records than MaxValue only shows
                                            ' the "limit reached, contact support" message. The
                                            ' returned alert stays None.
                                            If _ClsPrintAllFormView.Rows.Count > IIf(IsDBNull(_Dv_For_License.Item(0)("MaxValue")), 0, _Dv_For_License.Item(0)("MaxValue")) Then
                                                MsgBox("محدویت صدور فرم های شما به پایان رسیده است. با پشتیبان تماس بگیرید" & Chr(13) & _
                                                       " زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & Chr(13) & _
                                                       " ساعت تماس از 9 تا 16", MsgBoxStyle.Exclamation, "هشدار")
                                            End If
                                        End If
                                    End If

                                Else
                                    'Else Count
                                    Counter_Not_Identify += 1
                                    ' Shown when the stored licence no longer matches the key;
                                    ' right-to-left layout via RtlReading. The alert is not
                                    ' changed here.
                                    MessageBox.Show("." & "در مشخصات رایانه ای که نرم افزار در آن نصب شده است  تغییراتی ایجاد نموده اید. جهت به روزسانی مجوز با پشتیبان تماس بگیرید" & Chr(13) & _
                                                    " زمان تماس با پشتیبان: روزهای کاری شنبه تا چهارشنبه به جزء روزهای تعطیل " & Chr(13) & _
                                                    " ساعت تماس از 9 تا 16", "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.RtlReading)
                                End If

                            Else
                                ' Reached when the online view was empty at 178: no licence was
                                ' received, so the method returns khata.
                                MsgBox("عدم دریافت مجوز از سامانه برخط مجوزها", MsgBoxStyle.OkOnly, "هشدار")
                                _Alert = ClsGlobal._Alert.khata
                            End If

                        Else
                            ' No unique online match: stored License-store parameters are removed
                            ' for regions other than the current one.
                            _Dv_For_License.Table = _ClsParameterView_For_All_License
                            _Dv_For_License.RowFilter = "Id_TbMantaghe<>" & CStr(ClsGlobal._CurrentMantaghe)
                            ' For each row the filter keeps, the row's ids are read from
                            ' _ClsParameterView_For_All_License.Rows(i), and sixteen parameter
                            ' entries are deleted from the License store; a null id is passed as
                            ' -1.
                            For i As Integer = 0 To _Dv_For_License.Count - 1
                                Dim ClsParameterAccessso1 As New ClsParameterAccess()
                                ClsParameterAccessso1._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_Counter_Not_Identify_License")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_Counter_Not_Identify_License")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso2 As New ClsParameterAccess()
                                ClsParameterAccessso2._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_Date_Max")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_Date_Max")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso3 As New ClsParameterAccess()
                                ClsParameterAccessso3._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_Date_Max_For_Edition")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_Date_Max_For_Edition")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso4 As New ClsParameterAccess()
                                ClsParameterAccessso4._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_EndDateLicense")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_EndDateLicense")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso5 As New ClsParameterAccess()
                                ClsParameterAccessso5._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_IP")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_IP")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso6 As New ClsParameterAccess()
                                ClsParameterAccessso6._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_IS_Main")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_IS_Main")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso7 As New ClsParameterAccess()
                                ClsParameterAccessso7._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_MaxValue")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_MaxValue")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso8 As New ClsParameterAccess()
                                ClsParameterAccessso8._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_Region")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_Region")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso9 As New ClsParameterAccess()
                                ClsParameterAccessso9._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_TypeDataBase")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_TypeDataBase")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso10 As New ClsParameterAccess()
                                ClsParameterAccessso10._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_VersionSoftware")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_VersionSoftware")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso11 As New ClsParameterAccess()
                                ClsParameterAccessso11._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadReportOne")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadReportOne")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso12 As New ClsParameterAccess()
                                ClsParameterAccessso12._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadSoftwareOne")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadSoftwareOne")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso13 As New ClsParameterAccess()
                                ClsParameterAccessso13._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadReportTwo")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadReportTwo")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso14 As New ClsParameterAccess()
                                ClsParameterAccessso14._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadSoftwareTwo")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_AddressDownloadSoftwareTwo")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso15 As New ClsParameterAccess()
                                ClsParameterAccessso15._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_DirectFromAddressDownload")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_DirectFromAddressDownload")), ClsGlobal._TypeDataBase.License, "")
                                Dim ClsParameterAccessso16 As New ClsParameterAccess()
                                ClsParameterAccessso16._Delete(IIf(IsDBNull(_ClsParameterView_For_All_License.Rows(i).Item("ID_CaptionVersionSoftware")), -1, _ClsParameterView_For_All_License.Rows(i).Item("ID_CaptionVersionSoftware")), ClsGlobal._TypeDataBase.License, "")
                            Next

                            ' After the deletions, reports that no licence exists for this
                            ' software online and returns khata.
                            MsgBox("عدم وجود مجوز برای نرم افزار در سامانه برخط مجوزها", MsgBoxStyle.OkOnly, "هشدار")
                            _Alert = ClsGlobal._Alert.khata
                        End If

                    Else
                        ' No region recorded for the software, so no key can be built; returns
                        ' khata.
                        MsgBox("منطقه مربوط به نرم افزار ثبت نشده است", MsgBoxStyle.OkOnly, "هشدار")
                        _Alert = ClsGlobal._Alert.khata
                    End If
                Else
                    If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._License Then
                        ' The _License type with no online rows: the software does not match the
                        ' online licence data.
                        MsgBox("عدم تطبیق نرم افزار  با اطلاعات  سامانه برخط مجوزها", MsgBoxStyle.OkOnly, "هشدار")
                        _Alert = ClsGlobal._Alert.khata
                    Else
                        ' The _Modiran path reads the current database's stored rows for the
                        ' region. It copies the single online row of the current region into them,
                        ' passing the _License file type to the update; zero or several rows copy
                        ' nothing, and the alert stays None.
                        If _Dt_Local.Rows.Count <> 0 And _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran Then
                            Dim ClsParameterAccessso2 As ClsParameterAccess
                            Dim _ClsParameterView_For_MantagheOne As ClsParameterView
                            Dim Cls_InfoC As New ClsParameter.InfoTable
                            Cls_InfoC._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                            ClsParameterAccessso2 = New ClsParameterAccess()
                            _ClsParameterView_For_MantagheOne = ClsParameterAccessso2._Search_View_License(Cls_InfoC, ClsGlobal._Current_DataBase, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)
                            Dim _Dv_For_MantagheOne As New DataView
                            _Dv_For_MantagheOne.Table = _Dt_Local
                            _Dv_For_MantagheOne.RowFilter = "Region=" & CStr(ClsGlobal._CurrentMantaghe)
                            If _Dv_For_MantagheOne.Count = 1 Then
                                _Update_LicenseFile_By_Online_License(_ClsParameterView_For_MantagheOne, _Dv_For_MantagheOne, ClsGlobal._Current_DataBase, ClsGlobal._Type_File_Recieve_From_Site._License)
                            End If

                        Else
                            ' The _Modiran type with no online rows reports a mismatch with the
                            ' managers' data and returns khata. Other types with no rows return
                            ' None.
                            If _var_Type_File_Recieve_From_Site = ClsGlobal._Type_File_Recieve_From_Site._Modiran Then
                                MsgBox("عدم تطبیق نرم افزار  با اطلاعات  سامانه برخط مشخصات مدیران", MsgBoxStyle.OkOnly, "هشدار")
                                _Alert = ClsGlobal._Alert.khata
                            End If
                        End If
                    End If

                End If
            Else
                ' FrmMain._NoLoadLicenseSite makes the connection message appear only once; while
                ' the flag stays True, later failures return khata silently.
                If FrmMain._NoLoadLicenseSite = False Then
                    FrmMain._NoLoadLicenseSite = True
                    MsgBox("عدم امکان برقراری ارتباط با سامانه برخط مجوزها", MsgBoxStyle.OkOnly, "هشدار")
                End If
                _Alert = ClsGlobal._Alert.khata
            End If

        Catch ex As Exception

            ' After an exception, the connection message is shown (once, by the same flag) only
            ' when no online rows were fetched.
            If _Dt_Local.Rows.Count = 0 Then
                If FrmMain._NoLoadLicenseSite = False Then
                    FrmMain._NoLoadLicenseSite = True
                    MsgBox("عدم امکان برقراری ارتباط با سامانه برخط مجوزها", MsgBoxStyle.OkOnly, "هشدار")
                End If
            End If
            ' Resets the shared dates to their _Fill_Match_Item defaults, so values from a partly
            ' completed run are not left in ClsGlobal.
            ClsGlobal._Date_Max = ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max)
            ClsGlobal._Date_Max_For_Edition = ClsGlobal._Fill_Match_Item(ClsGlobal._Match_Item._Date_Max_For_Edition)
            _Alert = ClsGlobal._Alert.khata
        End Try

        ' Callers get khata for hard failures and None otherwise, including the cases where only a
        ' warning message was shown.
        Return _Alert

    End Function

#End Region

End Class
