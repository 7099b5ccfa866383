' Drives a personnel registration form that sends data to an external web site shown in the
' WbrMain browser. On load, it reads up to four payment-code parameters; if all of them are zero,
' it refuses to continue and closes the form. Otherwise it loads the personnel data, matches
' free-text fields to lookup tables and moves the browser toward the right page. BtnLevel_Click
' switches between the personnel-selection tab and the registration tabs, and it resets the shared
' counters, click flags and level state before each run. The grid handlers keep the grids
' read-only and replace GrdInfoPrs filtering with a custom condition.
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports System.ComponentModel

Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form


#Region "Method"
    ''' <summary>
    ''' Runs when the form opens and decides whether the form can be used at all, based on stored
    ''' payment-code parameters for the current user.
    ''' </summary>
    Private Sub Frm580ForInsertSite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ObjInfoTable As New ClsParameter.InfoTable
        ObjInfoTable._Selection = ClsParameter._Selection._Calrorio_CodeSayerForRegister
        ObjInfoTable._Id_TbUser = ClsGlobal._CurrentUser
        Dim DvUser As New DataView
        ' The search returns rows whose Value_TbPara column feeds _CodePardakht_1 to
        ' _CodePardakht_4 in row order.
        DvUser.Table = New ClsParameterAccess()._Search(ObjInfoTable, ClsGlobal._TypeDataBase.None, "")
        ' Only as many codes as there are rows are assigned, and a DBNull value becomes 0. With
        ' two rows, _CodePardakht_3 and _CodePardakht_4 keep whatever values they held before, and
        ' with zero or more than four rows none of them is set here.
        If DvUser.Count = 4 Then
            _CodePardakht_1 = IIf(IsDBNull(DvUser.Item(0)("Value_TbPara")), 0, DvUser.Item(0)("Value_TbPara"))
            _CodePardakht_2 = IIf(IsDBNull(DvUser.Item(1)("Value_TbPara")), 0, DvUser.Item(1)("Value_TbPara"))
            _CodePardakht_3 = IIf(IsDBNull(DvUser.Item(2)("Value_TbPara")), 0, DvUser.Item(2)("Value_TbPara"))
            _CodePardakht_4 = IIf(IsDBNull(DvUser.Item(3)("Value_TbPara")), 0, DvUser.Item(3)("Value_TbPara"))
        ElseIf DvUser.Count = 3 Then
            _CodePardakht_1 = IIf(IsDBNull(DvUser.Item(0)("Value_TbPara")), 0, DvUser.Item(0)("Value_TbPara"))
            _CodePardakht_2 = IIf(IsDBNull(DvUser.Item(1)("Value_TbPara")), 0, DvUser.Item(1)("Value_TbPara"))
            _CodePardakht_3 = IIf(IsDBNull(DvUser.Item(2)("Value_TbPara")), 0, DvUser.Item(2)("Value_TbPara"))
        ElseIf DvUser.Count = 2 Then
            _CodePardakht_1 = IIf(IsDBNull(DvUser.Item(0)("Value_TbPara")), 0, DvUser.Item(0)("Value_TbPara"))
            _CodePardakht_2 = IIf(IsDBNull(DvUser.Item(1)("Value_TbPara")), 0, DvUser.Item(1)("Value_TbPara"))
        ElseIf DvUser.Count = 1 Then
            _CodePardakht_1 = IIf(IsDBNull(DvUser.Item(0)("Value_TbPara")), 0, DvUser.Item(0)("Value_TbPara"))
        End If
        ' Because the tests are joined with Or, one non-zero code is enough to continue. If all
        ' four are zero, the Else branch shows an error and closes the form.
        If Not _CodePardakht_1 = 0 Or Not _CodePardakht_2 = 0 Or Not _CodePardakht_3 = 0 Or Not _CodePardakht_4 = 0 Then


            ' A selected value of 9999 is replaced by ClsGlobal._Manategh._Setad_MadaresGhir, and
            ' any other value is replaced by the current user's ClsGlobal._CurrentMantaghe.
            _MantagheSelectedPrs = IIf(_MantagheSelectedPrs = 9999, ClsGlobal._Manategh._Setad_MadaresGhir, ClsGlobal._CurrentMantaghe)
            ' _Register_For_Private chooses the loader, _LoadData or _LoadData_Prs.
            If _Register_For_Private Then
                _LoadData()
            Else
                _LoadData_Prs()
            End If


            ' If the site-side post combo has no selection but a post name was typed,
            ' FrmMain._Match_Item_By_Calrorio finds a matching post. The inner call first resolves
            ' CmbRaste.Text against the rasteh table, and that result narrows the post match
            ' through Rasteh_TbXPost. The outer result becomes the combo text.
            If IsNothing(CmbCodePostCalrorio.SelectedValue) And Not CmbNamePost.Text = String.Empty Then
                CmbCodePostCalrorio.Text = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, ClsGlobal._TypeDataBase.None, ""), "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1), CmbCodePost.SelectedValue)
            End If

            ' The three matches that follow have the same shape: a combo with no selection plus a
            ' non-empty text box leads to a lookup against the full lookup table, keyed by the
            ' text and ID column names given.
            If IsNothing(CmbReshteMadrakCalrorio.SelectedValue) And Not TxtReshteMadrak.Text = String.Empty Then
                FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._ReshtehMadrakTasili, "Text_TbXEduField", "ID_TbXEduField", TxtReshteMadrak.Text, New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
            End If

            If IsNothing(CmbMadrakCalrorio.SelectedValue) And Not TxtMadrak.Text.Length = 0 Then
                FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._MadrakTasili, "Text_TbXMadrak", "ID_TbXMadrak", TxtMadrak.Text, New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(New ClsTbXMadrakData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
            End If

            If IsNothing(Cmb_Calrorio_CodeMsodor.SelectedValue) And Not TxtMsodor.Text.Length = 0 Then
                FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._City, "TeXt_TbXCity", "ID_TbXCity", TxtMsodor.Text, New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
            End If


            ' The browser is sent to the login page when nothing has loaded yet or the loaded page
            ' has no title. It is left where it is otherwise.
            If IsNothing(WbrMain.Document) Then
                WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
            Else
                If IsNothing(WbrMain.Document.Title) Then
                    WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
                Else
                    Dim DocTitle As String = WbrMain.Document.Title.ToLower
                    Dim TitleForCheck As String = ClsGlobal._FixFarsi_For_Calrorio(DocTitle).Trim
                    ' Both the page title and the expected text go through _FixFarsi_For_Calrorio, so
                    ' they are compared in the same form.
                    If TitleForCheck = ClsGlobal._FixFarsi_For_Calrorio("فرم شماره يک") Then
                        ' The element is checked for Nothing before InvokeMember, so a page whose
                        ' title matches but lacks the button does not throw.
                        If Not IsNothing(WbrMain.Document.GetElementById("btnBazIdInfo")) Then
                            WbrMain.Document.GetElementById("btnBazIdInfo").InvokeMember("Click")
                        End If
                    End If
                End If
            End If


            ' _Loaded is set only on the successful path, after data loading and browser setup
            ' have finished.
            _Cancel = False
            _Loaded = True
        Else
            MsgBox("شما باید ابتدا وضعیت آیتم های سایر پرداخت حقوق حکم های دو سال آخر سایت صندوق بازنشستگی را از طریق منوی تنظیمات و انتخاب گزینه تنظیمات نرم افزار(صفحه سایت صندوق بازنشستگی کشوری) یا ارتباط با سایت بازنشستگی تعیین نمایید", MsgBoxStyle.Critical, "")
            Me.Close()
        End If
    End Sub
#End Region

#Region "Event"
    ''' <summary>
    ''' One handler serves all five grids and cancels every cell edit, so the grids can only be
    ''' viewed.
    ''' </summary>
    Private Sub grdinfo_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles grdinfo.UpdatingCell, GrdInfoVares.UpdatingCell, GrdinfoThree.UpdatingCell, grdInfoOne.UpdatingCell, GrdinfoTwo.UpdatingCell
        e.Cancel = True
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The same button acts as a toggle. From the selection tab it starts registration for the
    ''' current row, and from the registration tabs it goes back to selection.
    ''' </summary>
    Private Sub BtnLevel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnLevel.Click
        ' A wait form that was disposed elsewhere is recreated before use, so Hide never runs on a
        ' disposed instance.
        If objFrmWait.IsDisposed Then
            objFrmWait = New FrmWait
        End If
        objFrmWait.Hide()
        ' The progress counters and flags are cleared on every click, so a new run, or a return to
        ' selection, never inherits counts from an earlier person.
        _InfoPrs = False
        _Count_MainInfoPrs = 0
        _Showed_InfoPrs = False
        _Showed_MainInfoPrs = False
        _Counter_Hokm = 0
        _Counter_One = 0
        _Counter_Two = 0
        _Counter_Three = 0
        _Counter_Four = 0
        _Counter_Vares = 0
        _Cancel = False

        ' The click flags record which site buttons (ok, edit, delete for each section) have been
        ' pressed. They are all cleared here so the next pass starts with none pressed.
        _Click_btnOkHokm = False
        _Click_BtnEdit_Hokm = False
        _Click_BtnDelete_Hokm = False
        _Click_btn36Ok = False
        _Click_BtnEdit_36 = False
        _Click_BtnDelete_36 = False
        _Click_btn37Ok = False
        _Click_BtnEdit_37 = False
        _Click_BtnDelete_37 = False
        _Click_btn38Ok = False
        _Click_BtnEdit_38 = False
        _Click_BtnDelete_38 = False
        _Click_btn39Ok = False
        _Click_BtnEdit_39 = False
        _Click_BtnDelete_39 = False
        _Click_btnVaresOk = False
        _Click_BtnEdit_Vares = False
        _Click_BtnDelete_Vares = False


        ' All three level trackers start at _Level._None.
        _Current_Level = _Level._None
        _Previous_Level = _Level._None
        _Current_Level_by_Proccess = _Level._None
        ' The tab name and each Case literal are both lowercased, so the match ignores case.
        Select Case TbMain.SelectedTab.Name.ToLower
            Case "TbpSelectPrs".ToLower
                ' Without a current row, or without an ID_ClsPrintAllForm value, _Nserial is set
                ' to -1 and the tabs stay as they are.
                If Not IsDBNull(GrdInfoPrs.CurrentRow) And Not IsNothing(GrdInfoPrs.CurrentRow) Then
                    Dim DtEjra As String = String.Empty
                    If Not IsDBNull(GrdInfoPrs.CurrentRow.Cells("dtEjra").Value) And Not IsNothing(GrdInfoPrs.CurrentRow.Cells("dtEjra").Value) Then
                        DtEjra = CType(GrdInfoPrs.CurrentRow.Cells("dtEjra").Value, String)
                    End If

                    ' The execution date must be present, in a year no later than the current one,
                    ' and within the allowed day window.
                    If DtEjra = "" Then
                        MessageBox.Show("تاریخ اجرای درخواست نا معتبر می باشد", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                    ElseIf DtEjra.Substring(0, 4) > ClsGlobal._CurrentDate.Substring(0, 4) Then
                        MessageBox.Show(" با توجه به تاریخ جاری نرم افزار شما فقط قادر به ثبت اطلاعات فرم های با تاریخ اجرای حداکثر تا سال " & ClsGlobal._CurrentDate.Substring(0, 4) & " می باشید ", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                    ElseIf DtEjra.Substring(0, 4) = ClsGlobal._CurrentDate.Substring(0, 4) And (DtEjra.Substring(5, 2) * 30) + IIf(DtEjra.Substring(5, 2) < 7 And DtEjra.Substring(8, 2) = 31, 30, DtEjra.Substring(8, 2)) - ((ClsGlobal._CurrentDate.Substring(5, 2)) * 30) - IIf(ClsGlobal._CurrentDate.Substring(5, 2) < 7 And ClsGlobal._CurrentDate.Substring(8, 2) = 31, 30, ClsGlobal._CurrentDate.Substring(8, 2)) > ClsGlobal._Max_Days_To_Register_From_CurrentDays Then
                        ' The limit shown is the current month plus 4, padded to two digits and
                        ' carried into the next year past month 12, with day 31 shown as 30. For
                        ' example, current 1402/05/31 displays 1402/09/30 and 1402/10/05 1403/02/05.
                        MessageBox.Show(" در سایت بازنشستگی امکان ثبت اطلاعات احکام و سوابق تا چهار ماه پس از تاریخ " & ClsGlobal._CurrentDate & _
                                    " وجود دارد " & vbCr & _
                                    " شما تنها قادر خواهید بود فرم هایی که تاریخ بازنشستگی آنها حداکثر تا  " & _
                                    (CInt(ClsGlobal._CurrentDate.Substring(0, 4)) + (CInt(ClsGlobal._CurrentDate.Substring(5, 2)) + 3) \ 12).ToString & "/" & IIf(((CInt(ClsGlobal._CurrentDate.Substring(5, 2)) + 3) Mod 12) + 1 < 10, "0", "") & (((CInt(ClsGlobal._CurrentDate.Substring(5, 2)) + 3) Mod 12) + 1).ToString & "/" & IIf(ClsGlobal._CurrentDate.Substring(8, 2) = 31, "30", ClsGlobal._CurrentDate.Substring(8, 2)) & _
                                   " می باشد را ثبت نمایید ", "خطا", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)

                    Else
                        ' Only a row with a form ID can start registration.
                        If Not IsDBNull(GrdInfoPrs.CurrentRow.Cells("ID_ClsPrintAllForm").Value) And Not IsNothing(GrdInfoPrs.CurrentRow.Cells("ID_ClsPrintAllForm").Value) Then
                            _Nserial = GrdInfoPrs.CurrentRow.Cells("ID_ClsPrintAllForm").Value
                            _Nserial_Prs = CType(GrdInfoPrs.CurrentRow.Cells("ID_TbPrs").Value, Long)
                            If Not IsDBNull(GrdInfoPrs.CurrentRow.Cells("dtEjra").Value) And Not IsNothing(GrdInfoPrs.CurrentRow.Cells("dtEjra").Value) Then
                                Dim DtEjraCalrorio As String = GrdInfoPrs.CurrentRow.Cells("dtEjra").Text
                                ' A six-character date text is treated as having a two-digit year,
                                ' and "13" is put in front of it. Otherwise the three parts are
                                ' joined unchanged. In both cases the result has no separators.
                                If DtEjraCalrorio.Length = 6 Then
                                    DtEjra = "13" & DtEjraCalrorio.Split(ClsGlobal._Dt_Seplator)(0) & DtEjraCalrorio.Split(ClsGlobal._Dt_Seplator)(1) & DtEjraCalrorio.Split(ClsGlobal._Dt_Seplator)(2)
                                Else
                                    DtEjra = DtEjraCalrorio.Split(ClsGlobal._Dt_Seplator)(0) & DtEjraCalrorio.Split(ClsGlobal._Dt_Seplator)(1) & DtEjraCalrorio.Split(ClsGlobal._Dt_Seplator)(2)
                                End If
                            End If
                            ' _DtEjra_Global is set before _LoadData is called. If the cell was
                            ' empty, the earlier separator form of DtEjra is what gets stored.
                            _DtEjra_Global = DtEjra
                            _LoadData()
                            ' The selection tab is hidden and the form tab is shown. The browser
                            ' tab is shown and selected only when _Register_Calrorio is set, and
                            ' the button caption changes to the "back" text.
                            TbpSelectPrs.TabVisible = False
                            TbpForm580.TabVisible = True
                            TbpCalrorio.TabVisible = _Register_Calrorio
                            TbpCalrorio.Selected = _Register_Calrorio
                            BtnLevel.Text = "برگشت به صفحه انتخاب پرسنل"
                            _Rest_Control()

                            ' Browser steering happens only when site registration is on and the
                            ' control has started at least one navigation.
                            If _Register_Calrorio And Not WbrMain.ReadyState = WebBrowserReadyState.Uninitialized Then
                                ' While a page is still loading, the title decides the next step.
                                ' No title sends the browser to the main page, the form-one title
                                ' clicks HyperLink3, and any other title sends it to the login
                                ' page.
                                If Not WbrMain.ReadyState = WebBrowserReadyState.Complete Then
                                    If IsNothing(WbrMain.Document.Title) Then
                                        WbrMain.Refresh()
                                        WbrMain.Navigate("https://www1.retirement.ir/Ahkamweb_n/Bazneshast/Main.aspx")
                                    Else
                                        Dim DocTitle As String = WbrMain.Document.Title.ToLower
                                        Dim TitleForCheck As String = ClsGlobal._FixFarsi_For_Calrorio(DocTitle).Trim
                                        If TitleForCheck = ClsGlobal._FixFarsi_For_Calrorio("فرم شماره يک") Then
                                            WbrMain.Refresh()
                                            WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")

                                        ElseIf IsNothing(WbrMain.Document.Title) Then
                                            WbrMain.Refresh()
                                            WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
                                        Else
                                            WbrMain.Refresh()
                                            WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
                                        End If

                                    End If
                                Else
                                    If IsNothing(WbrMain.Document.Title) Then
                                        WbrMain.Refresh()
                                        WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
                                    Else
                                        Dim DocTitle As String = WbrMain.Document.Title.ToLower
                                        Dim TitleForCheck As String = ClsGlobal._FixFarsi_For_Calrorio(DocTitle).Trim
                                        ' On a completed page, a login-titled page or any page
                                        ' with ContentPlaceHolder1_btnEdit gets its national-code
                                        ' box filled from TxtCmeli when empty, and the edit button
                                        ' is then clicked. An existing value in the box is never
                                        ' overwritten.
                                        If TitleForCheck = ClsGlobal._FixFarsi_For_Calrorio("ورود") Or Not IsNothing(WbrMain.Document.GetElementById("ContentPlaceHolder1_btnEdit")) Then
                                            If Not IsNothing(WbrMain.Document.GetElementById("ContentPlaceHolder1_btnEdit")) Then
                                                If WbrMain.Document.GetElementById("ContentPlaceHolder1_txtNationalCode").GetAttribute("Value").ToString.Trim.Length = 0 Then
                                                    WbrMain.Document.GetElementById("ContentPlaceHolder1_txtNationalCode").SetAttribute("Value", TxtCmeli.Text)
                                                End If
                                                WbrMain.Document.GetElementById("ContentPlaceHolder1_btnEdit").InvokeMember("click")
                                            End If
                                        Else
                                            TitleForCheck = ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim
                                            ' The remaining completed pages are handled as
                                            ' follows. The form-one page triggers btnBazIdInfo.
                                            ' Browser error titles and the data-collection page
                                            ' title send the browser back to login. Anything else
                                            ' is only refreshed.
                                            If TitleForCheck = ClsGlobal._FixFarsi_For_Calrorio("فرم شماره يک") Then
                                                If Not IsNothing(WbrMain.Document.GetElementById("btnBazIdInfo")) Then
                                                    WbrMain.Document.GetElementById("btnBazIdInfo").InvokeMember("Click")
                                                End If
                                            ElseIf WbrMain.Document.Title.ToLower = "Navigation Canceled".ToLower() Or WbrMain.Document.Title.ToLower = "Can’t reach this page".ToLower() Then
                                                WbrMain.Refresh()
                                                WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
                                            ElseIf ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = ClsGlobal._FixFarsi_For_Calrorio("جمع آوری اطلاعات برقراری حقوق") Then
                                                WbrMain.Refresh()
                                                WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
                                            Else
                                                WbrMain.Refresh()
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        Else
                            _Nserial = -1
                        End If
                    End If
                Else
                    _Nserial = -1
                End If
            ' Returning from either registration tab stops TmrMain, clears _Cancel and
            ' _record_TbOne_Without_Erfaghi, shows only the selection tab and restores the start
            ' caption.
            Case "TbpForm580".ToLower, "TbpCalrorio".ToLower

                TmrMain.Stop()
                _Cancel = False
                TbpSelectPrs.TabVisible = True
                TbpForm580.TabVisible = False
                TbpCalrorio.TabVisible = False
                TbpSelectPrs.Selected = True
                _record_TbOne_Without_Erfaghi = 0
                BtnLevel.Text = "شروع فرآیند ثبت اطلاعات پرسنل انتخاب شده"
                ' WbrRenneto is navigated again only if its license page was loaded earlier. Both
                ' branches of the IIf give the same address.
                If _Loaded_page_License Then
                    WbrRenneto.Navigate(IIf(ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test, "https://vendor.example/Mojavez", "https://vendor.example/Mojavez"))
                End If

        End Select
    End Sub
    ''' <summary>
    ''' This handler replaces the grid's built-in filtering. Each non-empty filter cell, whether a
    ''' text box or a combo, adds a Contains condition on its column, with the value passed through
    ''' ClsGlobal._FixFarsi.
    ''' </summary>
    Private Sub GrdInfoPrs_ApplyingFilter(ByVal sender As Object, ByVal e As CancelEventArgs) Handles GrdInfoPrs.ApplyingFilter
        Dim GridExCondition As New GridEXFilterCondition
        Dim GridExCondition1 As New GridEXFilterCondition
        Dim AndCondition As New GridEXFilterCondition
        For Each Col As GridEXColumn In GrdInfoPrs.RootTable.Columns
            If Not IsNothing(GrdInfoPrs.FilterRow.Cells(Col).Value) And Not IsDBNull(GrdInfoPrs.FilterRow.Cells(Col).Value) Then
                Select Case Col.FilterEditType
                    Case Is = Janus.Windows.GridEX.FilterEditType.TextBox
                        GridExCondition1 = New GridEXFilterCondition(Col, ConditionOperator.Contains, ClsGlobal._FixFarsi(GrdInfoPrs.FilterRow.Cells(Col).Text), GrdInfoPrs.FilterRow.Cells(Col).Text)
                        ' The first condition is added with And and every later one with Or. A row
                        ' therefore passes when any filled column matches, so filters "ali" in one
                        ' column and "12" in another show rows containing either value.
                        If AndCondition.Conditions.Count = 0 Then
                            AndCondition.AddCondition(LogicalOperator.And, GridExCondition1)
                        Else
                            AndCondition.AddCondition(LogicalOperator.Or, GridExCondition1)
                        End If
                    Case Is = Janus.Windows.GridEX.FilterEditType.Combo
                        GridExCondition1 = New GridEXFilterCondition(Col, ConditionOperator.Contains, ClsGlobal._FixFarsi(GrdInfoPrs.FilterRow.Cells(Col).Text), GrdInfoPrs.FilterRow.Cells(Col).Text)
                        If AndCondition.Conditions.Count = 0 Then
                            AndCondition.AddCondition(LogicalOperator.And, GridExCondition1)
                        Else
                            AndCondition.AddCondition(LogicalOperator.Or, GridExCondition1)
                        End If
                End Select
            End If
        Next
        GrdInfoPrs.RootTable.FilterCondition = AndCondition
        ' Cancelling the event stops the grid from applying its own filter on top of the condition
        ' set above.
        e.Cancel = True
    End Sub

#End Region


End Class
