Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO
Imports System.IO.Directory
Imports System.Data.SqlServerCe

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    Private Sub WbrDateTime_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WbrDateTime.DocumentCompleted

        If WbrDateTime.ReadyState = WebBrowserReadyState.Complete Then
            Dim _position As Integer
            Dim _SubStr_Start As String = "<li  class=" + Chr(34).ToString + "date-11" + Chr(34).ToString + ">".ToLower
            Dim _Temp_String As String = WbrDateTime.DocumentText.ToLower
            _position = InStr(_Temp_String, _SubStr_Start)
            If _position <> 0 Then
                _Temp_String = _Temp_String.Remove(0, _position + _SubStr_Start.Length - 1)
                Dim _SubStr_End As String = "</li>".ToLower
                _position = InStr(_Temp_String, _SubStr_End)
                If _position <> 0 Then
                    _Temp_String = _Temp_String.Remove(_position - 1, _Temp_String.Length - _position + 1)

                    _Temp_String = _FixFarsiNumber_To_English(_Temp_String.Replace("&nbsp;", "")).Replace("⁄", _Dt_Seplator)
                    Dim _Month As Integer = 0
                    Dim _Day As Integer = 0
                    If IsDate(_Temp_String) Then
                        _Month = CDate(_Temp_String).Month
                        _Day = CDate(_Temp_String).Day
                        _Date_Current_From_Web = CDate(_Temp_String).Year.ToString + _Dt_Seplator + IIf(_Day < 10, "0", "") + _Day.ToString + _Dt_Seplator + IIf(_Month < 10, "0", "") + _Month.ToString
                        _CurrentDate = _Date_Current_From_Web
                    Else
                        If _Temp_String.Split(_Dt_Seplator).Length = 3 Then

                            If IsNumeric(_Temp_String.Split(_Dt_Seplator)(0)) And IsNumeric(_Temp_String.Split(_Dt_Seplator)(1)) And IsNumeric(_Temp_String.Split(_Dt_Seplator)(2)) Then

                                _Date_Current_From_Web = _Temp_String.Split(_Dt_Seplator)(2)
                                _Date_Current_From_Web += _Dt_Seplator + IIf(_Temp_String.Split(_Dt_Seplator)(1) < 10, "0", "") + _Temp_String.Split(_Dt_Seplator)(1)
                                _Date_Current_From_Web += _Dt_Seplator + IIf(_Temp_String.Split(_Dt_Seplator)(0) < 10, "0", "") + _Temp_String.Split(_Dt_Seplator)(0)
                                _CurrentDate = _Date_Current_From_Web

                            Else
                                _Date_Current_From_Web = "0"
                            End If
                        Else
                            _Date_Current_From_Web = "0"
                        End If

                    End If

                Else
                    _Date_Current_From_Web = "0"
                End If
            Else
                _Date_Current_From_Web = "0"
            End If
        Else
            _Date_Current_From_Web = "0"
        End If

        If _Date_Current_From_Web <> "0" Then
            stbMain.Panels("StbIDate").Text = _Get_String_Days(My.Computer.Clock.LocalTime.DayOfWeek) + " مورخ " + _CurrentDate.Substring(0, 4) + _Dt_Seplator + IIf(_CurrentDate.Substring(5, 2).Length = 1, "0" + _CurrentDate.Substring(5, 2), _CurrentDate.Substring(5, 2)) + _Dt_Seplator + IIf(_CurrentDate.Substring(8, 2).Length = 1, "0" + _CurrentDate.Substring(8, 2), _CurrentDate.Substring(8, 2))

        Else
            _CurrentDate = _Set_String_PersianDate()
        End If
    End Sub

    Private Sub TmrCheckUpdateSoftware_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrCheckUpdateSoftware.Tick
        If _Loaded_Type_WebPage = _Type_WebPage._None Then
            If _Current_Type_WebPage = _Type_WebPage._BlogSky Then
                _Current_Type_WebPage = _Type_WebPage._Kgsoftir
                WbrUpdateSoftware.Url = New Uri("http://license-site.example/Mojavez/")
            ElseIf _Current_Type_WebPage = _Type_WebPage._Kgsoftir Then
                _Current_Type_WebPage = _Type_WebPage._BlogSky
                WbrUpdateSoftware.Url = New Uri("https://license-blog.example/mojavez")
            End If
        Else

            If _Current_Type_WebPage = _Type_WebPage._BlogSky Then
                WbrUpdateSoftware.Url = New Uri("https://license-blog.example/mojavez")
            ElseIf _Current_Type_WebPage = _Type_WebPage._Blogix Then
                WbrUpdateSoftware.Url = New Uri("https://license-pages.example/page/mojavez")
            ElseIf _Current_Type_WebPage = _Type_WebPage._Kgsoftir Then
                WbrUpdateSoftware.Url = New Uri("http://license-site.example/Mojavez/")
            End If
        End If


    End Sub
    Private Sub WbrUpdateSoftware_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WbrUpdateSoftware.DocumentCompleted

        If Not IsNothing(WbrUpdateSoftware.Document) Then


            If _FixFarsi_For_Calrorio(WbrUpdateSoftware.Document.Title.ToLower).Trim = "Certificate Error: Navigation Blocked".ToLower Then
                WbrUpdateSoftware.ScriptErrorsSuppressed = False

            ElseIf _FixFarsi_For_Calrorio(WbrUpdateSoftware.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
            ElseIf _FixFarsi_For_Calrorio(WbrUpdateSoftware.Document.Title.ToLower).Trim = "Navigation Canceled".ToLower Then
            ElseIf _FixFarsi_For_Calrorio(WbrUpdateSoftware.Document.Title.ToLower).Trim = "HTTPS Error: Content Blocked".ToLower Then
            ElseIf (WbrUpdateSoftware.ReadyState = WebBrowserReadyState.Complete And _FixFarsi_For_Calrorio(WbrUpdateSoftware.DocumentText.ToLower).Trim = "") Or _FixFarsi_For_Calrorio(WbrUpdateSoftware.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then


            Else

                If WbrUpdateSoftware.Url.OriginalString.ToLower.Contains("https://license-blog.example".ToLower) Then

                    If Not IsNothing(WbrUpdateSoftware.Document) Then


                        If Not IsNothing(WbrUpdateSoftware.Document.GetElementById("TbLicenseKey")) Then


                            _Loaded_Type_WebPage = _Type_WebPage._BlogSky


                            FrmConnectLicense._Return_Check_License_Online(WbrUpdateSoftware, _Type_File_Recieve_From_Site._License, _Type_WebPage._BlogSky)

                        ElseIf Not IsNothing(WbrUpdateSoftware.Document.GetElementById("bs-input-page-password")) Then


                            WbrUpdateSoftware.Document.GetElementById("bs-input-page-password").SetAttribute("Value", "PAGE_PASSWORD_PLACEHOLDER")

                            Dim hec As HtmlElementCollection = WbrUpdateSoftware.Document.All
                            Dim _Stop_While As Boolean = False
                            Dim i As Integer = 0
                            While Not i = hec.Count And Not _Stop_While
                                Dim he As HtmlElement = hec(i)
                                If Not IsNothing(he.GetAttribute("value")) And Not IsNothing(he.GetAttribute("type")) Then
                                    If he.GetAttribute("value") = "ارسال" And he.GetAttribute("type") = "submit" And he.TagName.ToLower = "input" Then
                                        he.InvokeMember("click")
                                        _Stop_While = True
                                    End If
                                End If
                                i = i + 1
                            End While
                        End If
                    Else
                        If _Current_Type_WebPage = _Type_WebPage._BlogSky Then
                            _Current_Type_WebPage = _Type_WebPage._Kgsoftir
                            WbrUpdateSoftware.Url = New Uri("http://license-site.example/Mojavez/")
                        ElseIf _Current_Type_WebPage = _Type_WebPage._Kgsoftir Then
                            _Current_Type_WebPage = _Type_WebPage._BlogSky
                            WbrUpdateSoftware.Url = New Uri("https://license-blog.example/mojavez")
                        End If
                    End If
                ElseIf WbrUpdateSoftware.Url.OriginalString.ToLower.Contains("https://license-pages.example".ToLower) Then
                    If Not IsNothing(WbrUpdateSoftware.Document) Then


                        If Not IsNothing(WbrUpdateSoftware.Document.GetElementById("TbLicenseKey")) Then


                            _Loaded_Type_WebPage = _Type_WebPage._Blogix


                            FrmConnectLicense._Return_Check_License_Online(WbrUpdateSoftware, _Type_File_Recieve_From_Site._License, _Type_WebPage._Blogix)
                        ElseIf Not IsNothing(WbrUpdateSoftware.Document.GetElementById("password")) Then

                            WbrUpdateSoftware.Document.GetElementById("password").SetAttribute("Value", "PAGE_PASSWORD_PLACEHOLDER")

                            Dim hec As HtmlElementCollection = WbrUpdateSoftware.Document.All
                            Dim _Stop_While As Boolean = False
                            Dim i As Integer = 0
                            While Not i = hec.Count And Not _Stop_While
                                Dim he As HtmlElement = hec(i)
                                If Not IsNothing(he.GetAttribute("value")) And Not IsNothing(he.GetAttribute("type")) Then
                                    If he.GetAttribute("value") = "ارسال" And he.GetAttribute("type") = "submit" And he.TagName.ToLower = "input" Then
                                        he.InvokeMember("click")
                                        _Stop_While = True
                                    End If
                                End If
                                i = i + 1
                            End While
                        End If
                    Else
                        If _Current_Type_WebPage = _Type_WebPage._BlogSky Then
                            _Current_Type_WebPage = _Type_WebPage._Kgsoftir
                            WbrUpdateSoftware.Url = New Uri("http://license-site.example/Mojavez/")
                        ElseIf _Current_Type_WebPage = _Type_WebPage._Kgsoftir Then
                            _Current_Type_WebPage = _Type_WebPage._BlogSky
                            WbrUpdateSoftware.Url = New Uri("https://license-blog.example/mojavez")
                        End If
                    End If

                ElseIf WbrUpdateSoftware.Url.OriginalString.ToLower.Contains("http://license-site.example".ToLower) Then
                    If Not IsNothing(WbrUpdateSoftware.Document) Then


                        If Not IsNothing(WbrUpdateSoftware.Document.GetElementById("TbLicenseKey")) Then


                            _Loaded_Type_WebPage = _Type_WebPage._Kgsoftir


                            FrmConnectLicense._Return_Check_License_Online(WbrUpdateSoftware, _Type_File_Recieve_From_Site._License, _Type_WebPage._Kgsoftir)

                        ElseIf Not IsNothing(WbrUpdateSoftware.Document.GetElementById("pwbox-20")) Then

                            WbrUpdateSoftware.Document.GetElementById("pwbox-20").SetAttribute("Value", "PAGE_PASSWORD_PLACEHOLDER")

                            Dim hec As HtmlElementCollection = WbrUpdateSoftware.Document.All
                            Dim _Stop_While As Boolean = False
                            Dim i As Integer = 0
                            While Not i = hec.Count And Not _Stop_While
                                Dim he As HtmlElement = hec(i)
                                If Not IsNothing(he.GetAttribute("value")) And Not IsNothing(he.GetAttribute("type")) Then
                                    If he.GetAttribute("value") = "ورود رمز" And he.GetAttribute("name") = "Submit" And he.TagName.ToLower = "input" Then
                                        he.InvokeMember("click")
                                        _Stop_While = True
                                    End If
                                End If
                                i = i + 1
                            End While

                        End If
                    Else
                        If _Current_Type_WebPage = _Type_WebPage._BlogSky Then
                            _Current_Type_WebPage = _Type_WebPage._Kgsoftir
                            WbrUpdateSoftware.Url = New Uri("http://license-site.example/Mojavez/")
                        ElseIf _Current_Type_WebPage = _Type_WebPage._Kgsoftir Then
                            _Current_Type_WebPage = _Type_WebPage._BlogSky
                            WbrUpdateSoftware.Url = New Uri("https://license-blog.example/mojavez")
                        End If
                    End If

                Else
                    _Loaded_Type_WebPage = _Type_WebPage._None

                End If
            End If

        End If

    End Sub

    Private Sub BtnRegisterCalrorio_PlanC_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnRegisterCalrorio_PlanC.Click
    End Sub

    Private Sub BtnRecieveInfoModiran_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnUpdateInfoModiran.Click
        Dim newForm As New FrmConnectLicense
        If _Loaded_Type_WebPage = _Type_WebPage._None Then
            If _Current_Type_WebPage = _Type_WebPage._BlogSky Then
                _Current_Type_WebPage = _Type_WebPage._Kgsoftir
                WbrUpdateSoftware.Url = New Uri("http://license-site.example/infoModiran")
            ElseIf _Current_Type_WebPage = _Type_WebPage._Kgsoftir Then
                _Current_Type_WebPage = _Type_WebPage._BlogSky
                WbrUpdateSoftware.Url = New Uri("https://license-blog.example/infoModiran")
            End If
        Else

            If _Current_Type_WebPage = _Type_WebPage._BlogSky Then
                WbrUpdateSoftware.Url = New Uri("https://license-blog.example/infoModiran")
            ElseIf _Current_Type_WebPage = _Type_WebPage._Blogix Then
                WbrUpdateSoftware.Url = New Uri("https://license-pages.example/page/infoModiran")
            ElseIf _Current_Type_WebPage = _Type_WebPage._Kgsoftir Then
                WbrUpdateSoftware.Url = New Uri("http://license-site.example/infoModiran")
            End If
        End If
        newForm.Text = BtnUpdateInfoModiran.Text

        newForm.BtnOK.Visible = False
        newForm._var_Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._Modiran
        newForm.ShowDialog()
        newForm.Dispose()
    End Sub

    Private Sub BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_Nehzat_After_1402.Click
        _Print_All_Form_BedehiKosor(_Type_Calc_PadashPaianKhedmat.PadashPaianKhedmat_After_1402)

    End Sub
    Private Sub BtnPrintTajamoeiMoafiatAzKosor_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiMoafiatAzKosor.Click

        _Print_SelectedPrs(ClsPrintAllFormView.Selection.MoafiatAzKosor, True)

    End Sub
    Private Sub BtnPrintTajamoeiZakhireMorkhasi_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiZakhireMorkhasi.Click

        _Print_SelectedPrs(ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi, True, ClsParameter.Type_Khedmat.ZakhireMorkhasi)
    End Sub

    Private Sub BtnPrintTajamoeiPadashPaianKhedmat_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiPadashPaianKhedmat.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi, True, ClsParameter.Type_Khedmat.PadashPaianKhedmat)
    End Sub
    Private Sub BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiPadashPaianKhedmatVaZakhireMorkhasi_Both.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi, True, ClsParameter.Type_Khedmat.PadashPaianKhedmatVaZakhireMorkhasi)

    End Sub

    Private Sub BtnPrintTajamoeiFormAzKarOftadegi_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiFormAzKarOftadegi.Click

        _Print_SelectedPrs(ClsPrintAllFormView.Selection.FormAzKarOftadegi, True)
    End Sub
    Private Sub BtnPrintTajamoeiForms_History_Gangzade_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_History_Gangzade.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.History_Gangzade, True)
    End Sub
    Private Sub BtnPrintTajamoeiForms_History_FogholadeModiriat_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_History_FogholadeModiriat.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.History_FogholadeModiriat, True)
    End Sub
    Private Sub BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_ErfaghiEsarat.Click
        _Print_All_Form_BedehiKosor(_Type_Calc_PadashPaianKhedmat.ErfaghiEsarat)

    End Sub
    Private Sub BtnUpdateSoftware_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnUpdateSoftware.Click
        _CheckUpdateSoftware(True)

    End Sub

    Private Sub BtnUpdateReport_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnUpdateReport.Click
        Dim _Info_Find As New ClsParameter.InfoTable
        _Info_Find._Type_TbPara = ClsParameter.Type_TbPara.Tanzimat_Norm_Afzar_Masir_Poshe_Infolders
        _Info_Find._Id_TbUser = _CurrentUser
        With New ClsParameterAccess
            Dim _TempTbParameter As ClsParameter = ._Search(_Info_Find)
            If _TempTbParameter.Rows.Count = 1 Then
                Dim _Value As String = IIf(IsDBNull(_TempTbParameter.Rows(0)("Value_TbPara")), String.Empty, _TempTbParameter.Rows(0)("Value_TbPara"))
                If _Value.Trim = String.Empty Then
                    MsgBox(".ابتدا آدرس پوشه محل نصب سیستم پرسنلی پژوهش را که در تنظیمات نرم افرار وارد نمایید", MsgBoxStyle.Information, "")
                    Exit Sub
                Else

                    If Not System.IO.Directory.Exists(_TempTbParameter.Rows(0)("Value_TbPara")) Then
                        MsgBox(".آدرس پوشه محل نصب سیستم پرسنلی پژوهش را که در تنظیمات نرم افرار وارد نموده اید. نامعتبر می باشد", MsgBoxStyle.Information, "")
                        Exit Sub
                    End If
                    _CheckUpdateReport(_TempTbParameter.Rows(0)("Value_TbPara"))
                    Exit Sub

                End If

            Else


                MsgBox(".ابتدا آدرس پوشه محل نصب سیستم پرسنلی پژوهش را که در تنظیمات نرم افرار وارد نمایید", MsgBoxStyle.Information, "")
                Exit Sub

            End If


        End With


    End Sub

    Private Sub BtnHelp_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnHelp.Click
        FrmHelp.ShowDialog()

    End Sub


    Private Sub BtnPrintTajamoeiFormHazineSafar_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiFormHazineSafar.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.HazineSafar, True)

    End Sub

    Private Sub BtnReportPadashPaianKhedmat_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReportPadashPaianKhedmat.Click
        _Export_Prs(ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi_Export)
    End Sub

    Private Sub BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReport_MorkhasiBedoneHoghogh_KhishFarmaei.Click
        _Export_Prs(ClsPrintAllFormView.Selection.MorkhasiBedoneHoghoghKhishFarmaei_Export)
    End Sub

    Private Sub BtnReportForm580_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReportForm580.Click
        _Export_Prs(ClsPrintAllFormView.Selection.Form580_Export)

    End Sub

    Private Sub BtnReportVige_1400_1401_Click(sender As Object, e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReportVige_1400_1401.Click
        _Export_Prs(ClsPrintAllFormView.Selection.ReportVige_1400_1401)

    End Sub

End Class
