' Drives an embedded web browser that this form uses for a remote service, and keeps a shared wait
' window in step with it. One method opens the service's login page. Another tidies fields on the
' loaded page. A third shows or hides the wait window, using the form's current and previous stage
' values. The wait message and progress count set here are shared with the rest of the form.
Imports Janus.Windows.GridEX
Imports Janus.Windows.EditControls
Imports System
Imports Janus.Windows.CalendarCombo
Imports System.Xml.XPath
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on the page loaded in WbrMain. The first four characters of txt2FromDate are read as a
    ''' year, so the value must start with four digits or the parse throws.
    ''' </summary>
    Public Sub _Fix_Item_Hokm()
        ' Worked example: a value starting "1399" is below 1405, so txt2FoghKhas1405 is cleared.
        ' It is at least 1398 and 1397, so the other two fields are kept unless they hold "0".
        If CInt(WbrMain.Document.GetElementById("txt2FromDate").GetAttribute("Value").Substring(0, 4)) < 1405 Then
            WbrMain.Document.GetElementById("txt2FoghKhas1405").SetAttribute("Value", "")
        Else
            ' When the year is at or above the threshold, a literal "0" is still replaced with an
            ' empty value. Any other content is left as it is.
            If WbrMain.Document.GetElementById("txt2FoghKhas1405").GetAttribute("Value") = "0" Then
                WbrMain.Document.GetElementById("txt2FoghKhas1405").SetAttribute("Value", "")
            End If
        End If
        If CInt(WbrMain.Document.GetElementById("txt2FromDate").GetAttribute("Value").Substring(0, 4)) < 1398 Then
            WbrMain.Document.GetElementById("txtTafavotBandYe98").SetAttribute("Value", "")
        Else
            If WbrMain.Document.GetElementById("txtTafavotBandYe98").GetAttribute("Value") = "0" Then
                WbrMain.Document.GetElementById("txtTafavotBandYe98").SetAttribute("Value", "")
            End If
        End If
        If CInt(WbrMain.Document.GetElementById("txt2FromDate").GetAttribute("Value").Substring(0, 4)) < 1397 Then
            WbrMain.Document.GetElementById("txtTafavotTadil97").SetAttribute("Value", "")
        Else
            If WbrMain.Document.GetElementById("txtTafavotTadil97").GetAttribute("Value") = "0" Then
                WbrMain.Document.GetElementById("txtTafavotTadil97").SetAttribute("Value", "")
            End If
        End If

    End Sub

    Public Sub _Set_Default_WbrCalrorio()
        WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")
        ' Turning off shortcuts stops keyboard shortcuts from acting inside the embedded browser.
        WbrMain.WebBrowserShortcutsEnabled = False
    End Sub

    ''' <summary>
    ''' Picks the wait message that matches _Current_Level. Any stage not listed here hides the wait
    ''' window instead.
    ''' </summary>
    Public Sub _Set_Message()
        If _Current_Level = _Level._Info_Hoviiati Then
            ' Each branch makes a new wait window if the old one was disposed, because calling
            ' Show on a disposed form would throw.
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            _Msg_Wait = "در حال بارگزاری اطلاعات هویتی"
        ElseIf _Current_Level = _Level._Info_Main Then
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            _Msg_Wait = "در حال بارگزاری اطلاعات اصلی"

        ElseIf _Current_Level = _Level._Info_Hokm Then
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            ' From this stage on, the message and the _Proccess_Wait counter are reset only when
            ' the stage has just changed. Repeated calls within the same stage keep the progress
            ' already counted.
            If _Current_Level <> _Previous_Level Then
                _Msg_Wait = " در حال دریافت اطلاعات احکام"
                _Proccess_Wait = 0
            End If
        ElseIf _Current_Level = _Level._Info_S36 Then
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            If _Current_Level <> _Previous_Level Then
                _Msg_Wait = "در حال دریافت اطلاعات سوابق خدمت های دولتي و غيردولتي"
                _Proccess_Wait = 0

            End If
        ElseIf _Current_Level = _Level._Info_S37 Then
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            If _Current_Level <> _Previous_Level Then
                _Msg_Wait = "در حال دریافت اطلاعات سوابق خدمت هاي نيمه وقت"
                _Proccess_Wait = 0
            End If
        ElseIf _Current_Level = _Level._Info_S38 Then
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            If _Current_Level <> _Previous_Level Then
                _Msg_Wait = "در حال دریافت اطلاعات سوابق فواصل خدمت"
                _Proccess_Wait = 0
            End If
        ElseIf _Current_Level = _Level._Info_S39 Then
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            If _Current_Level <> _Previous_Level Then
                _Msg_Wait = "در حال دریافت اطلاعات وضعيت پرداخت کسور"
                _Proccess_Wait = 0
            End If
        ElseIf _Current_Level = _Level._Info_Vares Then
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Show()
            If _Current_Level <> _Previous_Level Then
                _Msg_Wait = "در حال دریافت اطلاعات موظفین"
                _Proccess_Wait = 0
            End If
        Else
            ' The window is recreated here too, so that Hide is never called on a disposed form.
            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait()
            objFrmWait.Hide()
        End If
    End Sub


End Class
