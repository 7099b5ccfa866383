' Builds Crystal Reports documents from data fetched for a list of Long keys and shows each one
' modally in a FrmPrint viewer. Each print method pauses Tmr_CheckDate, loads its tables through
' the access classes and prepares them with an _Intialize_* helper. The first two methods also
' work out signer names, posts and device code for a region before binding the report and showing
' the dialog. The region is _CurrentMantaghe, except that 1199 is replaced by the ID_Mantaghe of
' the main table's first row. Exceptions are caught and shown in a message box, with a fixed
' Persian message when the ReportDocument type initializer fails.
Imports Janus.Windows.GridEX
Imports Janus.Windows.UI.Tab

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the same By_Header, MoafiatAzKosor-typed search over four header tables with one key
    ''' list. It then builds the main report only when _Intialize_Noskhe returns True. When it
    ''' returns False, the dialog still opens, with no report assigned by this method.
    ''' </summary>
    Public Sub _Print_Form_MoafiatAzKosor(ByVal _lst As List(Of Long), ByVal objClsTbHMoafiatAzKosorView As ClsTbHMoafiatAzKosorView)
        Try
            ' The timer is paused while the modal print dialog is open and resumes in Finally,
            ' also when the print fails.
            Tmr_CheckDate.Stop()
            ' Region used for parameter defaults and the device code; it starts as
            ' _CurrentMantaghe and may be replaced below.
            Dim Mantageh As Integer

            Dim FrmPrint As New FrmPrint()
            Dim MyTbOne As New ClsTbOne
            Dim MyTbTwo As New ClsTbTwo
            Dim MyTbThree As New ClsTbThree
            Dim MyTbFour As New ClsTbFour

            Dim MyTbOneCls As New ClsTbOne.InfoTable
            MyTbOneCls._Selection = ClsGlobal._Selection._By_Header
            MyTbOneCls._Type_For_Form_TbOne = ClsGlobal._Type_For_Form._MoafiatAzKosor

            Dim ClsAccess As New ClsTbOneAccess
            ' All four searches take the same key list, TypeDataBase.None and an empty string, so
            ' the tables describe the same set of records.
            MyTbOne = ClsAccess._Search(MyTbOneCls, _lst, ClsGlobal._TypeDataBase.None, "")

            Dim MyTbTwoCls As New ClsTbTwo.InfoTable
            MyTbTwoCls._selection = ClsGlobal._Selection._By_Header
            MyTbTwoCls._Type_For_Form_TbTwo = ClsGlobal._Type_For_Form._MoafiatAzKosor

            Dim ClsAcessTwo As New ClsTbTwoAccess
            MyTbTwo = ClsAcessTwo._Search(MyTbTwoCls, _lst, ClsGlobal._TypeDataBase.None, "")


            Dim MyTbThreeCls As New ClsTbThree.InfoTable
            MyTbThreeCls._selection = ClsGlobal._Selection._By_Header
            MyTbThreeCls._Type_For_Form_TbThree = ClsGlobal._Type_For_Form._MoafiatAzKosor

            Dim ClsAcessThree As New ClsTbThreeAccess
            MyTbThree = ClsAcessThree._Search(MyTbThreeCls, _lst, ClsGlobal._TypeDataBase.None, "")

            Dim MyTbFourCls As New ClsTbFour.InfoTable
            MyTbFourCls._Selection = ClsGlobal._Selection._By_Header
            MyTbFourCls._Type_For_Form_TbFour = ClsGlobal._Type_For_Form._MoafiatAzKosor

            Dim ClsAcessFour As New ClsTbFourAccess
            MyTbFour = ClsAcessFour._Search(MyTbFourCls, _lst, ClsGlobal._TypeDataBase.None, "")

            ' Runs after all four searches, because it takes their results, and before the tables
            ' are bound to subreports; it is passed a new, empty ClsTbH580View.
            _Intialize_Two(New ClsTbH580View, MyTbOne, MyTbTwo, MyTbThree, MyTbFour, objClsTbHMoafiatAzKosorView)

            Mantageh = _CurrentMantaghe
            ' For 1199, the region comes from the first row's ID_Mantaghe. It is used only when
            ' rows exist and the value is not DBNull; otherwise Mantageh stays 1199. Example: a
            ' first row with ID_Mantaghe 3512 makes Mantageh 3512.
            If _CurrentMantaghe = 1199 Then
                If objClsTbHMoafiatAzKosorView.Rows.Count <> 0 Then
                    If Not IsDBNull(objClsTbHMoafiatAzKosorView.Rows(0).Item("ID_Mantaghe")) Then
                        Mantageh = CType(objClsTbHMoafiatAzKosorView.Rows(0).Item("ID_Mantaghe"), Integer)
                    End If
                End If
            End If

            If _Intialize_Noskhe(objClsTbHMoafiatAzKosorView, Parameter._MoafiatAzKosor_Noskhe) = True Then
                Dim RptFormCheckMoafiatAzKosor As New RptFormCheckMoafiatAzKosor
                ' Each header table feeds two subreports, a plain one and a _ThreeRow one. The
                ' names must match subreports embedded in the report, or the Subreports lookup
                ' fails and the Catch shows the error.
                RptFormCheckMoafiatAzKosor.Subreports("RptHdrTwo.rpt").SetDataSource(MyTbTwo)
                RptFormCheckMoafiatAzKosor.Subreports("RptHdrThree.rpt").SetDataSource(MyTbThree)
                RptFormCheckMoafiatAzKosor.Subreports("RptHdrOne_MoafiatAzKosor.rpt").SetDataSource(MyTbOne)
                RptFormCheckMoafiatAzKosor.Subreports("RptHdrFour.rpt").SetDataSource(MyTbFour)


                RptFormCheckMoafiatAzKosor.Subreports("RptHdrTwo_ThreeRow.rpt").SetDataSource(MyTbTwo)
                RptFormCheckMoafiatAzKosor.Subreports("RptHdrThree_ThreeRow.rpt").SetDataSource(MyTbThree)
                RptFormCheckMoafiatAzKosor.Subreports("RptHdrOne_MoafiatAzKosor_ThreeRow.rpt").SetDataSource(MyTbOne)
                RptFormCheckMoafiatAzKosor.Subreports("RptHdrFour_ThreeRow.rpt").SetDataSource(MyTbFour)


                RptFormCheckMoafiatAzKosor.SetDataSource(objClsTbHMoafiatAzKosorView)
                Dim prmtersinfo As New ClsParameter.InfoTable
                ' The license lookup is keyed by _CurrentMantaghe, not the resolved Mantageh, so
                ' in the 1199 case it searches 1199 while the defaults below use the row's region.
                prmtersinfo._Id_TbMantaghe = CType(_CurrentMantaghe, Integer)
                Dim prmtersAcces As New ClsParameterAccess
                Dim prmtersTable As ClsParameterView
                prmtersTable = prmtersAcces._Search_View_License(prmtersinfo, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)


                ' Defaults come from ClsGlobal._Set_Parameter for the resolved region, cast to
                ' _Manategh. They are kept unless the license row overrides them.
                Dim Name_MsMisarel As String = ClsGlobal._Set_Parameter(Parameter._NameMisarel, CType(Mantageh, _Manategh))
                Dim Family_MsMisarel As String = ClsGlobal._Set_Parameter(Parameter._FamilyMisarel, CType(Mantageh, _Manategh))
                Dim Post_MsMisarel As String = ClsGlobal._Set_Parameter(Parameter._PostMisarel, CType(Mantageh, _Manategh))

                ' Overrides apply only when exactly one row is found; zero or several rows keep
                ' all defaults. Each column replaces its default only when it is not DBNull.
                If prmtersTable.Rows.Count = 1 Then

                    Name_MsMisarel = IIf(IsDBNull(prmtersTable.Rows(0)("NameMisarel")), Name_MsMisarel, prmtersTable.Rows(0)("NameMisarel"))
                    Family_MsMisarel = IIf(IsDBNull(prmtersTable.Rows(0)("FamilyMisarel")), Family_MsMisarel, prmtersTable.Rows(0)("FamilyMisarel"))
                    Post_MsMisarel = IIf(IsDBNull(prmtersTable.Rows(0)("PostMisarel")), Post_MsMisarel, prmtersTable.Rows(0)("PostMisarel"))

                End If


                RptFormCheckMoafiatAzKosor.SetParameterValue(_NamePostMisarel, Post_MsMisarel)
                ' The signer parameter is the name and family joined by one space. If both are
                ' empty, it is a single space.
                RptFormCheckMoafiatAzKosor.SetParameterValue(_NameMsMisarel, Name_MsMisarel + " " + Family_MsMisarel)
                RptFormCheckMoafiatAzKosor.SetParameterValue("One_Count", MyTbOne.Rows.Count)
                ' Passes the larger of the two row counts. Example: 4 rows in MyTbTwo and 7 in
                ' MyTbThree give 7, so both side-by-side subreports can be sized to one height.
                RptFormCheckMoafiatAzKosor.SetParameterValue("Two_Three_Count", IIf(MyTbTwo.Rows.Count > MyTbThree.Rows.Count, MyTbTwo.Rows.Count, MyTbThree.Rows.Count))
                RptFormCheckMoafiatAzKosor.SetParameterValue("Four_Count", MyTbFour.Rows.Count)
                ' The device code gets a "12" prefix only for regions from 3500 up to 3599.
                ' Example: 3512 gives "12" plus the code; 3600 and 3499 give the code alone.
                RptFormCheckMoafiatAzKosor.SetParameterValue(_NameCDastgah, IIf(Mantageh >= 3500 And Mantageh < 3600, "12", "") + ClsGlobal._Set_Parameter(Parameter._CodeDastgah, CType(Mantageh, _Manategh)))
                RptFormCheckMoafiatAzKosor.SetParameterValue(_NameDastgah, ClsGlobal._Set_Parameter(Parameter._Dastgah, CType(Mantageh, _Manategh)))
                FrmPrint.CrsViw.ReportSource = RptFormCheckMoafiatAzKosor
            End If
            FrmPrint.ShowDialog()
            ' ReportSource is Nothing or another type when the report block was skipped, so
            ' TryCast guards the Close call.
            Dim _Rpt = TryCast(FrmPrint.CrsViw.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If _Rpt IsNot Nothing Then _Rpt.Close()
            FrmPrint.Dispose()
        Catch ex As Exception
            ' Only an exact match of this message text triggers the installation warning; any
            ' other exception shows its own message.
            Dim _Msg As String = ex.Message
            If _Msg = "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception." Then
                MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical, "")
            Else
                MsgBox(_Msg, MsgBoxStyle.Critical, "")
            End If
        Finally
            Tmr_CheckDate.Start()
        End Try

    End Sub

    ''' <summary>
    ''' Loads the Vares table with the LastHokm selection for the keys, prepares it together with
    ''' the 580 view, and always builds the report. Unlike the first method, it does not depend on
    ''' _Intialize_Noskhe.
    ''' </summary>
    Public Sub _Print_Form580_Three(ByVal _lst As List(Of Long), ByVal objClstbH580Data As ClsTbH580View)
        Try
            Tmr_CheckDate.Stop()
            Dim FrmPrint As New FrmPrint()
            Dim RptForm580 As New RptForm580Three()
            Dim MyTbVaresCls As New ClsTbVares.InfoTable
            MyTbVaresCls._Selection = ClsHokm.Selection.LastHokm
            Dim ClsAcess As New ClsTbVaresAccess
            Dim MyTbVares As ClsTbVares
            MyTbVares = ClsAcess._Search(MyTbVaresCls, _lst, ClsGlobal._TypeDataBase.None, "")
            _Intialize_Three(objClstbH580Data, MyTbVares)
            ' The Boolean result is ignored here, so the report is bound and shown whatever it
            ' returns.
            _Intialize_Noskhe(objClstbH580Data, Parameter._Form580_Noskhe)
            RptForm580.Subreports("RptDetail5803.rpt").SetDataSource(MyTbVares)
            RptForm580.SetDataSource(objClstbH580Data)

            ' Same region resolution as in the first method: 1199 is replaced by the first row's
            ' ID_Mantaghe when that value is present.
            Dim Mantageh As Integer = _CurrentMantaghe
            If _CurrentMantaghe = 1199 Then
                If objClstbH580Data.Rows.Count <> 0 Then
                    If Not IsDBNull(objClstbH580Data.Rows(0).Item("ID_Mantaghe")) Then
                        Mantageh = CType(objClstbH580Data.Rows(0).Item("ID_Mantaghe"), Integer)
                    End If
                End If
            End If

            Dim prmtersinfo As New ClsParameter.InfoTable
            prmtersinfo._Id_TbMantaghe = CType(_CurrentMantaghe, Integer)
            Dim prmtersAcces As New ClsParameterAccess
            Dim prmtersTable As ClsParameterView
            prmtersTable = prmtersAcces._Search_View_License(prmtersinfo, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)

            ' Two signer groups, One and Two, get region defaults. The license row can then
            ' override them through the NameOne to PostTwo columns.
            Dim Name_MsMisarel1 As String = ClsGlobal._Set_Parameter(Parameter._Form580_NameOne, CType(Mantageh, _Manategh))
            Dim Family_MsMisarel1 As String = ClsGlobal._Set_Parameter(Parameter._Form580_FamilyOne, CType(Mantageh, _Manategh))
            Dim Post_MsMisarel1 As String = ClsGlobal._Set_Parameter(Parameter._Form580_PostOne, CType(Mantageh, _Manategh))

            Dim Name_MSAcount As String = ClsGlobal._Set_Parameter(Parameter._Form580_NameTwo, CType(Mantageh, _Manategh))
            Dim Family_MSAcount As String = ClsGlobal._Set_Parameter(Parameter._Form580_FamilyTwo, CType(Mantageh, _Manategh))
            Dim Post_MsAcount As String = ClsGlobal._Set_Parameter(Parameter._Form580_PostTwo, CType(Mantageh, _Manategh))


            ' As in the first method, overrides apply only for exactly one license row and only
            ' for non-DBNull columns.
            If prmtersTable.Rows.Count = 1 Then

                Name_MsMisarel1 = IIf(IsDBNull(prmtersTable.Rows(0)("NameOne")), Name_MsMisarel1, prmtersTable.Rows(0)("NameOne"))
                Family_MsMisarel1 = IIf(IsDBNull(prmtersTable.Rows(0)("FamilyOne")), Family_MsMisarel1, prmtersTable.Rows(0)("FamilyOne"))
                Post_MsMisarel1 = IIf(IsDBNull(prmtersTable.Rows(0)("PostOne")), Post_MsMisarel1, prmtersTable.Rows(0)("PostOne"))

                Name_MSAcount = IIf(IsDBNull(prmtersTable.Rows(0)("NameTwo")), Name_MSAcount, prmtersTable.Rows(0)("NameTwo"))
                Family_MSAcount = IIf(IsDBNull(prmtersTable.Rows(0)("FamilyTwo")), Family_MSAcount, prmtersTable.Rows(0)("FamilyTwo"))
                Post_MsAcount = IIf(IsDBNull(prmtersTable.Rows(0)("PostTwo")), Post_MsAcount, prmtersTable.Rows(0)("PostTwo"))

            End If

            RptForm580.SetParameterValue(_NamePostMisarel, Post_MsMisarel1)
            RptForm580.SetParameterValue(_NameMsMisarel, Name_MsMisarel1 + " " + Family_MsMisarel1)

            ' The second signer group fills the hesab post and name parameters, joined by a space.
            RptForm580.SetParameterValue(_NamePosthesab, Post_MsAcount)
            RptForm580.SetParameterValue(_NameMshesab, Name_MSAcount + " " + Family_MSAcount)
            RptForm580.SetParameterValue(_NameDastgah, ClsGlobal._Set_Parameter(Parameter._Dastgah, CType(Mantageh, _Manategh)))
            RptForm580.SetParameterValue(_NameCDastgah, IIf(Mantageh >= 3500 And Mantageh < 3600, "12", "") + ClsGlobal._Set_Parameter(Parameter._CodeDastgah, CType(Mantageh, _Manategh)))
            FrmPrint.CrsViw.ReportSource = RptForm580

            FrmPrint.ShowDialog()
            ' Close and Dispose run only on the normal path; after an exception, the Catch shows
            ' the message and only the timer is restarted.
            RptForm580.Close()
            FrmPrint.Dispose()

        Catch ex As Exception
            Dim _Msg As String = ex.Message

            If _Msg = "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception." Then
                MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical, "")
            Else
                MsgBox(_Msg, MsgBoxStyle.Critical, "")
            End If
        Finally
            Tmr_CheckDate.Start()
        End Try

    End Sub


    ''' <summary>
    ''' Fetches detail, header-link and RizKosor views for the keys, then shows two reports one
    ''' after the other in the same FrmPrint. RptRizKosor comes first; RptFiveAndOne appears only
    ''' after the user closes the first dialog.
    ''' </summary>
    Public Sub _Print_Form_Five_One_VaghfeKhedmati(ByVal _lst As List(Of Long))
        Try
            Tmr_CheckDate.Stop()
            Dim ObjInfoDetailFormFiveOneView As New ClsTbDetailFormFiveOneView.InfoTable
            Dim AcessDetailFormFiveOne As New ClsTbDetailFormFiveOneAccess
            Dim DetailFormFiveOne As ClsTbDetailFormFiveOneView
            DetailFormFiveOne = AcessDetailFormFiveOne._Search_ClsTbDetailFormFiveOneView(ObjInfoDetailFormFiveOneView, _lst)

            Dim FormFiveOneInfoView As New ClsTbConnect_HeaderFormFiveOne_HokmsView.InfoTable
            Dim AcessConnect_HeaderFormFiveOne As New ClsTbConnect_HeaderFormFiveOne_HokmsAccess
            Dim Connect_HeaderFormFiveOne As ClsTbConnect_HeaderFormFiveOne_HokmsView
            Connect_HeaderFormFiveOne = AcessConnect_HeaderFormFiveOne.Search_ClsTbConnect_HeaderFormFiveOne_HokmsView(FormFiveOneInfoView, _lst, True)

            Dim ObjInfoRizKosor As New ClsTbRizKosorView.InfoTable
            Dim AcessRizKosor As New ClsTbRizKosorAccess
            Dim objRizKosor As ClsTbRizKosorView
            objRizKosor = AcessRizKosor.Search_ClsTbRizKosorView(ObjInfoRizKosor, _lst, True)

            ' Prepares objRizKosor together with the header-link view; it must run before
            ' objRizKosor is bound as RptTemps' data source. DetailFormFiveOne is not passed here.
            _Intialize_TbRizKosorData(Connect_HeaderFormFiveOne, objRizKosor)

            Dim FrmPrint As New FrmPrint
            Dim Rpt As RptFiveAndOne
            Dim RptTemps As New RptRizKosor()

            RptTemps.SetDataSource(objRizKosor)
            ' The device name uses _CurrentMantaghe directly. There is no 1199 resolution and no
            ' license lookup in this method.
            RptTemps.SetParameterValue(_NameDastgah, ClsGlobal._Set_Parameter(Parameter._Dastgah, _CurrentMantaghe))

            FrmPrint.CrsViw.ReportSource = RptTemps
            FrmPrint.ShowDialog()

            Rpt = New RptFiveAndOne()
            Rpt.SetDataSource(DetailFormFiveOne)
            Rpt.SetParameterValue(_NameDastgah, ClsGlobal._Set_Parameter(Parameter._Dastgah, _CurrentMantaghe))
            ' Reuses the same viewer form by swapping its ReportSource. The second ShowDialog
            ' blocks until the user closes it.
            FrmPrint.CrsViw.ReportSource = Rpt
            FrmPrint.ShowDialog()
            ' Both documents are closed only after the second dialog closes, so RptTemps stays
            ' open while the second report is viewed.
            RptTemps.Close()
            Rpt.Close()
            FrmPrint.Dispose()

        Catch ex As Exception
            Dim _Msg As String = ex.Message
            If _Msg = "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception." Then
                MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical, "")
            Else
                MsgBox(_Msg, MsgBoxStyle.Critical, "")
            End If
        Finally
            Tmr_CheckDate.Start()
        End Try
    End Sub


End Class
