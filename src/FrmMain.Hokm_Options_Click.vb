Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Personnel and decrees "

    ''' <summary>
    ''' Deletes the record of the person picked in the search dialog through ClsPrsAccess, after the
    ''' user confirms. A person who still has forms or decrees keeps his record: they are deleted
    ''' first (BtnDeleteForms, BtnDeletePishHokms, BtnDeleteOkHokms).
    ''' </summary>
    Private Sub BtnDeleteInfoPrs_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnDeleteInfoPrs.Click
        Dim _Frm As New FrmSelectPrsJanus
        _Frm._SelectedType = ClsPrs._SelectedType.FormViewPrs
        _Frm.Text = BtnDeleteInfoPrs.Text
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        If _Frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If IsNothing(_Frm.GrdInfo.CurrentRow) OrElse IsDBNull(_Frm.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) Then Exit Sub
        Dim _Nserial As Long = CLng(_Frm.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
        Dim _Name As String = String.Join(" ", {_Frm.GrdInfo.CurrentRow.Cells("Name").Value, _Frm.GrdInfo.CurrentRow.Cells("Family").Value}.Where(Function(v) Not IsDBNull(v) AndAlso Not IsNothing(v)))

        For Each _Type As ClsPrs._SelectedType In {ClsPrs._SelectedType.ExistAllTypeHokm, ClsPrs._SelectedType.HokmAll}
            Dim _Info As New ClsPrs.InfoTable
            _Info._ID_TbPrs = _Nserial
            _Info._selectedType = _Type
            If New ClsPrsAccess()._Search_View(_Info).Rows.Count <> 0 Then
                MsgBox("برای " & _Name & " فرم یا حکم ثبت شده است؛ ابتدا آن ها را حذف نمایید", MsgBoxStyle.Critical, "عدم امکان حذف")
                Exit Sub
            End If
        Next

        If MsgBox("اطلاعات " & _Name & " حذف شود؟", MsgBoxStyle.YesNo + MsgBoxStyle.Question, BtnDeleteInfoPrs.Text) <> MsgBoxResult.Yes Then Exit Sub
        If New ClsPrsAccess()._Delete(_Nserial) Then
            MsgBox("حذف اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")
        Else
            MsgBox("عدم حذف اطلاعات انتخاب شده", MsgBoxStyle.Critical, "")
        End If
    End Sub

    ''' <summary>
    ''' The decree buttons open the person search in the mode of their work; the search then opens
    ''' FrmPrintHokm or FrmOkHokm for the person picked, as BtnPrintHesab does.
    ''' </summary>
    Private Sub _Select_Prs_For_Hokm(ByVal _Type As ClsPrs._SelectedType, ByVal _Text As String)
        Dim _Frm As New FrmSelectPrsJanus
        _Frm._SelectedType = _Type
        _Frm.Text = _Text
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
    End Sub

    Private Sub BtnDeletePishHokms_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnDeletePishHokms.Click
        _Select_Prs_For_Hokm(ClsPrs._SelectedType.DeleteHokmPish, BtnDeletePishHokms.Text)
    End Sub

    Private Sub BtnDeleteOkHokms_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnDeleteOkHokms.Click
        _Select_Prs_For_Hokm(ClsPrs._SelectedType.DeleteHokmValid, BtnDeleteOkHokms.Text)
    End Sub

    Private Sub BtnPishEditHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPishEditHokm.Click
        _Select_Prs_For_Hokm(ClsPrs._SelectedType.HokmEdit, BtnPishEditHokm.Text)
    End Sub

    Private Sub BtnPrintOKHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintOKHokm.Click
        _Select_Prs_For_Hokm(ClsPrs._SelectedType.PrintHokmValid, BtnPrintOKHokm.Text)
    End Sub

    ''' <summary>
    ''' The decrees of a person, whatever their state, for printing (the search's PrintHokmAll).
    ''' </summary>
    Private Sub BtnPrintTajamoeiHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiHokm.Click
        _Select_Prs_For_Hokm(ClsPrs._SelectedType.PrintHokmAll, BtnPrintTajamoeiHokm.Text)
    End Sub

    ''' <summary>
    ''' The accounting form of the decrees, as BtnPrintHesab opens it.
    ''' </summary>
    Private Sub BtnPrintHesabdari_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintHesabdari.Click
        _Select_Prs_For_Hokm(ClsPrs._SelectedType.FormPrintHesabVaghfe, BtnPrintHesabdari.Text)
    End Sub

    ''' <summary>
    ''' The approved decrees of every person in one list (_Nserial 0), printed on A4 or A5 paper.
    ''' </summary>
    Private Sub _Print_Hokm_Valid(ByVal _IS_AFour As Boolean, ByVal _Text As String)
        Dim _Frm As New FrmPrintHokm
        _Frm._TypePrint = FrmPrintHokm._State.PrintHokmValid
        _Frm._IS_AFour = _IS_AFour
        _Frm._Nserial = 0
        _Frm.Text = _Text
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
    End Sub

    Private Sub BtnPrintHokmAFour_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintHokmAFour.Click
        _Print_Hokm_Valid(True, BtnPrintTajamoeiHokmVaghfeKhedmati.Text & " " & BtnPrintHokmAFour.Text)
    End Sub

    Private Sub BtnPrintHokmAFive_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintHokmAFive.Click
        _Print_Hokm_Valid(False, BtnPrintTajamoeiHokmVaghfeKhedmati.Text & " " & BtnPrintHokmAFive.Text)
    End Sub

