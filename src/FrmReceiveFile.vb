Imports System.ComponentModel
Public Class FrmReceiveFile
    Public _Str_AddressDownload1 As String = String.Empty
    Public _Str_AddressDownload2 As String = String.Empty
    Public _Received_Address_Form_Site As String = String.Empty
    Public _Select_Type_File_Received As ClsGlobal._Type_File_Received = ClsGlobal._Type_File_Received._Software
    Public _Var_DirectoryPath As String = String.Empty
    Private _Clicked_LinkDownload1 As Boolean = False
    Private _Clicked_LinkDownload2 As Boolean = False
    Private _Set_Adderss_One As Boolean = False
    Private _Set_Adderss_Two As Boolean = False
    Private _Counter As Integer = 0
    Public _Direct_From_Address As Boolean = False
    Public _Get_AddressDownload As String = String.Empty


    Public Function _Operate(ByVal _Var_Level As Int32) As System.Windows.Forms.DialogResult
        Dim _Var_Result As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.Retry
        If BgwMain.CancellationPending = False Then
            Select Case _Var_Level
                Case 0
                    Try
                        If System.IO.Directory.Exists(My.Application.Info.DirectoryPath & "\NewVersion") = False Then System.IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\NewVersion")
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            BgwMain.ReportProgress(_Var_Level + 1, "در حال دریافت نگارش جدید از سامانه")
                            _Var_Result = _Operate(_Var_Level + 1)
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            BgwMain.ReportProgress(_Var_Level + 1, "در حال دریافت فایل گزارش های آماده از سامانه")
                            _Var_Result = _Operate(_Var_Level + 1)
                        End If
                    Catch ex As Exception
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            BgwMain.ReportProgress(_Var_Level + 1, "عدم امکان ایجاد پوشه جهت دریافت نگارش")
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            BgwMain.ReportProgress(_Var_Level + 1, "عدم امکان ایجاد پوشه جهت دریافت گزارش های آماده")
                        End If
                        _Var_Result = Windows.Forms.DialogResult.Retry
                    End Try
                Case 1
                    Try
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\NewVersion\Misarel.zip") = True Then
                                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\NewVersion\Misarel.zip")
                            End If
                            BgwMain.ReportProgress(_Var_Level + 1, "در حال دریافت نگارش جدید از سامانه")
                            _Var_Result = _Operate(_Var_Level + 1)
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\NewVersion\Report.zip") = True Then
                                System.IO.File.Delete(My.Application.Info.DirectoryPath & "\NewVersion\Report.zip")
                            End If
                            BgwMain.ReportProgress(_Var_Level + 1, "در حال دریافت گزارش های آماده جدید از سامانه")
                            _Var_Result = _Operate(_Var_Level + 1)
                        End If
                    Catch ex As Exception
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            BgwMain.ReportProgress(_Var_Level + 1, "عدم امکان حذف نگارش دریافت شده قبل در پوشه دریافت نگارش")
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            BgwMain.ReportProgress(_Var_Level + 1, "عدم امکان حذف گزارش های آماده دریافت شده قبل در پوشه دریافت گزارش ها")
                        End If
                        _Var_Result = Windows.Forms.DialogResult.Retry
                    End Try
                Case 2
                    Try
                        If (_Str_AddressDownload1 = "" Or _Str_AddressDownload1 = String.Empty) AndAlso (_Str_AddressDownload2 = "" Or _Str_AddressDownload2 = String.Empty) Then
                            BgwMain.ReportProgress(_Var_Level + 1, "آدرس دریافت نگارش از سامانه فاقد مقدار می باشد")
                            _Var_Result = DialogResult.Retry
                        Else
                            Dim _Direct_Received As Boolean = True
                            Try
                                If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                                    My.Computer.Network.DownloadFile("http://updates.example/jame.jpg",
                                    My.Application.Info.DirectoryPath & "\NewVersion\Misarel.zip")
                                    BgwMain.ReportProgress(_Var_Level + 1, "بررسی نگارش دریافت شده")
                                    TmrMain.Stop()
                                    _Var_Result = _Operate(_Var_Level + 1)
                                ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                                    My.Computer.Network.DownloadFile("http://updates.example/report.jpg", My.Application.Info.DirectoryPath & "\NewVersion\Report.zip")
                                    BgwMain.ReportProgress(_Var_Level + 1, "بررسی گزارش های آماده دریافت شده")
                                    TmrMain.Stop()
                                    _Var_Result = _Operate(_Var_Level + 1)
                                End If
                            Catch ex As Exception
                                TmrMain.Start()
                                WbrMain.Url = New Uri("http://updates.example/update")
                                WbrMain.Navigate("http://updates.example/update")
                                _Direct_Received = False
                            End Try
                            If _Direct_Received = False Then
                                Do Until _Received_Address_Form_Site <> String.Empty Or BgwMain.CancellationPending = True

                                Loop
                                If _Received_Address_Form_Site = String.Empty Then
                                    BgwMain.ReportProgress(_Var_Level + 1, "عدم امکان برقراری ارتباط با سرور به روزرسانی " +
                                    IIf(_Select_Type_File_Received = ClsGlobal._Type_File_Received._Software, "نرم افزار", "گزارش ها"))
                                    _Var_Result = Windows.Forms.DialogResult.Retry
                                ElseIf BgwMain.CancellationPending = True Then
                                    BgwMain.ReportProgress(_Var_Level + 1, "انصراف کاربر")
                                    _Var_Result = Windows.Forms.DialogResult.Cancel
                                Else
                                    If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                                        My.Computer.Network.DownloadFile(_Received_Address_Form_Site, My.Application.Info.DirectoryPath & "\NewVersion\Misarel.zip")
                                        BgwMain.ReportProgress(_Var_Level + 1, "بررسی نگارش دریافت شده")
                                        _Var_Result = _Operate(_Var_Level + 1)
                                    ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                                        My.Computer.Network.DownloadFile(_Received_Address_Form_Site, My.Application.Info.DirectoryPath & "\NewVersion\Report.zip")
                                        BgwMain.ReportProgress(_Var_Level + 1, "بررسی گزارش های آماده دریافت شده")
                                        _Var_Result = _Operate(_Var_Level + 1)
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            BgwMain.ReportProgress(_Var_Level + 1, "خطا در زمان دریافت نگارش از سامانه")
                            _Var_Result = Windows.Forms.DialogResult.Retry
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            BgwMain.ReportProgress(_Var_Level + 1, "خطا در زمان دریافت گزارش های آماده از سامانه")
                            _Var_Result = Windows.Forms.DialogResult.Retry
                        End If
                    End Try
                Case 3
                    Try
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\NewVersion\Misarel.zip") = True Then
                                BgwMain.ReportProgress(_Var_Level + 1, "در حال استخراج نگارش جدید از فایل دریافت شده")
                                _Var_Result = _Operate(_Var_Level + 1)
                            Else
                                BgwMain.ReportProgress(_Var_Level, "عدم دریافت نگارش")
                                _Var_Result = Windows.Forms.DialogResult.Retry
                            End If
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\NewVersion\Report.zip") = True Then
                                BgwMain.ReportProgress(_Var_Level + 1, "در حال استخراج گزارش های آماده از فایل دریافت شده")
                                _Var_Result = _Operate(_Var_Level + 1)
                            Else
                                BgwMain.ReportProgress(_Var_Level, "عدم دریافت گزارش های آماده")
                                _Var_Result = Windows.Forms.DialogResult.Retry
                            End If
                        End If

                    Catch ex As Exception
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            BgwMain.ReportProgress(_Var_Level + 1, "خطا در زمان بررسی نگارش دریافت شده")
                            _Var_Result = Windows.Forms.DialogResult.Retry
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            BgwMain.ReportProgress(_Var_Level + 1, "خطا در زمان بررسی گزارش های آماده دریافت شده")
                            _Var_Result = Windows.Forms.DialogResult.Retry
                        End If
                    End Try

                Case 4
                    Try
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            Dim _Var_Strm = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\NewVersion\UnZip.bat")
                            _Var_Strm.WriteLine("@ECHO OFF")
                            _Var_Strm.WriteLine("TIMEOUT /t 3 /nobreak ")
                            _Var_Strm.WriteLine("cd \")
                            _Var_Strm.WriteLine("cd " & My.Application.Info.DirectoryPath)
                            _Var_Strm.WriteLine("cd NewVersion")
                            _Var_Strm.WriteLine("Powershell Expand-Archive misarel.zip " & _
                            Chr(34).ToString & Chr(34).ToString)
                            _Var_Strm.WriteLine("TASKKILL /IM " & Chr(34).ToString & "Misarel.exe" & Chr(34).ToString & " > NUL")
                            Dim _Var_Str() As String = My.Application.Info.LoadedAssemblies.Item(1).Location.Split("\"c)
                            Dim _Var_Extension As String = _Var_Str(My.Application.Info.LoadedAssemblies.Item(1).Location.Split("\"c).Length - 1)
                            If _Var_Extension.ToLower <> My.Application.Info.AssemblyName.ToLower Then
                                _Var_Strm.WriteLine("rename " & Chr(34).ToString _
                                & My.Application.Info.DirectoryPath & "\NewVersion\Misarel\" & My.Application.Info.AssemblyName.ToLower & ".exe" &
                                Chr(34).ToString & " " & Chr(34).ToString & _Var_Extension & Chr(34).ToString)
                            End If
                            _Var_Strm.WriteLine("Move /y " & Chr(34).ToString & My.Application.Info.DirectoryPath & _
                            "\NewVersion\Misarel\*.*" & Chr(34).ToString & " " & Chr(34).ToString & My.Application.Info.DirectoryPath _
                            & Chr(34).ToString)
                            _Var_Strm.WriteLine("DEL /f /q  Misarel.zip")
                            _Var_Strm.WriteLine("Rd Misarel")
                            _Var_Strm.WriteLine("DEL /f /q " & Chr(34).ToString & "%~f0" & Chr(34).ToString & " & START " _
                            & Chr(34).ToString & Chr(34).ToString & " /B " & Chr(34).ToString & My.Application.Info.DirectoryPath & _
                            "\Misarel.exe" & Chr(34).ToString)
                            _Var_Strm.Close()
                            BgwMain.ReportProgress(_Var_Level + 1, "در حال نصب نگارش جدید")
                            _Var_Result = Windows.Forms.DialogResult.OK
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            Dim _Var_Strm = New System.IO.StreamWriter(My.Application.Info.DirectoryPath & "\NewVersion\UnZipReport.bat")
                            _Var_Strm.WriteLine("@ECHO OFF")
                            _Var_Strm.WriteLine("TIMEOUT /t 3 /nobreak ")
                            _Var_Strm.WriteLine("cd \")
                            _Var_Strm.WriteLine("cd " & My.Application.Info.DirectoryPath)
                            _Var_Strm.WriteLine("cd NewVersion")
                            _Var_Strm.WriteLine("powershell Expand-Archive Report.zip " & Chr(34).ToString & Chr(34).ToString)
                            _Var_Strm.WriteLine("TASKKILL /IM " & Chr(34).ToString & "PersonnelApp.exe" & Chr(34).ToString & " > NUL")
                            _Var_Strm.WriteLine("md " & Chr(34).ToString & _Var_DirectoryPath & "\WRPG" & Chr(34).ToString)
                            _Var_Strm.WriteLine("move " & Chr(34).ToString & My.Application.Info.DirectoryPath & _
                            "\NewVersion\Report\*.*" & Chr(34).ToString & " " & Chr(34).ToString & _Var_DirectoryPath & "\WRPG" & Chr(34).ToString)
                            _Var_Strm.WriteLine("DEL /f /q " & Chr(34).ToString & "Report.zip" & Chr(34).ToString)
                            _Var_Strm.WriteLine("Rd /f /q Report ")
                            _Var_Strm.WriteLine("DEL " & Chr(34).ToString & "%~f0" & Chr(34).ToString)
                            _Var_Strm.Close()
                            BgwMain.ReportProgress(_Var_Level + 1, "در حال نصب گزارش")
                            Shell(My.Application.Info.DirectoryPath & "\NewVersion\UnZipReport.bat", AppWinStyle.Hide, True, 3)
                            _Var_Result = Windows.Forms.DialogResult.OK
                        End If
                    Catch ex As Exception
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                            BgwMain.ReportProgress(_Var_Level + 1, "خطا در زمان استخراج نگارش از فایل دریافت شده")
                            _Var_Result = Windows.Forms.DialogResult.Retry
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                            BgwMain.ReportProgress(_Var_Level + 1, "خطا در زمان استخراج گزارش های از فایل دریافت شده")
                            _Var_Result = Windows.Forms.DialogResult.Retry
                        End If
                    End Try

            End Select
        End If
        DialogResult = _Var_Result
        Return _Var_Result
    End Function
    Sub _Proccess_Data()
        If Not IsNothing(WbrMain.Document) And WbrMain.Url.OriginalString <> "" And WbrMain.Url.OriginalString <> "about:blank" Then
            If ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Certificate Error: Navigation Blocked".ToLower Then
                WbrMain.ScriptErrorsSuppressed = False
            ElseIf ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
                TmrMain.Stop()
                MsgBox("امکان دسترسی به تارنما وجود ندارد", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "")
                BgwMain.CancelAsync()
            ElseIf ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "This site isn’t secure".ToLower Then
                If WbrMain.Url.OriginalString.ToLower.Contains("https://softblog.example/LastEdition".ToLower) = False Then WbrMain.Navigate("https://softblog.example/LastEdition")
                _Clicked_LinkDownload1 = False
                _Str_AddressDownload1 = String.Empty
            ElseIf ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Navigation Canceled".ToLower Then 'Internet Options را بررسی نمایید
                TmrMain.Stop()
                LblMessage.Text = "تنظیمات مربوط به Internet Options سیستم عامل رایانه خود را بررسی نماید"
                BgwMain.CancelAsync()
            ElseIf ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "HTTPS Error: Content Blocked".ToLower Then
                TmrMain.Stop()
                LblMessage.Text = "سایت دریافت نگارش مسدود شده است"
                BgwMain.CancelAsync()
            Else
                Dim _Var_Cond As Boolean = WbrMain.ReadyState = WebBrowserReadyState.Complete And ClsGlobal._FixFarsi_For_Calrorio(WbrMain.DocumentText.ToLower).Trim = ""
                If _Var_Cond = True Or ClsGlobal._FixFarsi_For_Calrorio(WbrMain.Document.Title.ToLower).Trim = "Can’t reach this page".ToLower Then
                    TmrMain.Stop()
                    BgwMain.CancelAsync()
                    LblMessage.Text = "اتصال به اینترنت سیستم خود را چک نمایید و مجدداً سعی نمایید"
                Else
                    If (WbrMain.Url.OriginalString = _Str_AddressDownload1 Or WbrMain.Url.OriginalString = _Str_AddressDownload2 Or _
                    WbrMain.Url.OriginalString = "https://softblog.example/LastEdition" Or WbrMain.Url.OriginalString = _
                    "https://uploadkon.ir/ucp.php?go=fileuser&id=13999" Or WbrMain.Url.OriginalString = "http://updates.example/update" _
                    Or WbrMain.Url.OriginalString = _Get_AddressDownload) AndAlso IsNothing(WbrMain.Document) = False Then
                        If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software And Not IsNothing(WbrMain.Document.GetElementById("LinkDownloadSoftwareGold")) _
                        And _Clicked_LinkDownload1 = False And _Received_Address_Form_Site = String.Empty And _Direct_From_Address = False Then
                            WbrMain.Document.GetElementById("LinkDownloadSoftwareGold").InvokeMember("click")
                            _Get_AddressDownload = WbrMain.Document.GetElementById("LinkDownloadSoftwareGold").GetAttribute("href")
                            _Clicked_LinkDownload1 = True
                            TmrMain.Interval = 5000
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software And Not IsNothing(WbrMain.Document.GetElementById("LinkDownloadSoftware")) _
                        And _Clicked_LinkDownload1 = False And _Received_Address_Form_Site = String.Empty And _Direct_From_Address = False Then
                            WbrMain.Document.GetElementById("LinkDownloadSoftware").InvokeMember("click")
                            _Get_AddressDownload = WbrMain.Document.GetElementById("LinkDownloadSoftware").GetAttribute("href")
                            _Clicked_LinkDownload1 = True
                            TmrMain.Interval = 5000
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software And Not IsNothing(WbrMain.Document.GetElementById("LinkDownloadSoftwareOther")) _
                        And _Clicked_LinkDownload1 = True And _Clicked_LinkDownload2 = False And _Received_Address_Form_Site = String.Empty And _Direct_From_Address = False Then 'LinkDownloadSoftwareOther
                            _Received_Address_Form_Site = WbrMain.Document.GetElementById("LinkDownloadSoftwareOther").GetAttribute("Define")
                            WbrMain.Document.GetElementById("LinkDownloadSoftwareOther").InvokeMember("click")
                            _Clicked_LinkDownload2 = True
                            TmrMain.Interval = 5000
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report And Not IsNothing(WbrMain.Document.GetElementById("LinkDownloadReports")) _
                        And _Clicked_LinkDownload1 = False And _Received_Address_Form_Site = String.Empty And _Direct_From_Address = False Then
                            WbrMain.Document.GetElementById("LinkDownloadReport").InvokeMember("click")
                            _Get_AddressDownload = WbrMain.Document.GetElementById("LinkDownloadReports").GetAttribute("href")
                            WbrMain.Navigate(_Get_AddressDownload)
                            _Clicked_LinkDownload1 = True
                            TmrMain.Interval = 5000
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report And Not IsNothing(WbrMain.Document.GetElementById("LinkDownloadReport")) _
                        And _Clicked_LinkDownload1 = False And _Received_Address_Form_Site = String.Empty And _Direct_From_Address = False Then
                            WbrMain.Document.GetElementById("LinkDownloadReport").InvokeMember("click")
                            _Get_AddressDownload = WbrMain.Document.GetElementById("LinkDownloadReport").GetAttribute("href")
                            _Clicked_LinkDownload1 = True
                            TmrMain.Interval = 5000
                        ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report And Not IsNothing(WbrMain.Document.GetElementById("LinkDownloadReportOther")) _
                        And _Clicked_LinkDownload1 = True And _Clicked_LinkDownload2 = False And _Received_Address_Form_Site = String.Empty And _Direct_From_Address = False Then
                            _Received_Address_Form_Site = WbrMain.Document.GetElementById("LinkDownloadReportOther").GetAttribute("href")
                            WbrMain.Document.GetElementById("LinkDownloadReportOther").InvokeMember("click")
                            _Clicked_LinkDownload2 = True
                            TmrMain.Interval = 5000

                        ElseIf IsNothing(WbrMain.Document.GetElementById("getDownloadLink")) = False And _Received_Address_Form_Site = String.Empty Then
                            WbrMain.Document.GetElementById("getDownloadLink").InvokeMember("click")
                            Clipboard.Clear()
                            WbrMain.Document.GetElementById("downloadLinkInput").InvokeMember("click")
                            If Clipboard.GetText.Trim <> String.Empty Then
                                _Received_Address_Form_Site = Clipboard.GetText
                            End If
                        ElseIf IsNothing(WbrMain.Document.GetElementById("getDownloadLink")) = True And _Received_Address_Form_Site = String.Empty _
                        And WbrMain.Url.OriginalString.ToLower.Contains("https://uploadkon.ir/") Then
                            Dim _Var_Elements As HtmlElementCollection = WbrMain.Document.All
                            Dim _Var_Bolean_Exit As Boolean
                            For _Var_I As Int32 = 0 To _Var_Elements.Count - 1
                                If _Var_Bolean_Exit = False Then
                                    Dim _Var_Txt = _Var_Elements(_Var_I)
                                    If IsNothing(_Var_Txt.GetAttribute("href")) = False And IsNothing(_Var_Txt.GetAttribute("alt")) = False AndAlso _Var_Txt.GetAttribute("href").ToLower = _Str_AddressDownload2.ToLower And _Var_Txt.TagName.ToLower = "a" And _downloaded = False Then
                                        _Get_AddressDownload = _Var_Txt.GetAttribute("href").ToLower
                                        _Var_Txt.InvokeMember("click")
                                        _Var_Bolean_Exit = True
                                    End If
                                End If
                            Next
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub FrmUpdateSoftware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LblMessage.Text = "در حال بررسی رایانه جهت دریافت نگارش جدید"
        If BgwMain.IsBusy = False Then BgwMain.RunWorkerAsync()
    End Sub
    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        If _Counter = 5 And DialogResult <> System.Windows.Forms.DialogResult.Retry Then
            If _Str_AddressDownload1 = String.Empty And _Str_AddressDownload2 = String.Empty And _Clicked_LinkDownload1 = False And WbrMain.Url.OriginalString <> "https://softblog.example/LastEdition" Then
                WbrMain.Url = New Uri("https://softblog.example/LastEdition")
                WbrMain.Navigate(New Uri("https://softblog.example/LastEdition"))
            ElseIf _Str_AddressDownload1 = String.Empty And _Str_AddressDownload2 = String.Empty And _Clicked_LinkDownload1 = False And WbrMain.Url.OriginalString <> "https://uploadkon.ir/ucp.php?go=fileuser&id=13999" Then
                WbrMain.Url = New Uri("https://uploadkon.ir/ucp.php?go=fileuser&id=13999")
                WbrMain.Navigate(New Uri("https://uploadkon.ir/ucp.php?go=fileuser&id=13999"))
            ElseIf _Clicked_LinkDownload1 = False And _Clicked_LinkDownload2 = False And _Set_Adderss_One = False Then
                If WbrMain.Url.OriginalString.ToLower <> _Str_AddressDownload1.ToLower Then
                    WbrMain.Url = New Uri(_Str_AddressDownload1)
                    WbrMain.Navigate(New Uri(_Str_AddressDownload1))
                End If
                _Set_Adderss_One = True
                TmrMain.Interval = 2000
            ElseIf _Set_Adderss_Two = False Then
                If WbrMain.Url.OriginalString.ToLower <> _Str_AddressDownload2.ToLower Then
                    WbrMain.Url = New Uri(_Str_AddressDownload2)
                    WbrMain.Navigate(New Uri(_Str_AddressDownload2))
                End If
                _Set_Adderss_Two = True
            End If
            _Counter = 0
        Else
            _Counter += 1
        End If
        _Proccess_Data()
    End Sub
    Private Sub BgwMain_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgwMain.DoWork
        e.Result = _Operate(0)
    End Sub
    Private Sub BgwMain_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwMain.ProgressChanged
        If e.ProgressPercentage = 3 Then TmrMain.Start()
        PrgMain.Value = CInt(Math.Floor(((e.ProgressPercentage - 1) * 100) / 5))
        LblMessage.Text = e.UserState
    End Sub
    Private Sub BgwMain_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwMain.RunWorkerCompleted
        If e.Cancelled = True Then
            MsgBox("فرآیند به روز رسانی توسط کاربر لغو گردید", MsgBoxStyle.Information, "")
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        ElseIf IsNothing(e.Error) = False Then
            MsgBox("فرآیند به روز رسانی به علت خطای  " & e.Error.Message & " انجام نشد", MsgBoxStyle.Information, "")
            DialogResult = System.Windows.Forms.DialogResult.Abort
        ElseIf IsNothing(e.Result) = False Then
            If e.Result = System.Windows.Forms.DialogResult.Cancel Then
                MsgBox("فرآیند به روز رسانی لغو گردید", MsgBoxStyle.Information, "")
                DialogResult = System.Windows.Forms.DialogResult.Cancel
            ElseIf e.Result = System.Windows.Forms.DialogResult.Retry Then
                If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                    MsgBox("فرآیند به روز رسانی را دوباره انجام دهید و یا فایل نسخه جدید را از وبلاگ نرم افزار دریافت نمایید", MsgBoxStyle.Information, "")
                ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                    MsgBox("فرآیند به روز رسانی را دوباره انجام دهید و یا فایل گزارش های آماده را از وبلاگ نرم افزار دریافت نمایید", MsgBoxStyle.Information, "")
                End If
                DialogResult = System.Windows.Forms.DialogResult.Retry
            ElseIf e.Result = System.Windows.Forms.DialogResult.OK Then
                LblMessage.Text = "عملیات به روزرسانی با موفقیت انجام شد"
                PrgMain.Value = 100
                If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                    MsgBox("دریافت و نصب نگارش با موفقیت انجام شد و نرم افزار بسته خواهد شد و پس از چند ثانیه می توانید وارد نرم افزار شوید", MsgBoxStyle.Information, "")
                ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                    MsgBox("دریافت و نصب گزارش های آماده با موفقیت انجام شد", MsgBoxStyle.Information, "")
                End If
                DialogResult = System.Windows.Forms.DialogResult.OK
            End If
        Else
            If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                MsgBox("دریافت و نصب نگارش نا معلوم انجام نشد", MsgBoxStyle.Information, "")
            ElseIf _Select_Type_File_Received = ClsGlobal._Type_File_Received._Report Then
                MsgBox("دریافت و نصب گزارش های آماده به دلایل نا معلوم انجام نشد", MsgBoxStyle.Information, "")
            End If

            DialogResult = System.Windows.Forms.DialogResult.Abort
        End If
        TmrMain.Stop()
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        If BgwMain.IsBusy = True Then
            BgwMain.CancelAsync()
        Else
            If BgwMain.CancellationPending = True Then
                DialogResult = System.Windows.Forms.DialogResult.Cancel
            Else
                BgwMain.CancelAsync()
            End If
        End If
        TmrMain.Stop()
        WbrMain.Stop()
        Me.Close()
    End Sub

    Private Sub WbrMain_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WbrMain.DocumentCompleted
        If _Received_Address_Form_Site = String.Empty Then
            _Proccess_Data()
        End If
        If WbrMain.Document.Cookie Is Nothing Then Return
        If WbrMain.Url.OriginalString.ToLower.Contains("uploadkon.ir") Then
            Dim cookie_str As String = WbrMain.Document.Cookie
            Dim cookie_array() As String = cookie_str.Split(";"c)
            Dim key As String, value As String
            For Each cookie As String In cookie_array
                key = cookie.Substring(0, cookie.IndexOf("="c)).TrimStart(" "c)
                value = cookie.Substring(cookie.IndexOf("="c) + 1)
                If cookie_collection Is Nothing Then
                    ReDim cookie_collection(0)
                Else
                    ReDim Preserve cookie_collection(cookie_collection.Length)
                End If
                cookie_collection(cookie_collection.Length - 1) = cookie
            Next
        End If
    End Sub
    Dim cookie_collection() As String
    Dim _downloaded As Boolean = False
    Private Sub WbrMain_FileDownload(sender As Object, e As EventArgs) Handles WbrMain.FileDownload
        If (WbrMain.Url.AbsoluteUri.ToLower.Contains("report") Or WbrMain.Url.AbsoluteUri.ToLower.Contains("jame")) And WbrMain.Url.AbsoluteUri.ToLower.Contains("uploadkon.ir") And _downloaded = False Then
            MsgBox("")
        End If
    End Sub
    Private Sub WbrMain_Navigating(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserNavigatingEventArgs) Handles WbrMain.Navigating
        If (e.Url.AbsoluteUri.ToLower.Contains("report") Or e.Url.AbsoluteUri.ToLower.Contains("jame")) And e.Url.AbsoluteUri.ToLower.Contains("uploadkon.ir") And _downloaded = False Then
            _downloaded = True
            Dim client As New System.Net.WebClient
            For Each cookie As String In cookie_collection
                client.Headers.Add(System.Net.HttpRequestHeader.Cookie, cookie)
            Next
            Try
                client.DownloadFileAsync(New Uri(_Get_AddressDownload), Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & "\FastWhooshSFX.wav")
                client.DownloadFile(_Get_AddressDownload, My.Application.Info.DirectoryPath & "\NewVersion\Misarel.zip")
            Catch ex As Exception

            End Try
        ElseIf (e.Url.AbsoluteUri.ToLower.Contains("report") Or e.Url.AbsoluteUri.ToLower.Contains("jame")) And e.Url.AbsoluteUri.ToLower.Contains("uploadkon.ir") And _downloaded = True Then
            If _Select_Type_File_Received = ClsGlobal._Type_File_Received._Software Then
                If System.IO.File.Exists(Environment.CurrentDirectory & "\" & _Get_AddressDownload.Split("/"c)(_Get_AddressDownload.Split("/"c).Length - 1)) And _Get_AddressDownload.ToLower.Contains("jame") Then
                    System.IO.File.Replace(System.Environment.CurrentDirectory.ToString & "misarel.zip", Environment.CurrentDirectory & "\" & _Get_AddressDownload.Split("/"c)(_Get_AddressDownload.Split("/"c).Length - 1), "1.zip")
                End If
            Else
                If System.IO.File.Exists(Environment.CurrentDirectory & "\" & _Get_AddressDownload.Substring(0, _Get_AddressDownload.ToLower.IndexOf("report")).TrimStart(" "c)) Then
                    System.IO.File.Replace(System.Environment.CurrentDirectory.ToString & "misarel.zip", Environment.CurrentDirectory & "\" & _Get_AddressDownload.Substring(0, _Get_AddressDownload.ToLower.IndexOf("report")).TrimStart(" "c), "1.zip")
                End If
            End If
            e.Cancel = True
            TmrMain.Stop()
            WbrMain.Stop()
        End If
    End Sub

End Class
