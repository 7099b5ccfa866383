' Builds and shows a printable report for one record, choosing one of five report layouts. The
' caller passes the record's two tables, a list of ids and a type. For the two known types, four
' header tables (and, for the _Fot type, a Vares table) are loaded by those ids. The tables are
' then prepared through the _Intialize_ helpers. The execution date in the first row of
' objClstbH580HokmView picks the layout. For the newest dates, the non-zero Foghol columns narrow
' the choice further. Tmr_CheckDate is paused for the whole call and restarted in Finally.
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _lst holds the ids given to every _Search call, so all loaded tables share one selection.
    ''' objClstbH580HokmView must hold at least one row, since its first row's dtEjra is read to
    ''' pick the layout. If it is empty, the resulting exception is caught below and its message
    ''' shown.
    ''' </summary>
    Public Sub _Print_Form580(ByVal _lst As List(Of Long), ByVal objClstbH580HokmView As ClstbH580HokmView, ByVal objClstbH580Data As ClsTbH580View, ByVal _var_Type As ClsGlobal._TypeBazneshastegi)
        Try
            ' The timer is stopped before any work and restarted only in the Finally block. It
            ' therefore stays paused while the modal print window is open, and it is resumed even
            ' when loading or printing throws.
            Tmr_CheckDate.Stop()
            ' The four header tables and the Vares table start as empty instances. If _var_Type
            ' matches neither case below, they stay empty and are still bound to the report, so
            ' the header subreports get no rows and the count parameters are 0.
            Dim ObjFrmPrint As New FrmPrint
            Dim ObjClsTbOne As New ClsTbOne
            Dim ObjClsTbTwo As New ClsTbTwo
            Dim ObjClsTbThree As New ClsTbThree
            Dim ObjClsTbFour As New ClsTbFour

            Dim ObjClsTbVares As New ClsTbVares
            ' Only _Bazneshastegi and _Fot load data and run _Intialize_One and _Intialize_Two.
            ' Any other value skips straight to the shared report setup with empty header tables.
            Select Case _var_Type
                Case ClsGlobal._TypeBazneshastegi._Bazneshastegi, ClsGlobal._TypeBazneshastegi._Fot
                    Dim ObjInfoTbOne As New ClsTbOne.InfoTable
                    ' The first three header queries use _By_Header selection with _Type_For_Form_
                    ' set to 1. The fourth sets only _Selection, so its type field keeps whatever
                    ' default InfoTable gives it.
                    ObjInfoTbOne._Selection = ClsGlobal._Selection._By_Header
                    ObjInfoTbOne._Type_For_Form_TbOne = 1
                    Dim ObjClsTbOneAccess As New ClsTbOneAccess
                    ' Each access call returns a new table object that replaces the empty instance
                    ' created above. All four use _TypeDataBase.None and an empty last argument.
                    ObjClsTbOne = ObjClsTbOneAccess._Search(ObjInfoTbOne, _lst, ClsGlobal._TypeDataBase.None, "")
                    Dim ObjInfoTbtwo As New ClsTbTwo.InfoTable
                    ObjInfoTbtwo._selection = ClsGlobal._Selection._By_Header
                    ObjInfoTbtwo._Type_For_Form_TbTwo = 1
                    Dim ObjClsTbTwoAccess As New ClsTbTwoAccess
                    ObjClsTbTwo = ObjClsTbTwoAccess._Search(ObjInfoTbtwo, _lst, ClsGlobal._TypeDataBase.None, "")
                    Dim ObjInfoTbThree As New ClsTbThree.InfoTable
                    ObjInfoTbThree._selection = ClsGlobal._Selection._By_Header
                    ObjInfoTbThree._Type_For_Form_TbThree = 1
                    Dim ObjClsTbThreeAccess As New ClsTbThreeAccess
                    ObjClsTbThree = ObjClsTbThreeAccess._Search(ObjInfoTbThree, _lst, ClsGlobal._TypeDataBase.None, "")
                    Dim ObjInfoTbFour As New ClsTbFour.InfoTable
                    ObjInfoTbFour._Selection = ClsGlobal._Selection._By_Header
                    Dim ObjClsTbFourAccess As New ClsTbFourAccess
                    ' All four header tables must be loaded before the _Intialize_ calls, because
                    ' _Intialize_Two receives them as arguments. Nothing is passed as its last
                    ' argument.
                    ObjClsTbFour = ObjClsTbFourAccess._Search(ObjInfoTbFour, _lst, ClsGlobal._TypeDataBase.None, "")
                    '---------------
                    _Intialize_One(objClstbH580Data, objClstbH580HokmView)
                    '--------------
                    _Intialize_Two(objClstbH580Data, ObjClsTbOne, ObjClsTbTwo, ObjClsTbThree, ObjClsTbFour, Nothing)
                    '---------------
                    If _var_Type = ClsGlobal._TypeBazneshastegi._Fot Then
                        ' The Vares table is only queried for _Fot, using
                        ' ClsHokm.Selection.LastHokm rather than the header selection. For
                        ' _Bazneshastegi it stays empty, and the Hide_Vares parameter below is set
                        ' to True for that type.
                        Dim ObjInfovares As New ClsTbVares.InfoTable
                        ObjInfovares._Selection = ClsHokm.Selection.LastHokm
                        Dim ObjClsTbVaresAccess As New ClsTbVaresAccess
                        ObjClsTbVares = ObjClsTbVaresAccess._Search(ObjInfovares, _lst, ClsGlobal._TypeDataBase.None, "")
                        ' _Intialize_Three runs after _Intialize_One and _Intialize_Two, and only
                        ' once the Vares data exists.
                        _Intialize_Three(objClstbH580Data, ObjClsTbVares)

                    End If
            End Select
            ' _CodeMantaghe keys every _Set_Parameter lookup below. It starts from the global
            ' current value. Only when that value is 1199 is it replaced by the ID_Mantaghe of the
            ' first data row, if such a row exists and the column is not DBNull. For example, a
            ' global 1199 with a row holding 2305 makes all lookups use 2305, while a global 2305
            ' is never replaced.
            Dim _CodeMantaghe As Integer = ClsGlobal._CurrentMantaghe
            If _CodeMantaghe = 1199 Then
                If objClstbH580Data.Rows.Count <> 0 Then
                    If Not IsDBNull(objClstbH580Data.Rows(0)("ID_Mantaghe")) Then
                        ' The assignment converts the row value to Integer under late binding. A
                        ' non-numeric value there throws, and the exception is reported by the
                        ' Catch block.
                        _CodeMantaghe = objClstbH580Data.Rows(0)("ID_Mantaghe")
                    End If
                End If
            End If
            ' _Intialize_Noskhe gates everything that follows. When it returns False, no report
            ' object is created and no window is shown, and the method just falls through to
            ' Finally.
            If _Intialize_Noskhe(objClstbH580Data, ClsGlobal.Parameter._Form580_Noskhe) Then
                ' One DataView is reused for four filter tests on objClstbH580HokmView. Each test
                ' only checks whether any row has a non-zero value in that column, and records the
                ' column name in lst if so.
                Dim vw As New DataView
                Dim lst As New List(Of String)


                vw.Table = objClstbH580HokmView
                vw.RowFilter = "Tarmim<>0"
                If vw.Count <> 0 Then
                    lst.Add("Tarmim")
                End If


                vw.Table = objClstbH580HokmView
                ' Setting Table again here leaves the same table in place, so the next filter
                ' still runs over objClstbH580HokmView.
                vw.RowFilter = "FogholadeTakhassosi<>0"
                If vw.Count <> 0 Then
                    lst.Add("FogholadeTakhassosi")
                End If


                ' The three Foghol names gathered here decide which layout is used when the
                ' execution year is above 1402. Tarmim is recorded too, but only these three are
                ' tested by that choice.
                vw.RowFilter = "FogholadeKhas<>0"
                If vw.Count <> 0 Then
                    lst.Add("FogholadeKhas")
                End If

                vw.RowFilter = "FogholadeMashaghelKhadamati<>0"
                If vw.Count <> 0 Then
                    lst.Add("FogholadeMashaghelKhadamati")
                End If

                ' The Modiran license lookup is keyed by ClsGlobal._CurrentMantaghe itself, not by
                ' _CodeMantaghe. The replacement made for 1199 therefore does not affect which row
                ' is returned here.
                Dim _infoParamter As New ClsParameter.InfoTable
                _infoParamter._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                Dim _access As New ClsParameterAccess
                Dim _Dt_Modiran = _access._Search_View_License(_infoParamter, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)

                ' The first name, family and post start from parameter values keyed by
                ' _CodeMantaghe. They act as fallbacks that the Modiran row can override.
                Dim _NameOne As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Form580_NameOne, _CodeMantaghe)
                Dim _FamilyOne As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Form580_FamilyOne, _CodeMantaghe)
                Dim _PostOne As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Form580_PostOne, _CodeMantaghe)

                ' The second set has no parameter fallback. It is filled only from the Modiran
                ' row.
                Dim _NameTwo As String = ""
                Dim _FamilyTwo As String = ""
                Dim _PostTwo As String = ""


                ' The Modiran row is applied only when the lookup returns exactly one row. With
                ' zero or several rows, every value keeps the fallback set above.
                If _Dt_Modiran.Rows.Count = 1 Then
                    ' IIf evaluates both branches, which is harmless here because reading a DBNull
                    ' field does not throw. Each column is replaced only when it holds a value, so
                    ' a row with PostOne set but NameOne null keeps the parameter NameOne.
                    _NameOne = IIf(IsDBNull(_Dt_Modiran.Rows(0)("NameOne")), _NameOne, _Dt_Modiran.Rows(0)("NameOne"))
                    _FamilyOne = IIf(IsDBNull(_Dt_Modiran.Rows(0)("FamilyOne")), _FamilyOne, _Dt_Modiran.Rows(0)("FamilyOne"))
                    _PostOne = IIf(IsDBNull(_Dt_Modiran.Rows(0)("PostOne")), _PostOne, _Dt_Modiran.Rows(0)("PostOne"))


                    ' The same per-column rule applies to the second signer: a DBNull column
                    ' leaves that value at its initial setting.
                    _NameTwo = IIf(IsDBNull(_Dt_Modiran.Rows(0)("NameTwo")), _NameTwo, _Dt_Modiran.Rows(0)("NameTwo"))
                    _FamilyTwo = IIf(IsDBNull(_Dt_Modiran.Rows(0)("FamilyTwo")), _FamilyTwo, _Dt_Modiran.Rows(0)("FamilyTwo"))
                    _PostTwo = IIf(IsDBNull(_Dt_Modiran.Rows(0)("PostTwo")), _PostTwo, _Dt_Modiran.Rows(0)("PostTwo"))


                End If
                ' The first layout covers execution dates up to 1400/06/30, compared piecewise on
                ' the yyyy/mm/dd string through late-bound string-to-number conversion. A DBNull
                ' dtEjra counts as 1388/01/01 and so always lands here. VB And/Or evaluate every
                ' operand, so a date string shorter than ten characters makes Substring(8, 2)
                ' throw, even when the year alone would decide. Examples: 1400/06/15 is chosen
                ' here, while 1400/06/31 falls through to the next branch.
                If IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(0, 4) < 1400 _
                    Or (IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(0, 4) = 1400 And (IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(5, 2) < 6 Or (IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(5, 2) = 6 And IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(8, 2) < 31))) Then
                    ' Each branch builds a different report class but binds it the same way. It
                    ' sets the four header tables, their _ThreeRow copies, the Vares table, a
                    ' branch-specific detail subreport and the main data source, then the same
                    ' parameter set.
                    Dim ObjRpt = New RptForm580OneAndTwoAndThree
                    ' Subreports are addressed by file name, so each name must exist in the report
                    ' class, or the lookup fails and the Catch block shows the message.
                    ObjRpt.Subreports("RptHdrTwo.rpt").SetDataSource(ObjClsTbTwo)
                    ObjRpt.Subreports("RptHdrThree.rpt").SetDataSource(ObjClsTbThree)
                    ObjRpt.Subreports("RptHdrOne.rpt").SetDataSource(ObjClsTbOne)
                    ObjRpt.Subreports("RptHdrFour.rpt").SetDataSource(ObjClsTbFour)

                    ' Every header table is bound a second time to its _ThreeRow subreport. Both
                    ' subreports of a pair therefore read identical rows.
                    ObjRpt.Subreports("RptHdrTwo_ThreeRow.rpt").SetDataSource(ObjClsTbTwo)
                    ObjRpt.Subreports("RptHdrThree_ThreeRow.rpt").SetDataSource(ObjClsTbThree)
                    ObjRpt.Subreports("RptHdrOne_ThreeRow.rpt").SetDataSource(ObjClsTbOne)
                    ObjRpt.Subreports("RptHdrFour_ThreeRow.rpt").SetDataSource(ObjClsTbFour)


                    ' Only the Vares table loaded for _Fot has rows here. For other types this
                    ' subreport receives an empty table.
                    ObjRpt.Subreports("RptDetail5803.rpt").SetDataSource(ObjClsTbVares)
                    ObjRpt.Subreports("Rpt580OneDetail.rpt").SetDataSource(objClstbH580HokmView)

                    ' The main report reads objClstbH580Data, the same table passed to the
                    ' _Intialize_ helpers before it was bound.
                    ObjRpt.SetDataSource(objClstbH580Data)

                    ObjRpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostOne)
                    ' Name parameters join the name and family with one space.
                    ObjRpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameOne & " " & _FamilyOne)
                    ObjRpt.SetParameterValue(ClsGlobal._NamePosthesab, _PostTwo)
                    ObjRpt.SetParameterValue(ClsGlobal._NameMshesab, _NameTwo & " " & _FamilyTwo)
                    ' The code prefix "12" is added only for _CodeMantaghe from 3500 up to but not
                    ' including 3600. For example, 3520 gets the prefix and 3600 does not. The
                    ' rest of the value comes from the _CodeDastgah parameter for that code.
                    ObjRpt.SetParameterValue(ClsGlobal._NameCDastgah, IIf(_CodeMantaghe >= 3500 And _CodeMantaghe < 3600, "12", "") + ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameShahrestan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanMantaghe, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameOstanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanHogh, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameShahrestanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _CodeMantaghe))
                    ' Hide_Header_Page_Two is True exactly when the global
                    ' _Form580_ShowHeaderPrs_IN_Form2 setting is _Visible.Hide.
                    ObjRpt.SetParameterValue("Hide_Header_Page_Two", IIf(ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Hide, True, False))
                    ' Hide_Vares is True only for _Bazneshastegi, which matches the case where no
                    ' Vares table was loaded.
                    ObjRpt.SetParameterValue("Hide_Vares", IIf(_var_Type = ClsGlobal._TypeBazneshastegi._Bazneshastegi, True, False))
                    ObjRpt.SetParameterValue("One_Count", ObjClsTbOne.Rows.Count)
                    ' Two_Three_Count is the larger of the two row counts. For example, 3 rows in
                    ' ObjClsTbTwo and 5 in ObjClsTbThree give 5, and equal counts give that count.
                    ObjRpt.SetParameterValue("Two_Three_Count", IIf(ObjClsTbTwo.Rows.Count > ObjClsTbThree.Rows.Count, ObjClsTbTwo.Rows.Count, ObjClsTbThree.Rows.Count))
                    ObjRpt.SetParameterValue("Four_Count", ObjClsTbFour.Rows.Count)
                    ' Assigning ReportSource hands the configured report to the viewer. The report
                    ' is shown only when ShowDialog runs below.
                    ObjFrmPrint.CrsViw.ReportSource = ObjRpt
                ElseIf IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(0, 4) < 1401 _
                    Or (IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(0, 4) = 1401 And (IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(5, 2) < 7 Or (IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(5, 2) = 7 And IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(8, 2) = 1))) Then
                    Dim ObjRpt = New RptForm580OneAndTwoAndThree_1400
                    ObjRpt.Subreports("RptHdrTwo.rpt").SetDataSource(ObjClsTbTwo)
                    ObjRpt.Subreports("RptHdrThree.rpt").SetDataSource(ObjClsTbThree)
                    ObjRpt.Subreports("RptHdrOne.rpt").SetDataSource(ObjClsTbOne)
                    ObjRpt.Subreports("RptHdrFour.rpt").SetDataSource(ObjClsTbFour)

                    ObjRpt.Subreports("RptHdrTwo_ThreeRow.rpt").SetDataSource(ObjClsTbTwo)
                    ObjRpt.Subreports("RptHdrThree_ThreeRow.rpt").SetDataSource(ObjClsTbThree)
                    ObjRpt.Subreports("RptHdrOne_ThreeRow.rpt").SetDataSource(ObjClsTbOne)
                    ObjRpt.Subreports("RptHdrFour_ThreeRow.rpt").SetDataSource(ObjClsTbFour)


                    ObjRpt.Subreports("RptDetail5803.rpt").SetDataSource(ObjClsTbVares)
                    ' This layout differs from the first mainly in its detail subreport name,
                    ' Rpt580OneDetail_1400.rpt.
                    ObjRpt.Subreports("Rpt580OneDetail_1400.rpt").SetDataSource(objClstbH580HokmView)

                    ObjRpt.SetDataSource(objClstbH580Data)

                    ObjRpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostOne)
                    ObjRpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameOne & " " & _FamilyOne)
                    ObjRpt.SetParameterValue(ClsGlobal._NamePosthesab, _PostTwo)
                    ObjRpt.SetParameterValue(ClsGlobal._NameMshesab, _NameTwo & " " & _FamilyTwo)
                    ObjRpt.SetParameterValue(ClsGlobal._NameCDastgah, IIf(_CodeMantaghe >= 3500 And _CodeMantaghe < 3600, "12", "") + ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameShahrestan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanMantaghe, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameOstanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanHogh, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameShahrestanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _CodeMantaghe))
                    ObjRpt.SetParameterValue("Hide_Header_Page_Two", IIf(ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Hide, True, False))
                    ObjRpt.SetParameterValue("Hide_Vares", IIf(_var_Type = ClsGlobal._TypeBazneshastegi._Bazneshastegi, True, False))
                    ObjRpt.SetParameterValue("One_Count", ObjClsTbOne.Rows.Count)
                    ObjRpt.SetParameterValue("Two_Three_Count", IIf(ObjClsTbTwo.Rows.Count > ObjClsTbThree.Rows.Count, ObjClsTbTwo.Rows.Count, ObjClsTbThree.Rows.Count))
                    ObjRpt.SetParameterValue("Four_Count", ObjClsTbFour.Rows.Count)
                    ObjFrmPrint.CrsViw.ReportSource = ObjRpt
                ElseIf IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(0, 4) <= 1402 Then
                    Dim ObjRpt = New RptForm580OneAndTwoAndThree_by_Tarmim
                    ObjRpt.Subreports("RptHdrTwo.rpt").SetDataSource(ObjClsTbTwo)
                    ObjRpt.Subreports("RptHdrThree.rpt").SetDataSource(ObjClsTbThree)
                    ObjRpt.Subreports("RptHdrOne.rpt").SetDataSource(ObjClsTbOne)
                    ObjRpt.Subreports("RptHdrFour.rpt").SetDataSource(ObjClsTbFour)

                    ObjRpt.Subreports("RptHdrTwo_ThreeRow.rpt").SetDataSource(ObjClsTbTwo)
                    ObjRpt.Subreports("RptHdrThree_ThreeRow.rpt").SetDataSource(ObjClsTbThree)
                    ObjRpt.Subreports("RptHdrOne_ThreeRow.rpt").SetDataSource(ObjClsTbOne)
                    ObjRpt.Subreports("RptHdrFour_ThreeRow.rpt").SetDataSource(ObjClsTbFour)


                    ObjRpt.Subreports("RptDetail5803.rpt").SetDataSource(ObjClsTbVares)
                    ObjRpt.Subreports("Rpt580OneDetail_By_Tarmim.rpt").SetDataSource(objClstbH580HokmView)

                    ObjRpt.SetDataSource(objClstbH580Data)

                    ObjRpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostOne)
                    ObjRpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameOne & " " & _FamilyOne)
                    ObjRpt.SetParameterValue(ClsGlobal._NamePosthesab, _PostTwo)
                    ObjRpt.SetParameterValue(ClsGlobal._NameMshesab, _NameTwo & " " & _FamilyTwo)
                    ObjRpt.SetParameterValue(ClsGlobal._NameCDastgah, IIf(_CodeMantaghe >= 3500 And _CodeMantaghe < 3600, "12", "") + ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameShahrestan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanMantaghe, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameOstanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanHogh, _CodeMantaghe))
                    ObjRpt.SetParameterValue(ClsGlobal._NameShahrestanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _CodeMantaghe))
                    ObjRpt.SetParameterValue("Hide_Header_Page_Two", IIf(ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Hide, True, False))
                    ObjRpt.SetParameterValue("Hide_Vares", IIf(_var_Type = ClsGlobal._TypeBazneshastegi._Bazneshastegi, True, False))
                    ObjRpt.SetParameterValue("One_Count", ObjClsTbOne.Rows.Count)
                    ObjRpt.SetParameterValue("Two_Three_Count", IIf(ObjClsTbTwo.Rows.Count > ObjClsTbThree.Rows.Count, ObjClsTbTwo.Rows.Count, ObjClsTbThree.Rows.Count))
                    ObjRpt.SetParameterValue("Four_Count", ObjClsTbFour.Rows.Count)
                    ObjFrmPrint.CrsViw.ReportSource = ObjRpt

                ElseIf IIf(IsDBNull(objClstbH580HokmView.Rows(0)("dtEjra")), "1388/01/01", objClstbH580HokmView.Rows(0)("dtEjra")).ToString.Substring(0, 4) > 1402 Then

                    ' With none of the three Foghol columns non-zero, years after 1402 reuse the
                    ' _by_Tarmim layout of the previous branch.
                    If Not lst.Contains("FogholadeKhas") And Not (lst.Contains("FogholadeTakhassosi") Or lst.Contains("FogholadeMashaghelKhadamati")) Then
                        Dim ObjRpt = New RptForm580OneAndTwoAndThree_by_Tarmim
                        ObjRpt.Subreports("RptHdrTwo.rpt").SetDataSource(ObjClsTbTwo)
                        ObjRpt.Subreports("RptHdrThree.rpt").SetDataSource(ObjClsTbThree)
                        ObjRpt.Subreports("RptHdrOne.rpt").SetDataSource(ObjClsTbOne)
                        ObjRpt.Subreports("RptHdrFour.rpt").SetDataSource(ObjClsTbFour)

                        ObjRpt.Subreports("RptHdrTwo_ThreeRow.rpt").SetDataSource(ObjClsTbTwo)
                        ObjRpt.Subreports("RptHdrThree_ThreeRow.rpt").SetDataSource(ObjClsTbThree)
                        ObjRpt.Subreports("RptHdrOne_ThreeRow.rpt").SetDataSource(ObjClsTbOne)
                        ObjRpt.Subreports("RptHdrFour_ThreeRow.rpt").SetDataSource(ObjClsTbFour)


                        ObjRpt.Subreports("RptDetail5803.rpt").SetDataSource(ObjClsTbVares)
                        ObjRpt.Subreports("Rpt580OneDetail_By_Tarmim.rpt").SetDataSource(objClstbH580HokmView)

                        ObjRpt.SetDataSource(objClstbH580Data)

                        ObjRpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostOne)
                        ObjRpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameOne & " " & _FamilyOne)
                        ObjRpt.SetParameterValue(ClsGlobal._NamePosthesab, _PostTwo)
                        ObjRpt.SetParameterValue(ClsGlobal._NameMshesab, _NameTwo & " " & _FamilyTwo)
                        ObjRpt.SetParameterValue(ClsGlobal._NameCDastgah, IIf(_CodeMantaghe >= 3500 And _CodeMantaghe < 3600, "12", "") + ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameShahrestan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanMantaghe, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameOstanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanHogh, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameShahrestanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _CodeMantaghe))
                        ObjRpt.SetParameterValue("Hide_Header_Page_Two", IIf(ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Hide, True, False))
                        ObjRpt.SetParameterValue("Hide_Vares", IIf(_var_Type = ClsGlobal._TypeBazneshastegi._Bazneshastegi, True, False))
                        ObjRpt.SetParameterValue("One_Count", ObjClsTbOne.Rows.Count)
                        ObjRpt.SetParameterValue("Two_Three_Count", IIf(ObjClsTbTwo.Rows.Count > ObjClsTbThree.Rows.Count, ObjClsTbTwo.Rows.Count, ObjClsTbThree.Rows.Count))
                        ObjRpt.SetParameterValue("Four_Count", ObjClsTbFour.Rows.Count)
                        ObjFrmPrint.CrsViw.ReportSource = ObjRpt
                    ElseIf (lst.Contains("FogholadeTakhassosi") Or lst.Contains("FogholadeMashaghelKhadamati")) And Not lst.Contains("FogholadeKhas") Then

                        ' The _1403 layout is used when Takhassosi or MashaghelKhadamati has
                        ' non-zero rows but FogholadeKhas does not.
                        Dim ObjRpt = New RptForm580OneAndTwoAndThree_1403
                        ObjRpt.Subreports("RptHdrTwo.rpt").SetDataSource(ObjClsTbTwo)
                        ObjRpt.Subreports("RptHdrThree.rpt").SetDataSource(ObjClsTbThree)
                        ObjRpt.Subreports("RptHdrOne.rpt").SetDataSource(ObjClsTbOne)
                        ObjRpt.Subreports("RptHdrFour.rpt").SetDataSource(ObjClsTbFour)

                        ObjRpt.Subreports("RptHdrTwo_ThreeRow.rpt").SetDataSource(ObjClsTbTwo)
                        ObjRpt.Subreports("RptHdrThree_ThreeRow.rpt").SetDataSource(ObjClsTbThree)
                        ObjRpt.Subreports("RptHdrOne_ThreeRow.rpt").SetDataSource(ObjClsTbOne)
                        ObjRpt.Subreports("RptHdrFour_ThreeRow.rpt").SetDataSource(ObjClsTbFour)


                        ObjRpt.Subreports("RptDetail5803.rpt").SetDataSource(ObjClsTbVares)
                        ObjRpt.Subreports("Rpt580OneDetail_1403.rpt").SetDataSource(objClstbH580HokmView)

                        ObjRpt.SetDataSource(objClstbH580Data)

                        ObjRpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostOne)
                        ObjRpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameOne & " " & _FamilyOne)
                        ObjRpt.SetParameterValue(ClsGlobal._NamePosthesab, _PostTwo)
                        ObjRpt.SetParameterValue(ClsGlobal._NameMshesab, _NameTwo & " " & _FamilyTwo)
                        ' The caption parameter is 2 when any MashaghelKhadamati value is
                        ' non-zero, and 1 otherwise. When both columns have non-zero rows, 2 wins.
                        If lst.Contains("FogholadeMashaghelKhadamati") Then
                            ObjRpt.SetParameterValue("ShowCaptionFogholadeTakhassosiOrMashaghelKhadamat", 2)
                        Else
                            ObjRpt.SetParameterValue("ShowCaptionFogholadeTakhassosiOrMashaghelKhadamat", 1)
                        End If

                        ObjRpt.SetParameterValue(ClsGlobal._NameCDastgah, IIf(_CodeMantaghe >= 3500 And _CodeMantaghe < 3600, "12", "") + ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameShahrestan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanMantaghe, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameOstanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanHogh, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameShahrestanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _CodeMantaghe))

                        ObjRpt.SetParameterValue("Hide_Header_Page_Two", IIf(ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Hide, True, False))
                        ObjRpt.SetParameterValue("Hide_Vares", IIf(_var_Type = ClsGlobal._TypeBazneshastegi._Bazneshastegi, True, False))
                        ObjRpt.SetParameterValue("One_Count", ObjClsTbOne.Rows.Count)
                        ObjRpt.SetParameterValue("Two_Three_Count", IIf(ObjClsTbTwo.Rows.Count > ObjClsTbThree.Rows.Count, ObjClsTbTwo.Rows.Count, ObjClsTbThree.Rows.Count))
                        ObjRpt.SetParameterValue("Four_Count", ObjClsTbFour.Rows.Count)
                        ObjFrmPrint.CrsViw.ReportSource = ObjRpt


                    ElseIf lst.Contains("FogholadeKhas") Then

                        ' Any non-zero FogholadeKhas selects the _1404 layout, regardless of the
                        ' other two Foghol columns.
                        Dim ObjRpt = New RptForm580OneAndTwoAndThree_1404
                        ObjRpt.Subreports("RptHdrTwo.rpt").SetDataSource(ObjClsTbTwo)
                        ObjRpt.Subreports("RptHdrThree.rpt").SetDataSource(ObjClsTbThree)
                        ObjRpt.Subreports("RptHdrOne.rpt").SetDataSource(ObjClsTbOne)
                        ObjRpt.Subreports("RptHdrFour.rpt").SetDataSource(ObjClsTbFour)

                        ObjRpt.Subreports("RptHdrTwo_ThreeRow.rpt").SetDataSource(ObjClsTbTwo)
                        ObjRpt.Subreports("RptHdrThree_ThreeRow.rpt").SetDataSource(ObjClsTbThree)
                        ObjRpt.Subreports("RptHdrOne_ThreeRow.rpt").SetDataSource(ObjClsTbOne)
                        ObjRpt.Subreports("RptHdrFour_ThreeRow.rpt").SetDataSource(ObjClsTbFour)


                        ObjRpt.Subreports("RptDetail5803.rpt").SetDataSource(ObjClsTbVares)
                        ObjRpt.Subreports("Rpt580OneDetail_1404.rpt").SetDataSource(objClstbH580HokmView)

                        ObjRpt.SetDataSource(objClstbH580Data)

                        ObjRpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostOne)
                        ObjRpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameOne & " " & _FamilyOne)
                        ObjRpt.SetParameterValue(ClsGlobal._NamePosthesab, _PostTwo)
                        ObjRpt.SetParameterValue(ClsGlobal._NameMshesab, _NameTwo & " " & _FamilyTwo)
                        ' The caption rule here is the same as in the _1403 layout: 2 if
                        ' MashaghelKhadamati is present, else 1.
                        If lst.Contains("FogholadeMashaghelKhadamati") Then
                            ObjRpt.SetParameterValue("ShowCaptionFogholadeTakhassosiOrMashaghelKhadamat", 2)
                        Else
                            ObjRpt.SetParameterValue("ShowCaptionFogholadeTakhassosiOrMashaghelKhadamat", 1)
                        End If

                        ObjRpt.SetParameterValue(ClsGlobal._NameCDastgah, IIf(_CodeMantaghe >= 3500 And _CodeMantaghe < 3600, "12", "") + ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameShahrestan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanMantaghe, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameOstanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanHogh, _CodeMantaghe))
                        ObjRpt.SetParameterValue(ClsGlobal._NameShahrestanHogh, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _CodeMantaghe))

                        ObjRpt.SetParameterValue("Hide_Header_Page_Two", IIf(ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Hide, True, False))
                        ObjRpt.SetParameterValue("Hide_Vares", IIf(_var_Type = ClsGlobal._TypeBazneshastegi._Bazneshastegi, True, False))
                        ObjRpt.SetParameterValue("One_Count", ObjClsTbOne.Rows.Count)
                        ObjRpt.SetParameterValue("Two_Three_Count", IIf(ObjClsTbTwo.Rows.Count > ObjClsTbThree.Rows.Count, ObjClsTbTwo.Rows.Count, ObjClsTbThree.Rows.Count))
                        ObjRpt.SetParameterValue("Four_Count", ObjClsTbFour.Rows.Count)
                        ObjFrmPrint.CrsViw.ReportSource = ObjRpt


                    End If


                End If
                ' ShowDialog blocks until the print window closes. The report object is therefore
                ' still in use by the viewer until this call returns.
                ObjFrmPrint.ShowDialog()
                ' The report is read back from the viewer rather than from a branch variable,
                ' because each branch declares its own ObjRpt. TryCast yields Nothing if no report
                ' was assigned.
                Dim _Rpt = TryCast(ObjFrmPrint.CrsViw.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                ' Closing the ReportDocument before disposing the form releases the report engine
                ' resources it holds for this print.
                If _Rpt IsNot Nothing Then _Rpt.Close()
                ObjFrmPrint.Dispose()
            End If
        Catch ex As Exception
            ' This exact message text tells the user the report runtime is not correctly installed;
            ' any other exception shows its own message. The match depends on the message text, so
            ' a localized runtime message would not match.
            Select Case ex.Message
                ' This match relies on the exact English message text from the report engine's
                ' type initializer.
                Case "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception."
                    MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "")
                Case Else
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Select
        Finally
            ' The timer resumes on every exit path, including a False result from
            ' _Intialize_Noskhe and any caught exception.
            Tmr_CheckDate.Start()
        End Try

    End Sub


End Class