#End Region

#Region " Settings "

    Private Sub _Show_Option(ByVal _View As FrmAllOption._ViewItemForm, ByVal _Text As String)
        Dim Frm As New FrmAllOption
        Frm._Var_ViewItemForm = _View
        Frm.Text = _Text
        Frm.ShowDialog()
    End Sub

    Private Sub Btn_Form580_Options_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles Btn_Form580_Options.Click
        _Show_Option(FrmAllOption._ViewItemForm._Form580, Btn_Form580_Options.Text)
    End Sub

    Private Sub Btn_BedehiKosor_Options_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles Btn_BedehiKosor_Options.Click
        _Show_Option(FrmAllOption._ViewItemForm._BedehiKosor, Btn_BedehiKosor_Options.Text)
    End Sub

    Private Sub BtnOption_Calrorio_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnOption_Calrorio.Click
        _Show_Option(FrmAllOption._ViewItemForm._Calrorio, BtnOption_Calrorio.Text)
    End Sub

    ''' <summary>
    ''' The list editors open as children of the main window, as FrmUser and FrmPermission do.
    ''' </summary>
    Private Sub _Show_Child(ByVal _Frm As Form, ByVal _Text As String)
        _Frm.Text = _Text
        _Frm.MdiParent = Me
        _Frm.WindowState = FormWindowState.Maximized
        _Frm.Show()
        _Frm.Activate()
    End Sub

    Private Sub BtnOKBedehi_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnOKBedehi.Click
        _Show_Child(FrmMasolOkBedehiOKosor, BtnOKBedehi.Text)
    End Sub

    Private Sub BtnViewPost_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnViewPost.Click
        _Show_Child(FrmPost, BtnViewPost.Text)
    End Sub

    Private Sub BtnViewReshtehShoghli_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnViewReshtehShoghli.Click
        _Show_Child(FrmReshteShoghli, BtnViewReshtehShoghli.Text)
    End Sub

    Private Sub BtnOptionsDabirkhane_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnOptionsDabirkhane.Click
        Dim Frm As New FrmOptionsDabirkhane
        Frm.Text = BtnOptionsDabirkhane.Text
        Frm.ShowDialog()
    End Sub

    Private Sub BtnConnectPrsPajohesh_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnConnectPrsPajohesh.Click
        Dim Frm As New FrmConnectPajohesh
        Frm.Text = BtnConnectPrsPajohesh.Text
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' One score of a post (hardship or management extra pay), entered in FrmInsertSakhtiKarPost.
    ''' </summary>
    Private Sub _Insert_Score_Post(ByVal _Type As ClsGlobal._Type_Paramrter_Score_Hokm)
        Dim Frm As New FrmInsertSakhtiKarPost
        Frm._Type_Paramrter_Score_Hokm = _Type
        Frm._Intialize()
        Frm.ShowDialog()
    End Sub

    Private Sub BtnSakhtiKarPost_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnSakhtiKarPost.Click
        _Insert_Score_Post(ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeSakhtikar)
    End Sub

    Private Sub BtnFoghadeModiriatPost_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnFoghadeModiriatPost.Click
        _Insert_Score_Post(ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeModiriat)
    End Sub

