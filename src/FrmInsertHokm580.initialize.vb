' Fills the form's lookup lists and sets the starting state of its controls. _initialize binds two
' pairs of post combo boxes to DataViews from ClsTbXPostAccess and ClsTbPostAccess, binds many
' combo boxes to ClsDomain lists chosen by ClsGlobal._Enum values, and makes the computed numeric
' fields read-only. It then chooses view-only or edit behaviour from _Form_State, in edit mode it
' picks the enabled group from info._Show_None_Calc, and it sets _Intialized last. _Initiaize_Post
' repeats only the ClsTbXPost binding, so those two combo boxes can be reloaded on their own after
' the form is set up.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a fresh DataView over a new ClsTbXPost search on each call and rebinds
    ''' cmbCodePostCalrorio and cmbNamePost_Calrorio to it, using the same columns as _initialize.
    ''' </summary>
    Public Sub _Initiaize_Post()
        Dim Info_Post As ClsTbXPostData.InfoTable
        Dim _Dataview_Post_XCS As System.Data.DataView = New DataView
        Info_Post = New ClsTbXPostData.InfoTable
        ' The search receives a newly created InfoTable, so it runs with whatever values that
        ' object starts with.
        _Dataview_Post_XCS.Table = New ClsTbXPostAccess()._Search_ClsTbXPostData(Info_Post, ClsGlobal._TypeDataBase.None, "")
        ' Sorting by Text_TbXPost orders both combo boxes by the text column, so the code list
        ' appears in text order rather than code order.
        _Dataview_Post_XCS.Sort = "Text_TbXPost"

        ' Both combo boxes share this one DataView and the form's BindingContext, so they share
        ' one CurrencyManager. Picking a code moves the name box to the same row, and the reverse,
        ' and SelectedValue is ID_TbXPost in both.
        cmbCodePostCalrorio.DataSource = _Dataview_Post_XCS
        cmbCodePostCalrorio.ValueMember = "ID_TbXPost"
        cmbCodePostCalrorio.DisplayMember = "Code_TbXPost"

        cmbNamePost_Calrorio.DataSource = _Dataview_Post_XCS
        cmbNamePost_Calrorio.ValueMember = "ID_TbXPost"
        cmbNamePost_Calrorio.DisplayMember = "Text_TbXPost"

    End Sub
    ''' <summary>
    ''' Prepares the form once; order matters at the end, where the state checks and _Intialized
    ''' come after every binding.
    ''' </summary>
    Public Sub _initialize()

        ' These three tab pages are hidden at start whatever the form state is.
        TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Calculated.TabVisible = False
        TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Current.TabVisible = False
        TbpKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Source.TabVisible = False

        Dim Info_Post As ClsTbXPostData.InfoTable

        Dim _Dataview_Post_XCS As System.Data.DataView = New DataView
        Info_Post = New ClsTbXPostData.InfoTable
        ' Same ClsTbXPost binding as in _Initiaize_Post.
        _Dataview_Post_XCS.Table = New ClsTbXPostAccess()._Search_ClsTbXPostData(Info_Post, ClsGlobal._TypeDataBase.None, "")
        _Dataview_Post_XCS.Sort = "Text_TbXPost"

        cmbCodePostCalrorio.DataSource = _Dataview_Post_XCS
        cmbCodePostCalrorio.ValueMember = "ID_TbXPost"
        cmbCodePostCalrorio.DisplayMember = "Code_TbXPost"

        cmbNamePost_Calrorio.DataSource = _Dataview_Post_XCS
        cmbNamePost_Calrorio.ValueMember = "ID_TbXPost"
        cmbNamePost_Calrorio.DisplayMember = "Text_TbXPost"

        Dim Info_Post_Local As ClsTbPostData.InfoTable
        Dim _Dataview_Post As System.Data.DataView = New DataView

        Info_Post_Local = New ClsTbPostData.InfoTable
        ' A second, separate post source from ClsTbPostAccess, sorted by Name_TbPost. CmbCodePost
        ' and CmbNamePost share this view, so they stay on the same row, with ID_TbPost as the
        ' value of both.
        _Dataview_Post.Table = New ClsTbPostAccess()._Search_ClsTbPostData(Info_Post_Local, ClsGlobal._TypeDataBase.None, "")
        _Dataview_Post.Sort = "Name_TbPost"

        CmbCodePost.DataSource = _Dataview_Post
        CmbCodePost.ValueMember = "ID_TbPost"
        CmbCodePost.DisplayMember = "Code_TbPost"


        CmbNamePost.DataSource = _Dataview_Post
        CmbNamePost.ValueMember = "ID_TbPost"
        CmbNamePost.DisplayMember = "Name_TbPost"


        ' Each computed amount has an Emtiaz field and a value field, on both the form side and
        ' the _Hokm side. Enabled False and ReadOnly True are both set so the user sees the
        ' numbers but cannot edit them, which leaves their values to code.
        NumEmtiazTadil.Enabled = False
        NumEmtiazTadil.ReadOnly = True
        NumTadil.Enabled = False
        NumTadil.ReadOnly = True

        NumEmtiazTafavotBandYe98.Enabled = False
        NumEmtiazTafavotBandYe98.ReadOnly = True
        NumTafavotBandYe98.Enabled = False
        NumTafavotBandYe98.ReadOnly = True

        NumEmtiazTadil_Hokm.Enabled = False
        NumEmtiazTadil_Hokm.ReadOnly = True
        NumTadil_Hokm.Enabled = False
        NumTadil_Hokm.ReadOnly = True

        NumEmtiazTafavotBandYe98_Hokm.Enabled = False
        NumEmtiazTafavotBandYe98_Hokm.ReadOnly = True
        NumTafavotBandYe98_Hokm.Enabled = False
        NumTafavotBandYe98_Hokm.ReadOnly = True

        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.ReadOnly = True
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Enabled = False


        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False

        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True
        NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.ReadOnly = True
        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Enabled = False

        NumEmtiazTafavotTatbigh_Yearly.ReadOnly = True
        NumEmtiazTafavotTatbigh_Yearly.Enabled = False
        NumTafavotTatbigh_Yearly.ReadOnly = True
        NumTafavotTatbigh_Yearly.Enabled = False

        NumEmtiazTafavotTatbigh_Yearly_Hokm.ReadOnly = True
        NumEmtiazTafavotTatbigh_Yearly_Hokm.Enabled = False
        NumTafavotTatbigh_Yearly_Hokm.ReadOnly = True
        NumTafavotTatbigh_Yearly_Hokm.Enabled = False

        NumEmtiazFogholadeHemayatGhazai.ReadOnly = True
        NumEmtiazFogholadeHemayatGhazai.Enabled = False
        NumFogholadeHemayatGhazai.ReadOnly = True
        NumFogholadeHemayatGhazai.Enabled = False

        NumEmtiazFogholadeHemayatGhazai_Hokm.ReadOnly = True
        NumEmtiazFogholadeHemayatGhazai_Hokm.Enabled = False
        NumFogholadeHemayatGhazai_Hokm.ReadOnly = True
        NumFogholadeHemayatGhazai_Hokm.Enabled = False

        NumEmtiazTafavotTatbighSal90.ReadOnly = True
        NumEmtiazTafavotTatbighSal90.Enabled = False
        NumTafavotTatbighSal90.ReadOnly = True
        NumTafavotTatbighSal90.Enabled = False

        NumEmtiazTafavotTatbighSal90_Hokm.ReadOnly = True
        NumEmtiazTafavotTatbighSal90_Hokm.Enabled = False
        NumTafavotTatbighSal90_Hokm.ReadOnly = True
        NumTafavotTatbighSal90_Hokm.Enabled = False

        NumEmtiazTafavotTatbighKalanshahr.ReadOnly = True
        NumEmtiazTafavotTatbighKalanshahr.Enabled = False
        NumTafavotTatbighKalanshahr.ReadOnly = True
        NumTafavotTatbighKalanshahr.Enabled = False

        NumEmtiazTafavotTatbighKalanshahr_Hokm.ReadOnly = True
        NumEmtiazTafavotTatbighKalanshahr_Hokm.Enabled = False
        NumTafavotTatbighKalanshahr_Hokm.ReadOnly = True
        NumTafavotTatbighKalanshahr_Hokm.Enabled = False


        NumEmtiazFogholadeRotbeBandi.ReadOnly = True
        NumEmtiazFogholadeRotbeBandi.Enabled = False
        NumFogholadeRotbeBandi.ReadOnly = True
        NumFogholadeRotbeBandi.Enabled = False

        NumEmtiazFogholadeRotbeBandi_Hokm.ReadOnly = True
        NumEmtiazFogholadeRotbeBandi_Hokm.Enabled = False
        NumFogholadeRotbeBandi_Hokm.ReadOnly = True
        NumFogholadeRotbeBandi_Hokm.Enabled = False

        ' Most domain lists set ValueMember and DisplayMember before DataSource, so the list shows
        ' the right columns as soon as it is bound. CmbPerfectTalent and CmbRank set the source
        ' first and end with the same bindings.
        CmbMadrak.ValueMember = "Id_Domain"
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.DataSource = New ClsDomain(ClsGlobal._Enum._Madrak_View, False)

        CmbMaghta.ValueMember = "Id_Domain"
        CmbMaghta.DisplayMember = "Name_Domain"
        CmbMaghta.DataSource = New ClsDomain(ClsGlobal._Enum._Maghta, False)

        CmbRastehHam.ValueMember = "Id_Domain"
        CmbRastehHam.DisplayMember = "Name_Domain"
        CmbRastehHam.DataSource = New ClsDomain(ClsGlobal._Enum._Rasteh, False)

        CmbRotbeh_n.ValueMember = "Id_Domain"
        CmbRotbeh_n.DisplayMember = "Name_Domain"
        CmbRotbeh_n.DataSource = New ClsDomain(ClsGlobal._Enum._Rotbe, False)

        CmbPostHam.ValueMember = "Id_Domain"
        CmbPostHam.DisplayMember = "Name_Domain"
        CmbPostHam.DataSource = New ClsDomain(ClsGlobal._Enum._Post, False)


        CmbTaahol.ValueMember = "Id_Domain"
        CmbTaahol.DisplayMember = "Name_Domain"
        CmbTaahol.DataSource = New ClsDomain(ClsGlobal._Enum._Taahol, False)

        CmbReshtehShoghli.ValueMember = "Id_Domain"
        CmbReshtehShoghli.DisplayMember = "Name_Domain"
        CmbReshtehShoghli.DataSource = New ClsDomain(ClsGlobal._Enum._ReshtehShoghli, False)

        CmbTypeHokmHam.ValueMember = "Id_Domain"
        CmbTypeHokmHam.DisplayMember = "Name_Domain"
        CmbTypeHokmHam.DataSource = New ClsDomain(ClsGlobal._Enum._TypeHokm, False)


        ' The form-side and _Hokm combo boxes each get their own ClsDomain instance, so a
        ' selection in one does not move the other, unlike the shared post views.
        CmbRotbeHerfei.ValueMember = "Id_Domain"
        CmbRotbeHerfei.DisplayMember = "Name_Domain"
        CmbRotbeHerfei.DataSource = New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)

        CmbRotbeHerfei_Hokm.ValueMember = "Id_Domain"
        CmbRotbeHerfei_Hokm.DisplayMember = "Name_Domain"
        CmbRotbeHerfei_Hokm.DataSource = New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)

        CmbRotbe.ValueMember = "Id_Domain"
        CmbRotbe.DisplayMember = "Name_Domain"
        CmbRotbe.DataSource = New ClsDomain(ClsGlobal._Enum._Rotbe, False)

        CmbRotbe_Hokm.ValueMember = "Id_Domain"
        CmbRotbe_Hokm.DisplayMember = "Name_Domain"
        CmbRotbe_Hokm.DataSource = New ClsDomain(ClsGlobal._Enum._Rotbe, False)

        CmbPerfectTalent.DataSource = New ClsDomain(ClsGlobal._Enum._Estedad, False)
        CmbPerfectTalent.ValueMember = "Id_Domain"
        CmbPerfectTalent.DisplayMember = "Name_Domain"

        CmbPerfectTalent_Hokm.DataSource = New ClsDomain(ClsGlobal._Enum._Estedad, False)
        CmbPerfectTalent_Hokm.ValueMember = "Id_Domain"
        CmbPerfectTalent_Hokm.DisplayMember = "Name_Domain"

        CmbRaste.ValueMember = "Id_Domain"
        CmbRaste.DisplayMember = "Name_Domain"
        CmbRaste.DataSource = New ClsDomain(ClsGlobal._Enum._Rasteh, False)

        CmbRaste_Hokm.ValueMember = "Id_Domain"
        CmbRaste_Hokm.DisplayMember = "Name_Domain"
        CmbRaste_Hokm.DataSource = New ClsDomain(ClsGlobal._Enum._Rasteh, False)


        CmbCourse.ValueMember = "Id_Domain"
        CmbCourse.DisplayMember = "Name_Domain"
        CmbCourse.DataSource = New ClsDomain(ClsGlobal._Enum._Course, False)

        CmbCourse_Hokm.ValueMember = "Id_Domain"
        CmbCourse_Hokm.DisplayMember = "Name_Domain"
        CmbCourse_Hokm.DataSource = New ClsDomain(ClsGlobal._Enum._Course, False)

        ' After binding, SelectedValue 0 asks for the item whose Id_Domain is 0; CmbRank_Hokm does
        ' the same below.
        CmbRank.DataSource = New ClsDomain(ClsGlobal._Enum._Rank, False)
        CmbRank.DisplayMember = "Name_Domain"
        CmbRank.ValueMember = "Id_Domain"
        CmbRank.SelectedValue = 0


        CmbRank_Hokm.DataSource = New ClsDomain(ClsGlobal._Enum._Rank, False)
        CmbRank_Hokm.DisplayMember = "Name_Domain"
        CmbRank_Hokm.ValueMember = "Id_Domain"
        CmbRank_Hokm.SelectedValue = 0


        cmbTypeHokm.DisplayMember = "Name_Domain"
        cmbTypeHokm.ValueMember = "Id_Domain"
        ' cmbTypeHokm and CmbPost_Maghamat pass True as the second ClsDomain argument. Every other
        ' list passes False, including CmbPost_Maghamat_Hokm.
        cmbTypeHokm.DataSource = New ClsDomain(ClsGlobal._Enum._TypeHokm_Bazneshastehi580, True)

        CmbPost_Maghamat.DisplayMember = "Name_Domain"
        CmbPost_Maghamat.ValueMember = "Id_Domain"
        CmbPost_Maghamat.DataSource = New ClsDomain(ClsGlobal._Enum._Post_Maghamat, True)
        ' Setting SelectedIndex to -1 after binding clears the item that binding selects, so both
        ' Post_Maghamat boxes start with no selection.
        CmbPost_Maghamat.SelectedIndex = -1

        CmbPost_Maghamat_Hokm.DisplayMember = "Name_Domain"
        CmbPost_Maghamat_Hokm.ValueMember = "Id_Domain"
        CmbPost_Maghamat_Hokm.DataSource = New ClsDomain(ClsGlobal._Enum._Post_Maghamat, False)
        CmbPost_Maghamat_Hokm.SelectedIndex = -1


        ' _None and _OK both lead to view-only mode. Any other state leaves the date fields,
        ' Ckb_BandZ and the OK button as they were, and decides instead which group is editable.
        If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then


            TxtDtStart.Enabled = False
            TxtDtEnd.Enabled = False
            Ckb_BandZ.Enabled = False

            BtnCancel.Enabled = True
            ' The cancel button stays enabled with a new caption while OK is hidden, so nothing
            ' can be confirmed in this mode.
            BtnCancel.Text = "بستن"
            Btnok.Visible = False
            ' Only direct children of GrpBackKhadamat are disabled; controls nested inside a
            ' disabled child container are blocked through that container.
            For Each Ctrl As Control In GrpBackKhadamat.Controls
                Ctrl.Enabled = False
            Next
        Else
            ' The threshold splits the two groups. At 500, GrpHokm is enabled and GrpForm580 is
            ' disabled; at 1500 it is the reverse; at exactly 1000 both are disabled.
            GrpHokm.Enabled = info._Show_None_Calc < 1000
            GrpForm580.Enabled = info._Show_None_Calc > 1000

        End If

        ' Set last, so the flag becomes True only after every binding and state change above has
        ' run.
        _Intialized = True

    End Sub

End Class
