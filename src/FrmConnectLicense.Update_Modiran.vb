' Copies a region's managers' names and posts into per-region parameter records, taking the values
' from a table received from the site or, when no table arrived and the user agrees, from the
' licence database view. _Update_Modiran first loads the region's parameter view from the main
' database (_TypeDataBase.None) and from the licence database, and it goes on only when the main
' view has exactly one row. With a site table, it filters that table to the current region and
' handles twelve fields. For each field it fills a ClsParameter.InfoTable and passes it to _Modify
' twice: once for the main database and once for the licence database, each time with that
' database's own record id. Without a site table, it reads the same twelve fields from the licence
' view's first entry and writes them to the main database only. Each early exit shows a message
' box and returns _Alert.khata.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

 ''' <summary>
 ''' The argument is the table received from the site, or Nothing when no data came from it. The
 ''' online path ends by returning _Alert.None. The licence-file path has no Return, so after a Yes
 ''' answer the function ends at End Function and yields the default value of ClsGlobal._Alert.
 ''' </summary>
 Public Shared Function _Update_Modiran(_Var_Source_Online As DataTable) As ClsGlobal._Alert

        ' The search key carries only the current region id, and the same dt serves both searches
        ' below, so both views describe the same region.
        Dim dt As New ClsParameter.InfoTable
        dt._Id_TbMantaghe = _CurrentMantaghe
        Dim al_1 As New ClsParameterAccess

        ' rv_test_0 is the main-database view. Its Relation and record-id columns feed every write
        ' in both branches, whichever source supplies the values.
        Dim rv_test_0 As ClsParameterView = al_1._Search_View_License(dt, _TypeDataBase.None, "", _Type_File_Recieve_From_Site._Modiran)

        ' Zero rows and two or more rows both stop here with khata, before the licence view is
        ' searched or anything is written. Because of this check, every later rv_test_0.Rows(0)
        ' read has a row to read.
        If rv_test_0.Rows.Count <> 1 Then

            ' The message says the region's settings were not found on the main database.
            MsgBox("تنظیمات منطقه روی بانک اصلی پیدا نشد", MsgBoxStyle.Critical, "")

            Return _Alert.khata

        End If

        Dim al_2 As New ClsParameterAccess

        ' The licence view is searched with the same key and file type, but its row count is not
        ' checked here. It supplies the licence record ids in the online branch and the values
        ' themselves in the licence-file branch.
        Dim rv_test_1 As ClsParameterView = al_2._Search_View_License(dt, _TypeDataBase.License, "", _Type_File_Recieve_From_Site._Modiran)

        ' A Nothing table means no data came from the site. That case falls to the Else branch,
        ' which asks the user before using the licence file instead.
        If Not IsNothing(_Var_Source_Online) Then

            Dim _Var_sdv As New DataView
            _Var_sdv.Table = _Var_Source_Online

            ' Example: with _CurrentMantaghe equal to 7 the filter expression is "Region = 7", so
            ' only rows whose Region column equals 7 stay visible. The DataView wraps the received
            ' table rather than building a new one.
            _Var_sdv.RowFilter = "Region = " & CInt(_CurrentMantaghe)

            Dim _Var_sdv_1 As New DataView
            _Var_sdv_1.Table = _Var_Source_Online

            _Var_sdv_1.RowFilter = "Region = " & CInt(_CurrentMantaghe)

            ' A site table that has no row for this region is treated as an error, not as nothing
            ' to change. Only the first visible row is read below, so any further rows for the
            ' same region are ignored.
            If _Var_sdv.Count <> 0 Then

                ' Runs only when the licence search returned more than one row.
                ' _Clear_Duplicate_Item is given the view together with the licence database
                ' selector, so it handles licence records rather than main-database records.
                If rv_test_1.Rows.Count > 1 Then
                    _Clear_Duplicate_Item(rv_test_1, _TypeDataBase.License, "")
                End If

                If rv_test_0.Rows.Count > 1 Then
                    _Clear_Duplicate_Item(rv_test_0, _TypeDataBase.None, "")
                    Dim al_ As ClsGlobal._Alert = _Update_Modiran(_Var_Source_Online)
                    If al_ <> ClsGlobal._Alert.None Then
                        MsgBox("تعداد رکوردها بیش از حد مجاز", MsgBoxStyle.Critical, "")
                    End If
                Else

                    ' _p0 is replaced by a fresh InfoTable before every field, so no value, id or
                    ' flag set for one field carries into the next.
                    Dim _p0 As New ClsParameter.InfoTable


                    'نام مدیران عامل
                    _p0 = New ClsParameter.InfoTable
                    ' Type codes map to source columns one to one: 32 NameOne, 34 FamilyOne, 30
                    ' PostOne, 33 NameTwo, 35 FamilyTwo, 31 PostTwo, then 8, 9 and 10 for the
                    ' Misarel columns and 14, 15 and 16 for the Riasat columns. The licence
                    ' branch repeats the same mapping, so a change to a code must be made in both
                    ' branches.
                    _p0._Type_TbPara = 32
                    ' Every record is tagged with the current region, the same region used for
                    ' both searches and for the row filter.
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    ' IIf evaluates both of its arguments, so the column is looked up even when it
                    ' holds DBNull, and a missing column name throws whatever the value. A DBNull
                    ' from the site is passed on as an empty string rather than skipped.
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("NameOne")), String.Empty, _Var_sdv.Item(0).Item("NameOne"))

                    ' Both update flags are set to _Updated._Yes in every block, so each call
                    ' marks both the value and the relation for update.
                    _p0._Update_Value_TbPara = _Updated._Yes
                    ' Relation is taken from the main-database row in every block of both
                    ' branches, even for the licence write, and a DBNull Relation becomes 0.
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    ' The record id comes from the main row's ID_Form580_NameOne column, with -1
                    ' when that column is DBNull. How -1 is handled is left to _Modify.
                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_NameOne")), -1, rv_test_0.Rows(0).Item("ID_Form580_NameOne"))
                    ' The same _p0 object is sent twice: first here to the main database, then to
                    ' the licence database after only _Id_TbPara is swapped. Value, relation and
                    ' flags are identical in both calls, so the two databases receive the same
                    ' content under their own record ids.
                    _Modify(_p0, _TypeDataBase.None)

                    ' rv_test_1.Rows(0) is read without a row-count check, so this line needs the
                    ' licence search to have returned at least one row.
                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_Form580_NameOne")), -1, rv_test_1.Rows(0).Item("ID_Form580_NameOne"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 34
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("FamilyOne")), String.Empty, _Var_sdv.Item(0).Item("FamilyOne"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    ' FamilyOne follows the NameOne pattern: the value comes from the site row,
                    ' the relation from the main row, and one id per database comes from its
                    ' ID_Form580_FamilyOne column.
                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_FamilyOne")), -1, rv_test_0.Rows(0).Item("ID_Form580_FamilyOne"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_Form580_FamilyOne")), -1, rv_test_1.Rows(0).Item("ID_Form580_FamilyOne"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 30
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("PostOne")), String.Empty, _Var_sdv.Item(0).Item("PostOne"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_PostOne")), -1, rv_test_0.Rows(0).Item("ID_Form580_PostOne"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_Form580_PostOne")), -1, rv_test_1.Rows(0).Item("ID_Form580_PostOne"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 33
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("NameTwo")), String.Empty, _Var_sdv.Item(0).Item("NameTwo"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    ' The second manager's fields use the columns ending in Two and repeat the
                    ' same two-write sequence, each write with the id column named after the
                    ' field.
                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_NameTwo")), -1, rv_test_0.Rows(0).Item("ID_Form580_NameTwo"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_Form580_NameTwo")), -1, rv_test_1.Rows(0).Item("ID_Form580_NameTwo"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 35
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("FamilyTwo")), String.Empty, _Var_sdv.Item(0).Item("FamilyTwo"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_FamilyTwo")), -1, rv_test_0.Rows(0).Item("ID_Form580_FamilyTwo"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_Form580_FamilyTwo")), -1, rv_test_1.Rows(0).Item("ID_Form580_FamilyTwo"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 31
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("PostTwo")), String.Empty, _Var_sdv.Item(0).Item("PostTwo"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_PostTwo")), -1, rv_test_0.Rows(0).Item("ID_Form580_PostTwo"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_Form580_PostTwo")), -1, rv_test_1.Rows(0).Item("ID_Form580_PostTwo"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 8
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("NameMisarel")), String.Empty, _Var_sdv.Item(0).Item("NameMisarel"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    ' From this field on, the id columns drop the Form580 part (ID_NameMisarel,
                    ' then ID_FamilyMisarel and ID_PostMisarel, and likewise for Riasat), while
                    ' the value columns keep the names used in the site table.
                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_NameMisarel")), -1, rv_test_0.Rows(0).Item("ID_NameMisarel"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_NameMisarel")), -1, rv_test_1.Rows(0).Item("ID_NameMisarel"))
                    _Modify(_p0, _TypeDataBase.License)


                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 9
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("FamilyMisarel")), String.Empty, _Var_sdv.Item(0).Item("FamilyMisarel"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_FamilyMisarel")), -1, rv_test_0.Rows(0).Item("ID_FamilyMisarel"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_FamilyMisarel")), -1, rv_test_1.Rows(0).Item("ID_FamilyMisarel"))
                    _Modify(_p0, _TypeDataBase.License)


                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 10
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("PostMisarel")), String.Empty, _Var_sdv.Item(0).Item("PostMisarel"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_PostMisarel")), -1, rv_test_0.Rows(0).Item("ID_PostMisarel"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_PostMisarel")), -1, rv_test_1.Rows(0).Item("ID_PostMisarel"))
                    _Modify(_p0, _TypeDataBase.License)


                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 14
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("NameRiasat")), String.Empty, _Var_sdv.Item(0).Item("NameRiasat"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    ' The three Riasat fields close the list. Their ids come from ID_NameRiasat,
                    ' ID_FamilyRiasat and ID_PostRiasat in each database's own row.
                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_NameRiasat")), -1, rv_test_0.Rows(0).Item("ID_NameRiasat"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_NameRiasat")), -1, rv_test_1.Rows(0).Item("ID_NameRiasat"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 15
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("FamilyRiasat")), String.Empty, _Var_sdv.Item(0).Item("FamilyRiasat"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_FamilyRiasat")), -1, rv_test_0.Rows(0).Item("ID_FamilyRiasat"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_FamilyRiasat")), -1, rv_test_1.Rows(0).Item("ID_FamilyRiasat"))
                    _Modify(_p0, _TypeDataBase.License)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 16
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(_Var_sdv.Item(0).Item("PostRiasat")), String.Empty, _Var_sdv.Item(0).Item("PostRiasat"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_PostRiasat")), -1, rv_test_0.Rows(0).Item("ID_PostRiasat"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_1.Rows(0).Item("ID_PostRiasat")), -1, rv_test_1.Rows(0).Item("ID_PostRiasat"))
                    ' This is the last of the twelve licence-database writes. After it, control
                    ' leaves the inner If and reaches the success return.
                    _Modify(_p0, _TypeDataBase.License)

                End If

                ' Nothing returned by the _Modify calls is inspected before this return, so None
                ' only says that the region data was found.
                Return _Alert.None
            Else
                ' The site table had rows, but none for this region. The message says no data for
                ' the region was found in the system.
                MsgBox("اطلاعاتی برای منطقه در سامانه پیدا نشد", MsgBoxStyle.Critical, "")
                Return _Alert.khata
            End If
        Else

            ' The prompt asks whether to update the managers' details from the licence file
            ' because nothing came from the site. Yes runs the block below; No reports a
            ' connection error and returns khata without writing.
            If MsgBox("با توجه به عدم دریافت اطلاعات از سایت مشخصات مدیران ، آیا می خواهید اطلاعات با توجه به فایل مجوز به روزرسانی شود", MsgBoxStyle.YesNo, "") = MsgBoxResult.Yes Then

                ' This is the same duplicate handling as in the online branch, and it runs only
                ' after the user agrees.
                If rv_test_1.Rows.Count > 1 Then
                    _Clear_Duplicate_Item(rv_test_1, _TypeDataBase.License, "")
                End If

                If rv_test_0.Rows.Count > 1 Then
                    _Clear_Duplicate_Item(rv_test_0, _TypeDataBase.None, "")
                    Dim _Alert_Result = _Update_Modiran(_Var_Source_Online)
                    If _Alert_Result <> _Alert.None Then
                        MsgBox("تعداد رکوردها بیش از حد مجاز", MsgBoxStyle.Critical, "")
                    End If
                Else

                    Dim _Var_sdv_L As New DataView
                    _Var_sdv_L.Table = rv_test_1
                    _Var_sdv_L.RowFilter = "Region = " & CInt(_CurrentMantaghe)
                    Dim _p0 As New ClsParameter.InfoTable


                    'نام مدیران عامل
                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 32
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    ' Values are now read through rv_test_1(0), the licence view's first entry,
                    ' instead of the filtered site table. The relation and record id still come
                    ' from the main-database row.
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("NameOne")), String.Empty, rv_test_1(0)("NameOne"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_NameOne")), -1, rv_test_0.Rows(0).Item("ID_Form580_NameOne"))
                    ' Only the main database is written in this branch. The values already come
                    ' from the licence view, so no second _Modify call with a licence id follows.
                    _Modify(_p0, _TypeDataBase.None)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 34
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("FamilyOne")), String.Empty, rv_test_1(0)("FamilyOne"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_FamilyOne")), -1, rv_test_0.Rows(0).Item("ID_Form580_FamilyOne"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 30
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("PostOne")), String.Empty, rv_test_1(0)("PostOne"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_PostOne")), -1, rv_test_0.Rows(0).Item("ID_Form580_PostOne"))
                    ' Each field keeps the same type code it has in the online branch, so the
                    ' main-database record is identified the same way whichever source supplied
                    ' the value.
                    _Modify(_p0, _TypeDataBase.None)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 33
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("NameTwo")), String.Empty, rv_test_1(0)("NameTwo"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_NameTwo")), -1, rv_test_0.Rows(0).Item("ID_Form580_NameTwo"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 35
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("FamilyTwo")), String.Empty, rv_test_1(0)("FamilyTwo"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_FamilyTwo")), -1, rv_test_0.Rows(0).Item("ID_Form580_FamilyTwo"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 31
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("PostTwo")), String.Empty, rv_test_1(0)("PostTwo"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_Form580_PostTwo")), -1, rv_test_0.Rows(0).Item("ID_Form580_PostTwo"))
                    _Modify(_p0, _TypeDataBase.None)


                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 8
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    ' The Misarel and Riasat value columns are read from the licence view under
                    ' the same names as in the site table. Their ids again come from the main
                    ' row's ID_ columns without Form580.
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("NameMisarel")), String.Empty, rv_test_1(0)("NameMisarel"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_NameMisarel")), -1, rv_test_0.Rows(0).Item("ID_NameMisarel"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 9
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("FamilyMisarel")), String.Empty, rv_test_1(0)("FamilyMisarel"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_FamilyMisarel")), -1, rv_test_0.Rows(0).Item("ID_FamilyMisarel"))
                    _Modify(_p0, _TypeDataBase.None)


                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 10
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("PostMisarel")), String.Empty, rv_test_1(0)("PostMisarel"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_PostMisarel")), -1, rv_test_0.Rows(0).Item("ID_PostMisarel"))
                    _Modify(_p0, _TypeDataBase.None)


                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 14
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("NameRiasat")), String.Empty, rv_test_1(0)("NameRiasat"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_NameRiasat")), -1, rv_test_0.Rows(0).Item("ID_NameRiasat"))
                    _Modify(_p0, _TypeDataBase.None)


                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 15
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("FamilyRiasat")), String.Empty, rv_test_1(0)("FamilyRiasat"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_FamilyRiasat")), -1, rv_test_0.Rows(0).Item("ID_FamilyRiasat"))
                    _Modify(_p0, _TypeDataBase.None)

                    _p0 = New ClsParameter.InfoTable
                    _p0._Type_TbPara = 16
                    _p0._Id_TbMantaghe = _CurrentMantaghe
                    _p0._Value_TbPara = IIf(IsDBNull(rv_test_1(0)("PostRiasat")), String.Empty, rv_test_1(0)("PostRiasat"))

                    _p0._Update_Value_TbPara = _Updated._Yes
                    _p0._Relation_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("Relation")), 0, rv_test_0.Rows(0).Item("Relation"))
                    _p0._Update_Relation_TbPara = _Updated._Yes

                    _p0._Id_TbPara = IIf(IsDBNull(rv_test_0.Rows(0).Item("ID_PostRiasat")), -1, rv_test_0.Rows(0).Item("ID_PostRiasat"))
                    ' This is the last write of the branch. No Return follows it, so after a Yes
                    ' answer the function ends at End Function and yields the default value of
                    ' ClsGlobal._Alert.
                    _Modify(_p0, _TypeDataBase.None)

                End If

            Else
                ' Answering No ends here. The message reports a failure to connect to the system,
                ' and khata is returned with neither database touched.
                MsgBox("خطا در برقراری ارتباط با سامانه", MsgBoxStyle.Critical, "")
                Return _Alert.khata
            End If
        End If
    End Function

End Class