#End Region

#Region " User, licence screens "

    ''' <summary>
    ''' The signed-in user changes his password (and name and post) in FrmInsertUser, filled from
    ''' his record as FrmUser fills it; the log-in name and the software stay as they are.
    ''' </summary>
    Private Sub BtnEditUser_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnEditUser.Click
        Dim _Info As New ClsTbUserData.InfoTable
        _Info._ID_TbUser = _CurrentUser
        Dim _User As ClsTbUserData = New ClsTbUserAccess()._Search(_Info)
        If _CurrentUser <= 0 OrElse _User.Rows.Count <> 1 Then
            MsgBox("اطلاعات كاربر جاری یافت نشد", MsgBoxStyle.Critical, "")
            Exit Sub
        End If
        Dim _Row As DataRow = _User.Rows(0)
        Dim Frm As New FrmInsertUser
        Frm.Text = BtnEditUser.Text
        Frm.TxtNamek.Text = IIf(IsDBNull(_Row("NameK")), String.Empty, _Row("NameK"))
        Frm.TxtName.Text = IIf(IsDBNull(_Row("Name_TbUser")), String.Empty, _Row("Name_TbUser"))
        Frm.TxtFamily.Text = IIf(IsDBNull(_Row("Family_TbUser")), String.Empty, _Row("Family_TbUser"))
        Frm.TxtPost.Text = IIf(IsDBNull(_Row("Post")), String.Empty, _Row("Post"))
        If Not IsDBNull(_Row("ID_Group")) Then Frm.CmbTypeUser.SelectedValue = CInt(_Row("ID_Group"))
        Frm.TxtNamek.Enabled = False
        Frm.CmbTypeUser.Enabled = False
        If Frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        _Info._Pass = Frm.TxtPass.Text
        _Info._Name_TbUser = Frm.TxtName.Text
        _Info._Family_TbUser = Frm.TxtFamily.Text
        _Info._Post = Frm.TxtPost.Text
        If New ClsTbUserAccess()._Update(_Info) Then
            MsgBox("رمز عبور تغییر یافت", MsgBoxStyle.Information, "")
        Else
            MsgBox("خطا در ویرایش اطلاعات كاربر ", MsgBoxStyle.Critical, "")
        End If
    End Sub

    ''' <summary>
    ''' The administrator's screens (test region only) of the key file, the licence file, the site
    ''' licences and the main Local database: FrmLicenseKey in the mode of each. The site mode loads
    ''' its data itself; the other three read their file beside the program.
    ''' </summary>
    Private Sub _Show_License_Key(ByVal _Type As ClsGlobal._TypeData_Proccess)
        Dim Frm As New FrmLicenseKey
        Frm._Type_Data_Proccess = _Type
        If _Type <> ClsGlobal._TypeData_Proccess._License_For_Site Then Frm._LoadData()
        Frm.ShowDialog()
    End Sub

    Private Sub BtnKey_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnKey.Click
        _Show_License_Key(ClsGlobal._TypeData_Proccess._Key)
    End Sub

    Private Sub BtnLicense_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnLicense.Click
        _Show_License_Key(ClsGlobal._TypeData_Proccess._License)
    End Sub

    Private Sub BtnLicenseFromSite_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnLicenseFromSite.Click
        _Show_License_Key(ClsGlobal._TypeData_Proccess._License_For_Site)
    End Sub

    Private Sub BtnMainDataBaseLocal_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnMainDataBaseLocal.Click
        _Show_License_Key(ClsGlobal._TypeData_Proccess._MainDataBaseLocal)
    End Sub

#End Region

#Region " Changes, support, timers "

    ''' <summary>
    ''' The changes of each version come with its update from the update site, which cannot be
    ''' reached from here: the version in use is shown and the user is told so.
    ''' </summary>
    Private Sub BtnChange_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnChange.Click
        MsgBox("نگارش : " & My.Application.Info.Version.ToString & vbCrLf &
               "فهرست تغییرات هر نگارش همراه به روز رسانی آن از سایت نرم افزار دریافت می شود؛ سایت در دسترس نیست", MsgBoxStyle.Information, BtnChange.Text)
    End Sub

    ''' <summary>
    ''' The support site cannot be reached from here, so nothing is sent: the details support asks
    ''' for (version, region, database, computer, user, date) are shown for the user to pass on.
    ''' </summary>
    Private Sub BtnSupport_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnSupport.Click
        MsgBox("سایت پشتیبانی در دسترس نیست؛ اطلاعات ارسال نشد. این مشخصات را به پشتیبان اعلام نمایید :" & vbCrLf &
               "نگارش : " & My.Application.Info.Version.ToString & vbCrLf &
               "منطقه : " & _Set_Parameter(Parameter._Mantaghe, _CurrentMantaghe) & " (" & CInt(_CurrentMantaghe) & ")" & vbCrLf &
               "بانک اطلاعاتی : " & _Current_DataBase.ToString & vbCrLf &
               "رایانه : " & _MyComputerName & vbCrLf &
               "كاربر : " & _CurrentUser & vbCrLf &
               "تاریخ : " & _CurrentDate, MsgBoxStyle.Information, BtnSupport.Text)
    End Sub

    ''' <summary>
    ''' Every 15 minutes: when the day has changed since the date was read, the date is read again
    ''' and the last-use date is checked and kept as Load and FormClosed do. A date taken from the
    ''' web stays in force.
    ''' </summary>
    Private Sub Tmr_CheckDate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_CheckDate.Tick
        Dim _Today As String = ClsGlobal._Set_String_PersianDate(Date.MinValue)
        If _Date_Current_From_Web <> "0" OrElse _Today = _CurrentDate Then Exit Sub
        _CurrentDate = _Today
        stbMain.Panels.Item("StbIDate").Text = _CurrentDate

        Dim _Info As New ClsParameter.InfoTable
        _Info._Type_TbPara = 200
        Dim _Last As ClsParameter = New ClsParameterAccess()._Search(_Info, ClsGlobal._TypeDataBase.None, "")
        If _Last.Rows.Count = 0 OrElse IsDBNull(_Last.Rows(0)("Value_TbPara")) OrElse IsDBNull(_Last.Rows(0)("Id_TbPara")) Then Exit Sub
        Dim _Packed = Function(_Dt As String) CLng(_Dt.Substring(0, 4) & _Dt.Substring(5, 2) & _Dt.Substring(8, 2))
        If _Packed(CStr(_Last.Rows(0)("Value_TbPara"))) > _Packed(_CurrentDate) Then
            Tmr_CheckDate.Stop()
            MessageBox.Show("آخرین تاریخی که از نرم افزار استفاده نموده اید با تاریخ سیستم عامل شما همخوانی ندارد",
                            "عدم تطابق تاریخ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Tmr_CheckDate.Start()
        Else
            _LastDateSoftwareModdified = _Packed(_CurrentDate)
            _Info._Id_TbPara = _Last.Rows(0)("Id_TbPara")
            _Info._Value_TbPara = _CurrentDate
            Call New ClsParameterAccess()._Update(_Info, ClsGlobal._TypeDataBase.None, "")
        End If
    End Sub

    ''' <summary>
    ''' A message shown in the status bar lasts one interval of Tmr_Message.
    ''' </summary>
    Private Sub Tmr_Message_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Message.Tick
        Tmr_Message.Stop()
        stbMain.Panels.Item("StbIView").Text = String.Empty
    End Sub

#End Region

End Class
