' A form that shows one person's records, keyed by the public _Nserial, which the caller sets
' before the form is shown. On Load, LoadData runs three searches and binds the results to the
' grids grdinfo, GrdInfoBedehioKosor and GrdinfoTakafol. Then, unless CmbRank is already bound,
' _intialize fills the combo boxes and the grids' lookup value lists from ClsDomain domain tables.
' The only state the methods share is _Nserial and the controls themselves; BtnCancel just closes
' the form.
Option Strict Off
Partial Public Class FrmInfobaz
    Inherits System.Windows.Forms.Form

    Friend WithEvents CmbNbank As System.Windows.Forms.ComboBox
    Friend WithEvents LblNbank As System.Windows.Forms.Label
    Friend WithEvents LblNameShobe As System.Windows.Forms.Label
    Friend WithEvents TxtNshobe As System.Windows.Forms.TextBox
    Friend WithEvents NumSanavat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LblDtFot As System.Windows.Forms.Label
    Friend WithEvents NumMah As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblDtBazneshastegi As System.Windows.Forms.Label
    Friend WithEvents txtDtBazneshastegi As System.Windows.Forms.MaskedTextBox
    Friend WithEvents NumRoz As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TbForm580 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents grdinfo As Janus.Windows.GridEX.GridEX
    Friend WithEvents TbpBedehioKosor As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GrdInfoBedehioKosor As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CmbStatusWife As System.Windows.Forms.ComboBox
    Friend WithEvents CmbStatus_Taahol As System.Windows.Forms.ComboBox
    Friend WithEvents TbpTakafol As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GrdinfoTakafol As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbRank As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumGradeRotbe As System.Windows.Forms.NumericUpDown
    Friend WithEvents CmbPerfectTalent As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' Key of the person whose data is loaded; it is read only in LoadData during Load, so setting
    ''' it after the form has loaded has no effect until LoadData is called again.
    ''' </summary>
    Public _Nserial As Long

    ''' <summary>
    ''' Binds each combo box to a fresh ClsDomain list, always showing Name_Domain and storing
    ''' Id_Domain as the value, then fills grid column value lists so stored Id_Domain codes appear
    ''' as their Name_Domain text. Every call builds new ClsDomain objects, so calling it again
    ''' rebinds the controls to new lists.
    ''' </summary>
    Sub _intialize()
        '-------- Rank --------------
        Dim _Rank As New ClsDomain(ClsGlobal._Enum._Rank, False)
        CmbRank.DataSource = _Rank
        CmbRank.DisplayMember = "Name_Domain"
        CmbRank.ValueMember = "Id_Domain"
        '-------- Estedad --------------
        Dim _Estedad As New ClsDomain(ClsGlobal._Enum._Estedad, False)
        CmbPerfectTalent.DataSource = _Estedad
        CmbPerfectTalent.DisplayMember = "Name_Domain"
        CmbPerfectTalent.ValueMember = "Id_Domain"
        '-------- Jinsiat ------------------
        Dim _Jinsiat As New ClsDomain(ClsGlobal._Enum._Jensiat, False)
        CmbJensiat.DataSource = _Jinsiat
        CmbJensiat.DisplayMember = "Name_Domain"
        CmbJensiat.ValueMember = "Id_Domain"

        '-------- Rotbe ---------------
        Dim Dt_Rotbe As New ClsDomain(ClsGlobal._Enum._Rotbe, False)
        CmbRotbe.DataSource = Dt_Rotbe
        CmbRotbe.DisplayMember = "Name_Domain"
        CmbRotbe.ValueMember = "Id_Domain"

        '-------- Raste ---------------
        Dim DT_Raste As New ClsDomain(ClsGlobal._Enum._Rasteh, False)
        CmbRaste.DataSource = DT_Raste
        CmbRaste.DisplayMember = "Name_Domain"
        CmbRaste.ValueMember = "Id_Domain"

        '-------- Bimbe Azneshastegi ---------------
        Dim _Bime_Azneshastegi As New ClsDomain(ClsGlobal._Enum._TypeGhanonoBazneshtehi, False)
        CmbBimebAZNESHASTEGI.DataSource = _Bime_Azneshastegi
        CmbBimebAZNESHASTEGI.DisplayMember = "Name_Domain"
        CmbBimebAZNESHASTEGI.ValueMember = "Id_Domain"

        '-------- Eshteghal ---------------
        Dim DT_Eshtegal As New ClsDomain(ClsGlobal._Enum._Isargari, False)
        CmbIsar.DataSource = DT_Eshtegal
        CmbIsar.DisplayMember = "Name_Domain"
        CmbIsar.ValueMember = "Id_Domain"

        '-------- Madrak ---------------
        Dim DT_Madrak As New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
        CmbMadrak.DataSource = DT_Madrak
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.ValueMember = "Id_Domain"


        '-------- Bank Noe --------------
        Dim dtBank As New ClsDomain(ClsGlobal._Enum._Bank, False)
        CmbNbank.DataSource = dtBank
        CmbNbank.DisplayMember = "Name_Domain"
        CmbNbank.ValueMember = "Id_Domain"

        '------ Grd Info Domain -------

        Dim _TypeBazneshastegi As New ClsDomain(ClsGlobal._Enum._TypeBazneshastegi, False)
        ' PopulateValueList maps each cell's Id_Domain value in this column to the matching
        ' Name_Domain label from the domain view; a cell whose code is not in the list has no
        ' label to map to.
        grdinfo.RootTable.Columns("Type_TbH580").ValueList.PopulateValueList(_TypeBazneshastegi.DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("ID_Mantaghe").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Manategh, False).DefaultView, "Id_Domain", "Name_Domain")
        ' Both region columns share this test, so they are visible together only when the current
        ' region equals _Tehran_Shahr_Bazneshastegi; any other value of _CurrentMantaghe hides
        ' both, while their value lists are still filled.
        grdinfo.RootTable.Columns("ID_Mantaghe").Visible = (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi)
        grdinfo.RootTable.Columns("ID_Mantaghe_Sodor").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Manategh, False).DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("ID_Mantaghe_Sodor").Visible = (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi)


        ' The grdinfo status column and the GrdInfoBedehioKosor Status column use the same domain
        ' but get separate ClsDomain instances.
        Dim _State As New ClsDomain(ClsGlobal._Enum._StateHokm, False)
        grdinfo.RootTable.Columns("Status_TbH580").ValueList.PopulateValueList(_State.DefaultView, "Id_Domain", "Name_Domain")

        grdinfo.RootTable.Columns("RotbeShoghli").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Rotbe, False).DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("PerfectTalent").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Estedad, False).DefaultView, "Id_Domain", "Name_Domain")

        Dim _State_Bedehioko As New ClsDomain(ClsGlobal._Enum._StateHokm, False)
        GrdInfoBedehioKosor.RootTable.Columns("Status").ValueList.PopulateValueList(_State_Bedehioko.DefaultView, "Id_Domain", "Name_Domain")

        GrdinfoTakafol.RootTable.Columns("Nesbat_TbTakafol").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Nesbat, False).DefaultView, "Id_Domain", "Name_Domain")
        GrdinfoTakafol.RootTable.Columns("Jensiat_TbTakafol").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Jensiat, False).DefaultView, "Id_Domain", "Name_Domain")
        GrdinfoTakafol.RootTable.Columns("Status_Taahol_TbTakafol").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._Taahol, False).DefaultView, "Id_Domain", "Name_Domain")
        GrdinfoTakafol.RootTable.Columns("OccupationState_TbTakafol").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum._OccupationState, False).DefaultView, "Id_Domain", "Name_Domain")

    End Sub

    ''' <summary>
    ''' Runs one search per grid and assigns each result as that grid's DataSource, replacing any
    ''' earlier binding, so calling it again reloads all three grids for the current _Nserial. All
    ''' three searches pass ClsGlobal._TypeDataBase.None and an empty string.
    ''' </summary>
    Sub LoadData()

        Dim __Search As New ClsTbH580Data.InfoTable
        ' The TbH580 search takes the key as text, so a _Nserial of 12345 is sent as "12345". The
        ' other two searches take the Long unchanged.
        __Search._ID_TbPrs = CStr(_Nserial)
        ' _Form580 selects the Form580 view of the TbH580 data shown in grdinfo.
        __Search._Selection = ClsTbH580Data.Selection._Form580
        Dim _Access As New ClsTbH580Access
        grdinfo.DataSource = _Access._Search(__Search, Nothing, ClsGlobal._TypeDataBase.None, "")


        Dim _infotable_bedehioKosor As New ClsTbHBedehiKosorData.infoTable
        _infotable_bedehioKosor._ID_TBPrs = _Nserial
        GrdInfoBedehioKosor.DataSource = (New ClsTbHBedehiKosorAccess)._Search(_infotable_bedehioKosor, ClsGlobal._TypeDataBase.None, "")

        Dim _Search_Takafol As New ClsTbTakafolData.InfoTable()
        ' The dependents search is limited to the _No_Logged selection.
        _Search_Takafol._selection = ClsGlobal._Selection_Log._No_Logged
        _Search_Takafol._Id_TbPrs = _Nserial
        Dim _Access_Search_Takafol = New ClsTbTakafolAccess()
        GrdinfoTakafol.DataSource = _Access_Search_Takafol._Search(_Search_Takafol, False, Nothing, ClsGlobal._TypeDataBase.None, "")
    End Sub
    ''' <summary>
    ''' LoadData runs before _intialize, so the grids are bound before their value lists are filled.
    ''' A caller that filled the lists itself (FrmMain) keeps the values it chose in them.
    ''' </summary>
    Private Sub Frm580_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
        ' CmbRank.DataSource is the only check, so if anything bound CmbRank before Load, the
        ' whole of _intialize is skipped, including the grid value lists and the region-column
        ' visibility. In that case those columns show raw codes unless they were filled elsewhere.
        If IsNothing(CmbRank.DataSource) Then _intialize()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' Closing the form is the whole action; no data is saved here.
        Me.Close()
    End Sub

End Class
