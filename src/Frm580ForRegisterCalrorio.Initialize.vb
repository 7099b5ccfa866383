' Prepares Frm580ForRegisterCalrorio for a run. _Rest_Control clears the progress display and all
' run state, and _Initialize binds every lookup list and sets up the browser and tabs for the mode
' chosen by _Register_Calrorio, _Register_For_Private and _Automat. _LoadData_Prs then fills the
' staff grid. Each of the eight sections, from InfoHoviati to Vares, has its own label, link and
' progress control, and _Rest_Control disables all three together. Paired code and text combo
' boxes are bound to one shared data source, so choosing an item in either box moves both.
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX

Imports KARCH_0_0

Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    '@_Code_Section_____________________________________________________________________________________________________________________

    Public Sub _Rest_Control()

        ' A fresh Table_Error replaces the previous one, so errors from an earlier run are not
        ' carried into the next one.
        objTable_Error = New Table_Error

        ' The labels, links and progress controls for all eight sections are disabled here, so
        ' every section starts out inactive.
        Me.LblInfoHoviati.Enabled = False
        Me.LblInfoMain.Enabled = False
        Me.LblHokm.Enabled = False
        Me.Lbl36.Enabled = False
        Me.Lbl37.Enabled = False
        Me.Lbl38.Enabled = False
        Me.Lbl39.Enabled = False
        Me.LblVares.Enabled = False

        Me.LnkInfoHoviati.Enabled = False
        Me.LnkInfoMain.Enabled = False
        Me.LnkHokm.Enabled = False
        Me.Lnk36.Enabled = False
        Me.Lnk37.Enabled = False
        Me.Lnk38.Enabled = False
        Me.Lnk39.Enabled = False
        Me.LnkVares.Enabled = False

        Me.PrgInfoHoviati.Enabled = False
        Me.PrgInfoMain.Enabled = False
        Me.PrgHokm.Enabled = False
        Me.Prg36.Enabled = False
        Me.Prg37.Enabled = False
        Me.Prg38.Enabled = False
        Me.Prg39.Enabled = False
        Me.PrgVares.Enabled = False

        ' Each section label gets back its initial text, replacing any status text left by a
        ' previous run.
        Me.LblInfoHoviati.Text = "در حال انتظار جهت بارگزاری اطلاعات هویتی"
        Me.LblInfoMain.Text = "در حال انتظار جهت بارگزاری اطلاعات اصلی"
        Me.LblHokm.Text = "در حال انتظار جهت بارگزاری اطلاعات احکام دو سال آخر"
        Me.Lbl36.Text = "در حال انتظار جهت بارگزاری اطلاعات جدول سوابق خدمت رسمي/غيررسمي/غيردولتي/ارفاقي"
        Me.Lbl37.Text = "در حال انتظار جهت بارگزاری اطلاعات جدول خدمت هاي تحت عناوين نيمه خدمت/آماده به خدمت/غيبت موجه/ماموريت به دستگاه هاي غير مشمول"
        Me.Lbl38.Text = "در حال انتظار جهت بارگزاری اطلاعات جدول فواصل خدمتي (نظير مرخصي بدون حقوق/انفصال خدمت/غيبت و ...)"
        Me.Lbl39.Text = "در حال انتظار جهت بارگزاری اطلاعات جدول وضعيت پرداخت كسور خدمت دولتي غير رسمي ( قراردادي/روزمزد/سربازي و ...)"
        Me.LblVares.Text = "در حال بارگزاری اطلاعات جدول وراث"

        ' The display flags are cleared so that information shown in an earlier run is treated as
        ' not yet shown.
        _InfoPrs = False
        _Count_MainInfoPrs = 0
        _Showed_InfoPrs = False
        _Showed_MainInfoPrs = False
        _Showed_BimehTakmili = False

        ' The per-section counters and the last-insert positions for Hokm, the four tables and
        ' Vares are all reset to zero, so counting and inserting restart from the beginning.
        _Counter_Hokm = 0
        _Counter_One = 0
        _Counter_Two = 0
        _Counter_Three = 0
        _Counter_Four = 0
        _Counter_Vares = 0

        _Last_index_Insert_Hokm = 0
        _Last_index_Insert_One = 0
        _Last_index_Insert_Two = 0
        _Last_index_Insert_Three = 0
        _Last_index_Insert_Four = 0
        _Last_index_Insert_Vares = 0

        ' The current control, the current level and the previous level are cleared, so no step is
        ' recorded as being in progress.
        _Current_Control_Insert = String.Empty

        _Current_Level = _Level._None
        _Previous_Level = _Level._None

        ' A new Table_Moddified replaces the old one, dropping any changes recorded before.
        _Var_Table_Moddified = New Table_Moddified

        _Cancel = False

        ' The timer starts only when _Current_Level is greater than zero, and the level has just
        ' been set to _Level._None.
        If _Current_Level > 0 Then Me.TmrMain.Start()

        ' New instances of the Hokm, TbOne to TbFour and Vares objects replace the old ones, so
        ' nothing held by these fields survives from an earlier run.
        Me.objClsHokm_CalrorioView = New ClsHokm_CalrorioView

        Me.objClsTbOne = New ClsTbOne
        Me.objClsTbTwo = New ClsTbTwo
        Me.objClsTbThree = New ClsTbThree
        Me.objClsTbFour = New ClsTbFour

        Me.objClsTbVares_CalrorioView = New ClsTbVares_CalrorioView

    End Sub

    ''' <summary>
    ''' Fills every lookup list and sets the tabs for the current mode. It reads _Register_Calrorio,
    ''' _Register_For_Private and _Automat, so those flags must already hold their final values.
    ''' </summary>
    Public Sub _Initialize()

        ' WbrRenneto is hidden every time this method runs, whatever the mode.
        Me.WbrRenneto.Visible = False
        ' The browser only opens the portal login page when the form is both automatic and in
        ' private mode. With _Register_Calrorio on but either flag off, it keeps whatever page it
        ' already had.
        If _Register_Calrorio = False Then

            ' Stop cancels any page that is still loading before the browser is sent to a blank
            ' page. Without it, a late page load could replace the blank page.
            Me.WbrMain.Stop()
            Me.WbrMain.Navigate("about:blank")

        ElseIf _Automat = True And _Register_For_Private = True Then

            Me.WbrMain.Refresh()
            Me.WbrMain.Navigate("https://eservices.calrorio.ir/Ahkamweb_n/Public/Login.aspx")

        End If

        ' The browser is docked to fill its container in every mode.
        Me.WbrMain.Dock = DockStyle.Fill

        ' BtnLevel starts disabled on every call.
        Me.BtnLevel.Enabled = False

        ' Each grid column's value list maps the stored Id_Domain to Name_Domain, so the grid
        ' shows names instead of ids.
        Me.GrdInfoPrs.RootTable.Columns("Type_TbH580").ValueList.PopulateValueList(New ClsDomain(_Enum._TypeBazneshastegi, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.GrdInfoPrs.RootTable.Columns("Status_TbH580").ValueList.PopulateValueList(New ClsDomain(_Enum._StateHokm, False).DefaultView, "Id_Domain", "Name_Domain")

        Me.grdinfo.RootTable.Columns("RotbeShoghli").ValueList.PopulateValueList(New ClsDomain(_Enum._Rotbe, False).DefaultView, "Id_Domain", "Name_Domain")

        Me.grdinfo.RootTable.Columns("PerfectTalent").ValueList.PopulateValueList(New ClsDomain(_Enum._Estedad, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.grdinfo.RootTable.Columns("RotbeHerfei").ValueList.PopulateValueList(New ClsDomain(_Enum._RotbeHerfei, False).DefaultView, "Id_Domain", "Name_Domain")
        Me.grdinfo.RootTable.Columns("Rank").ValueList.PopulateValueList(New ClsDomain(_Enum._Rank, False).DefaultView, "Id_Domain", "Name_Domain")


        ' Binding a combo box directly to a ClsDomain table uses that table's default view, with
        ' Id_Domain as the value and Name_Domain as the text shown.
        Me.cmbMostanad.DataSource = New ClsDomain(_Enum._MostanadBazneshastegi, False)
        Me.cmbMostanad.ValueMember = "Id_Domain"
        Me.cmbMostanad.DisplayMember = "Name_Domain"

        Me.CmbRotbe.DataSource = New ClsDomain(_Enum._Rotbe, False)
        Me.CmbRotbe.ValueMember = "Id_Domain"
        Me.CmbRotbe.DisplayMember = "Name_Domain"

        Me.CmbPerfectTalent.DataSource = New ClsDomain(_Enum._Estedad, False)
        Me.CmbPerfectTalent.ValueMember = "Id_Domain"
        Me.CmbPerfectTalent.DisplayMember = "Name_Domain"

        Me.CmbRank.DataSource = New ClsDomain(_Enum._Rank, False)
        Me.CmbRank.ValueMember = "Id_Domain"
        Me.CmbRank.DisplayMember = "Name_Domain"

        Me.CmbBimebAZNESHASTEGI.DataSource = New ClsDomain(_Enum._TypeGhanonoBazneshtehi, False)
        Me.CmbBimebAZNESHASTEGI.ValueMember = "Id_Domain"
        Me.CmbBimebAZNESHASTEGI.DisplayMember = "Name_Domain"

        Dim objTable As ClsTbXCityData.InfoTable
        Dim objClsTbXCityAccess As ClsTbXCityAccess
        Dim objClsTbXCityData As ClsTbXCityData

        Dim objClsDomain_Taahol As ClsDomain = New ClsDomain(_Enum._Taahol, False)
        Me.CmbTaahol.DataSource = objClsDomain_Taahol
        Me.CmbTaahol.ValueMember = "Id_Domain"
        Me.CmbTaahol.DisplayMember = "Name_Domain"

        Me.CmbJensiat.DataSource = New ClsDomain(_Enum._Jensiat, False)
        Me.CmbJensiat.ValueMember = "Id_Domain"
        Me.CmbJensiat.DisplayMember = "Name_Domain"

        ' CmbRaste goes through its own DataView, which gives it a view that is independent of the
        ' table's default view.
        Dim _DataView As New DataView
        _DataView.Table = New ClsDomain(_Enum._Rasteh, False)
        Me.CmbRaste.DataSource = _DataView
        Me.CmbRaste.ValueMember = "Id_Domain"
        Me.CmbRaste.DisplayMember = "Name_Domain"

        Dim objClsTbXDastgahData_Table As ClsTbXDastgahData.InfoTable
        Dim objClsTbXDastgahData As ClsTbXDastgahData
        Dim objClsTbXDastgah_Access As ClsTbXDastgahAccess

        objClsTbXDastgahData_Table = New ClsTbXDastgahData.InfoTable
        objClsTbXDastgah_Access = New ClsTbXDastgahAccess
        objClsTbXDastgahData = objClsTbXDastgah_Access._Search_ClsTbXDastgahData(objClsTbXDastgahData_Table, _TypeDataBase.None, "")
        ' Sorting the default view by text orders both combo boxes that use this table by their
        ' text, including the box that displays codes.
        objClsTbXDastgahData.DefaultView.Sort = "TeXt_TbXDastgah"

        ' Both combo boxes use the same table object, so they share one currency manager in the
        ' form's BindingContext. Picking a code moves the text box to the same row, and the
        ' reverse also works.
        Me.CmbCodeDastgahCalrorio.DataSource = objClsTbXDastgahData
        Me.CmbCodeDastgahCalrorio.ValueMember = "ID_TbXDastgah"
        Me.CmbCodeDastgahCalrorio.DisplayMember = "Code_TbXDastgah"

        Me.CmbDastgahCalrorio.DataSource = objClsTbXDastgahData
        Me.CmbDastgahCalrorio.ValueMember = "ID_TbXDastgah"
        Me.CmbDastgahCalrorio.DisplayMember = "TeXt_TbXDastgah"

        objTable = New ClsTbXCityData.InfoTable
        objClsTbXCityAccess = New ClsTbXCityAccess
        objClsTbXCityData = objClsTbXCityAccess._Search_ClsTbXCityData(objTable, _TypeDataBase.None, "")
        objClsTbXCityData.DefaultView.Sort = "TeXt_TbXCity"

        Me.Cmb_Calrorio_CodeShahrestanMantaghe.DataSource = objClsTbXCityData
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.ValueMember = "ID_TbXCity"
        Me.Cmb_Calrorio_CodeShahrestanMantaghe.DisplayMember = "Code_TbXCity"

        Me.Cmb_Calrorio_ShahrestanMantaghe.DataSource = objClsTbXCityData
        Me.Cmb_Calrorio_ShahrestanMantaghe.ValueMember = "ID_TbXCity"
        Me.Cmb_Calrorio_ShahrestanMantaghe.DisplayMember = "TeXt_TbXCity"

        ' These two boxes bind to the DefaultView rather than the table. Because that is a
        ' different data source object, they get their own currency manager and stay in step with
        ' each other but not with the ShahrestanMantaghe pair.
        Me.Cmb_Calrorio_CodeMsodor.DataSource = objClsTbXCityData.DefaultView
        Me.Cmb_Calrorio_CodeMsodor.ValueMember = "ID_TbXCity"
        Me.Cmb_Calrorio_CodeMsodor.DisplayMember = "Code_TbXCity"

        Me.Cmb_Calrorio_Msodor.DataSource = objClsTbXCityData.DefaultView
        Me.Cmb_Calrorio_Msodor.ValueMember = "ID_TbXCity"
        Me.Cmb_Calrorio_Msodor.DisplayMember = "TeXt_TbXCity"

        Dim objClsTbXPostData_Table As ClsTbXPostData.InfoTable
        Dim objClsTbXPostData As ClsTbXPostData
        Dim objClsTbXPost_Access As ClsTbXPostAccess

        objClsTbXPostData_Table = New ClsTbXPostData.InfoTable
        objClsTbXPost_Access = New ClsTbXPostAccess
        objClsTbXPostData = objClsTbXPost_Access._Search_ClsTbXPostData(objClsTbXPostData_Table, _TypeDataBase.None, "")
        objClsTbXPostData.DefaultView.Sort = "Text_TbXPost"

        ' The post pair bound to the table and the Hokm post pair bound to DefaultView work the
        ' same way as the city boxes: each pair stays in step only with itself.
        Me.CmbCodePostCalrorio.DataSource = objClsTbXPostData
        Me.CmbCodePostCalrorio.ValueMember = "ID_TbXPost"
        Me.CmbCodePostCalrorio.DisplayMember = "Code_TbXPost"

        Me.CmbPostCalrorio.DataSource = objClsTbXPostData
        Me.CmbPostCalrorio.ValueMember = "ID_TbXPost"
        Me.CmbPostCalrorio.DisplayMember = "Text_TbXPost"

        Me.CmbCodePost_Calrorio_Hokm.DataSource = objClsTbXPostData.DefaultView
        Me.CmbCodePost_Calrorio_Hokm.ValueMember = "ID_TbXPost"
        Me.CmbCodePost_Calrorio_Hokm.DisplayMember = "Code_TbXPost"

        Me.CmbPost_Calrorio_Hokm.DataSource = objClsTbXPostData.DefaultView
        Me.CmbPost_Calrorio_Hokm.ValueMember = "ID_TbXPost"
        Me.CmbPost_Calrorio_Hokm.DisplayMember = "Text_TbXPost"

        ' The grid column for post codes takes its values from the same sorted post view, matched
        ' on ID_TbXPost.
        Me.grdinfo.RootTable.Columns("CodePost_Calrorio").ValueList.PopulateValueList(objClsTbXPostData.DefaultView, "ID_TbXPost", "Code_TbXPost")
        ' "CodePost_Calrorio".Replace("Code", "") yields "Post_Calrorio", so this fills the text column
        ' from the same post view the code column above uses, with ID_TbXPost as the shared key.
        Me.grdinfo.RootTable.Columns("CodePost_Calrorio".Replace("Code", "")).ValueList.PopulateValueList(objClsTbXPostData.DefaultView, "ID_TbXPost", "Text_TbXPost")

        Dim objClsTbXMadrakData_Table As ClsTbXMadrakData.InfoTable
        Dim objClsTbXMadrakData As ClsTbXMadrakData
        Dim objClsTbXMadrak_Access As ClsTbXMadrakAccess

        objClsTbXMadrakData_Table = New ClsTbXMadrakData.InfoTable
        objClsTbXMadrak_Access = New ClsTbXMadrakAccess
        objClsTbXMadrakData = objClsTbXMadrak_Access._Search_ClsTbXMadrakData(objClsTbXMadrakData_Table, _TypeDataBase.None, "")
        objClsTbXMadrakData.DefaultView.Sort = "Text_TbXMadrak"

        ' The code and text combo boxes for Madrak share one sorted table, so they move together.
        Me.CmbCodeMadrakCalrorio.DataSource = objClsTbXMadrakData
        Me.CmbCodeMadrakCalrorio.ValueMember = "ID_TbXMadrak"
        Me.CmbCodeMadrakCalrorio.DisplayMember = "Code_TbXMadrak"

        Me.CmbMadrakCalrorio.DataSource = objClsTbXMadrakData
        Me.CmbMadrakCalrorio.ValueMember = "ID_TbXMadrak"
        Me.CmbMadrakCalrorio.DisplayMember = "Text_TbXMadrak"

        Dim objClsTbXEduFieldData_Table As ClsTbXEduFieldData.InfoTable
        Dim objClsTbXEduFieldData As ClsTbXEduFieldData
        Dim objClsTbXEduField_Access As ClsTbXEduFieldAccess

        objClsTbXEduFieldData_Table = New ClsTbXEduFieldData.InfoTable
        objClsTbXEduField_Access = New ClsTbXEduFieldAccess
        objClsTbXEduFieldData = objClsTbXEduField_Access._Search_ClsTbXEduFieldData(objClsTbXEduFieldData_Table, _TypeDataBase.None, "")
        objClsTbXEduFieldData.DefaultView.Sort = "Text_TbXEduField"

        ' The code and text combo boxes for EduField share one sorted table, so they move
        ' together.
        Me.CmbCodeReshteMadrakCalrorio.DataSource = objClsTbXEduFieldData
        Me.CmbCodeReshteMadrakCalrorio.ValueMember = "ID_TbXEduField"
        Me.CmbCodeReshteMadrakCalrorio.DisplayMember = "Code_TbXEduField"

        Me.CmbReshteMadrakCalrorio.DataSource = objClsTbXEduFieldData
        Me.CmbReshteMadrakCalrorio.ValueMember = "ID_TbXEduField"
        Me.CmbReshteMadrakCalrorio.DisplayMember = "Text_TbXEduField"

        ' CkbAll is checked in the general mode and unchecked in the private mode.
        Me.CkbAll.Checked = Not _Register_For_Private

        ' In the general mode only the staff selection tab stays visible, and the button text
        ' depends on _Register_Calrorio. The private mode hides the selection tab, shows the portal
        ' and form 580 tabs, and hides the button.
        If _Register_For_Private = False Then

            ' The button text tells the user whether pressing it will start registering the
            ' selected staff or only display their information.
            If _Register_Calrorio = True Then
                Me.BtnLevel.Text = "شروع فرآیند ثبت اطلاعات پرسنل انتخاب شده"
            Else
                Me.BtnLevel.Text = "نمایش اطلاعات پرسنل انتخاب شده"
            End If

            Me.TbpCalrorio.TabVisible = False

            Me.TbpForm580.TabVisible = False

        Else

            Me.TbpSelectPrs.TabVisible = False

            Me.TbpCalrorio.TabVisible = True

            Me.TbpForm580.TabVisible = True
            ' TbpCalrorio is selected here because the selection tab has just been hidden and a
            ' visible page must be current.
            TbpCalrorio.Selected = True
            Me.BtnLevel.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Lists the records found for the RegisterToCalrorio selection with status 1. Each call replaces
    ''' the grid's data source with a fresh result.
    ''' </summary>
    Public Sub _LoadData_Prs()
        ' The search result is wrapped in a new DataView, and that view becomes the grid's data
        ' source.
        Dim _DataView As New DataView


        Dim objInfoView As ClsPrintAllFormView.InfoTable

        Dim objPrintAllFormView As ClsPrintAllFormView
        Dim objPrintAllFormAccess As ClsPrintAllFormAccess

        objInfoView = New ClsPrintAllFormView.InfoTable
        ' The selection is fixed to RegisterToCalrorio and the status to 1, so the grid lists only
        ' the records that match both.
        objInfoView._Selection = ClsPrintAllFormView.Selection.RegisterToCalrorio
        objInfoView._Status = 1
        objPrintAllFormAccess = New ClsPrintAllFormAccess
        ' The search is called with Nothing as its second argument, and the InfoTable it returns
        ' becomes the table behind the view.
        objPrintAllFormView = objPrintAllFormAccess._SearchView(objInfoView, Nothing)

        _DataView.Table = objPrintAllFormView

        Me.GrdInfoPrs.DataSource = _DataView
    End Sub

End Class
