' Prepares the retirement form for display by setting its controls from the form state, the
' retirement type and the form variant, which are read from fields of this partial class. First it
' hides the deferment and promotion inputs. In states other than insert it picks the opening tab,
' and when a global flag is set it builds a serial number from region parameters and the
' secretariat's last serial. It then fills combo boxes and grid value lists from domain tables
' and, if a retirement type is set, from city, post, degree and field tables. It writes the
' computed serial to _Str_sn and sets _initialized at the end.
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    Public Sub _intialize()

        ' These twelve labels and numeric boxes are hidden in every state; nothing in this method
        ' shows them again.
        LblSalTajil.Visible = False
        LblMahTajil.Visible = False
        LblRozTajil.Visible = False
        LblGorohErfaghi.Visible = False
        LblGorohTashvighi.Visible = False
        LblTabagheTashvighi.Visible = False
        NumSalTajil.Visible = False
        NumMahTajil.Visible = False
        NumRozTajil.Visible = False
        NumGorohErfaghi.Visible = False
        NumGorohTashvighi.Visible = False
        NumTabagheTashvighi.Visible = False

        ' In insert state the serial and date controls are hidden and no serial is computed, so
        ' the serial block below only runs for records that already exist.
        If _Form_State = ClsGlobal._state._insert Then
            LblDt.Visible = False
            LblSn.Visible = False
            TxtSn.Visible = False
            TxtDt.Visible = False
        Else
            ' The tab is chosen only in the None and OK states: the first tab for a normal
            ' retirement, the third for a death case. Other non-insert states leave the current
            ' tab as it is.
            If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then
                If _Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Bazneshastegi Then
                    TbpOne.Selected = True
                ElseIf _Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Fot Then
                    TbpThree.Selected = True
                End If
            End If
            If ClsGlobal._Form580_Show_Sn_Dt_Form Then

                Dim _select As New ClsTbSnDabirkhaneData.infoTable
                Dim _Str_Prefix As String = String.Empty
                Dim _Str_Suffix As String = String.Empty

                ' The date box gets the global current date string, and the year used for the
                ' serial lookup below is cut from this same string.
                TxtDt.Text = ClsGlobal._CurrentDate
                Dim _InfoTable As New ClsParameter.InfoTable
                _InfoTable._Selection = ClsParameter._Selection.Dabirkhane
                _InfoTable._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                ' Loads every parameter row for the current region under the secretariat
                ' selection, then narrows it by parameter type with RowFilter on a single
                ' DataView.
                Dim _DtParameter As ClsParameter = New ClsParameterAccess()._Search(_InfoTable, ClsGlobal._TypeDataBase.None, "")
                Dim _DvParameter As New DataView
                _DvParameter.Table = _DtParameter
                ' Parameter type 45 is the serial prefix. It is used only when exactly one row
                ' matches and the value is neither null nor "0", and it is followed by "/".
                _DvParameter.RowFilter = "Type_TbPara=45"
                If _DvParameter.Count = 1 Then
                    If Not IsDBNull(_DvParameter(0).Item("Value_TbPara")) Then
                        If _DvParameter(0).Item("Value_TbPara") <> "0" Then
                            TxtSn.Text += _DvParameter(0).Item("Value_TbPara") + "/"
                        End If
                    End If
                End If
                _select._Selection = ClsTbSnDabirkhaneData.Selection.LastSn
                ' Takes the first four characters of the current date as the year, so the date
                ' string has to begin with a four-digit year.
                _select._sal = ClsGlobal._CurrentDate.Substring(0, 4)
                Dim _Dt_Sn As ClsTbSnDabirkhaneData = New ClsTbSnDabirkhaneAccess()._Search(_select)
                ' The filter changes to parameter 43, the base value, before the branch so that
                ' both fallback paths below read it.
                _DvParameter.RowFilter = "Type_TbPara=43"

                ' Worked case: if the secretariat's last serial for the year is 120 and the prefix
                ' is P, the box shows "P/121" and _Str_sn becomes 121.
                If _Dt_Sn.Rows.Count = 1 Then

                    If Not IsDBNull(_Dt_Sn.Rows(0).Item("Sn")) Then
                        ' Adds one to the value in the first column of the single returned row and
                        ' appends it after any prefix.
                        TxtSn.Text = TxtSn.Text & CStr(_Dt_Sn.Rows(0)(0) + 1)
                        _Str_sn = _Dt_Sn.Rows(0)(0) + 1
                    Else
                        If _DvParameter.Count = 1 Then
                            ' If the year has a row but its serial is null, the base parameter
                            ' plus one is used instead. A base of 500 gives 501, because late
                            ' binding turns the stored text into a number before the addition.
                            TxtSn.Text = TxtSn.Text & CStr(_DvParameter(0).Item("Value_TbPara") + 1)
                            _Str_sn = _DvParameter(0).Item("Value_TbPara") + 1
                        Else
                            ' With neither a serial nor a single base parameter, numbering starts
                            ' from "0".
                            TxtSn.Text = TxtSn.Text & "0"
                            _Str_sn = 0
                        End If
                    End If

                Else
                    ' When the counter lookup does not return exactly one row, parameter 43 plus
                    ' one is used, as for a null serial.
                    If _DvParameter.Count = 1 Then
                        TxtSn.Text = TxtSn.Text & CStr(_DvParameter(0).Item("Value_TbPara") + 1)
                        _Str_sn = _DvParameter(0).Item("Value_TbPara") + 1
                    Else
                        TxtSn.Text = TxtSn.Text & "0"
                    End If
                End If
                ' Parameter type 46 is the suffix, added after "/" under the same one-row,
                ' non-null, non-"0" test. Prefix P, serial 121 and suffix S give "P/121/S".
                _DvParameter.RowFilter = "Type_TbPara=46"
                If _DvParameter.Count = 1 Then
                    If Not IsDBNull(_DvParameter(0).Item("Value_TbPara")) Then
                        If _DvParameter(0).Item("Value_TbPara") <> "0" Then
                            TxtSn.Text += "/" + _DvParameter(0).Item("Value_TbPara")
                        End If
                    End If
                End If

            End If
        End If

        ' This gender table is also used as the value list for the gender column of the heirs grid
        ' further down.
        Dim _domain As New ClsDomain(ClsGlobal._Enum._Jensiat, False)
        CmbJensiat.DataSource = _domain
        CmbJensiat.DisplayMember = "Name_Domain"
        CmbJensiat.ValueMember = "Id_Domain"

        Dim _DmTaaholView As New ClsDomain(ClsGlobal._Enum._Taahol, False)
        CmbTaahol.DataSource = _DmTaaholView
        CmbTaahol.ValueMember = "Id_Domain"
        CmbTaahol.DisplayMember = "Name_Domain"

        ' The grid value lists turn stored domain ids into display names. They are filled for
        ' every form state and retirement type.
        grdinfo.RootTable.Columns("RotbeShoghli").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Rotbe, False)).DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("PerfectTalent").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Estedad, False)).DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("RotbeHerfei").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)).DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("Rank").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Rank, False)).DefaultView, "Id_Domain", "Name_Domain")
        grdinfo.RootTable.Columns("Course").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Course, False)).DefaultView, "Id_Domain", "Name_Domain")
        ' Comparing with Nothing tests the retirement type against its zero value, so this branch
        ' runs for any nonzero type and the Else branch handles the unset case.
        If Not _Var_TypeBazneshastegi = Nothing Then

            'Cmb code msodor 
            Dim Infocity As New ClsTbXCityData.InfoTable
            ' The search uses an empty InfoTable and an empty filter string, and the result is the
            ' full city table.
            Dim DtCity As ClsTbXCityData = New ClsTbXCityAccess()._Search_ClsTbXCityData(Infocity, ClsGlobal._TypeDataBase.None, "")
            ' Sorting the DefaultView orders both combos bound to this table, because a DataTable
            ' data source is displayed through its default view.
            DtCity.DefaultView.Sort = "TeXt_TbXCity"
            ' Both city combos are bound to the same table, so they share one binding position on
            ' the form. Picking a code in one moves the other to the matching city name.
            CmbCodeMsodorCalrorio.DataSource = DtCity
            CmbCodeMsodorCalrorio.ValueMember = "ID_TbXCity"
            CmbCodeMsodorCalrorio.DisplayMember = "Code_TbXCity"

            'Cmb msodor Calrorio
            CmbMsodorCalrorio.DataSource = DtCity
            CmbMsodorCalrorio.ValueMember = "ID_TbXCity"
            CmbMsodorCalrorio.DisplayMember = "TeXt_TbXCity"

            Dim DvHellPost As New DataView
            Dim InfoTbPost As New ClsTbXPostData.InfoTable
            Dim DtTbPost As ClsTbXPostData = New ClsTbXPostAccess()._Search_ClsTbXPostData(InfoTbPost, ClsGlobal._TypeDataBase.None, "")
            DtTbPost.DefaultView.Sort = "Text_TbXPost"
            'Cmb code Postt Calrorio
            CmbCodePostCalrorio.DataSource = DtTbPost
            CmbCodePostCalrorio.ValueMember = "ID_TbXPost"
            CmbCodePostCalrorio.DisplayMember = "Code_TbXPost"

            'Cmb Postcspf.
            CmbPostCalrorio.DataSource = DtTbPost
            CmbPostCalrorio.ValueMember = "ID_TbXPost"
            CmbPostCalrorio.DisplayMember = "Text_TbXPost"

            Dim DvHellName As New DataView
            Dim InfoName As New ClsTbPostData.InfoTable
            Dim DTNamePost As ClsTbPostData = New ClsTbPostAccess()._Search_ClsTbPostData(InfoName, ClsGlobal._TypeDataBase.None, "")
            DTNamePost.DefaultView.Sort = "Name_TbPost"
            'Cmb name Postt 
            CmbCodePost.DataSource = DTNamePost
            CmbCodePost.ValueMember = "ID_TbPost"
            CmbCodePost.DisplayMember = "Code_TbPost"

            CmbNamePost.DataSource = DTNamePost
            CmbNamePost.ValueMember = "ID_TbPost"
            CmbNamePost.DisplayMember = "Name_TbPost"

            Dim InfoTbxMadrak As New ClsTbXMadrakData.InfoTable
            Dim DtTbxMadrak As ClsTbXMadrakData = New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(InfoTbxMadrak, ClsGlobal._TypeDataBase.None, "")
            DtTbxMadrak.DefaultView.Sort = "Text_TbXMadrak"
            'Cmb Madrak CALRORIO.
            CmbCodeMadrakCalrorio.DataSource = DtTbxMadrak
            CmbCodeMadrakCalrorio.ValueMember = "ID_TbXMadrak"
            CmbCodeMadrakCalrorio.DisplayMember = "Code_TbXMadrak"

            CmbMadrakCalrorio.DataSource = DtTbxMadrak
            CmbMadrakCalrorio.ValueMember = "ID_TbXMadrak"
            CmbMadrakCalrorio.DisplayMember = "Text_TbXMadrak"

            Dim DvTbxReshteMadrak As New DataView
            Dim InfoTbxReshteMadrak As New ClsTbXEduFieldData.InfoTable
            Dim DtTbxReshteMadrak As ClsTbXEduFieldData = New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(InfoTbxReshteMadrak, ClsGlobal._TypeDataBase.None, "")
            DtTbxReshteMadrak.DefaultView.Sort = "Text_TbXEduField"
            'Cmb ReshteMadrak CALRORIO.
            CmbCodeReshteMadrakCalrorio.DataSource = DtTbxReshteMadrak
            CmbCodeReshteMadrakCalrorio.ValueMember = "ID_TbXEduField"
            CmbCodeReshteMadrakCalrorio.DisplayMember = "Code_TbXEduField"

            CmbReshteMadrakCalrorio.DataSource = DtTbxReshteMadrak
            CmbReshteMadrakCalrorio.ValueMember = "ID_TbXEduField"
            CmbReshteMadrakCalrorio.DisplayMember = "Text_TbXEduField"


            Me.cmbRank.DataSource = New ClsDomain(ClsGlobal._Enum._Rank, False)
            Me.cmbRank.ValueMember = "Id_Domain"
            Me.cmbRank.DisplayMember = "Name_Domain"
            ' The rank combo starts at domain id 0.
            Me.cmbRank.SelectedValue = 0

            ' CmbRotbe is bound again further down with a fresh Rotbe table, and that later
            ' binding is the one in effect.
            Dim _dmRotbeHerfei As New ClsDomain(ClsGlobal._Enum._Rotbe, False)
            Me.CmbRotbe.DataSource = _dmRotbeHerfei
            Me.CmbRotbe.ValueMember = "Id_Domain"
            Me.CmbRotbe.DisplayMember = "Name_Domain"

            Me.CmbPerfectTalent.DataSource = New ClsDomain(ClsGlobal._Enum._Estedad, False)
            Me.CmbPerfectTalent.ValueMember = "Id_Domain"
            Me.CmbPerfectTalent.DisplayMember = "Name_Domain"

            Dim _dmSeri As New ClsDomain(ClsGlobal._Enum._Seri, False)
            Me.CmbSeriHarf.DataSource = _dmSeri
            Me.CmbSeriHarf.ValueMember = "Id_Domain"
            Me.CmbSeriHarf.DisplayMember = "Name_Domain"

            ' The bank list is wrapped in a DataView so the same view can fill the bank column of
            ' the heirs grid. The combo defaults to id 2.
            Dim _dm2 As New DataView
            _dm2.Table = New ClsDomain(ClsGlobal._Enum._Bank, False)
            CmbNbank.ValueMember = "Id_Domain"
            CmbNbank.DisplayMember = "Name_Domain"
            CmbNbank.DataSource = _dm2
            CmbNbank.SelectedValue = 2

            Dim _dmRaste As New ClsDomain(ClsGlobal._Enum._Rasteh, False)
            Me.CmbRaste.DataSource = _dmRaste
            Me.CmbRaste.ValueMember = "Id_Domain"
            Me.CmbRaste.DisplayMember = "Name_Domain"

            Me.CmbBimebAZNESHASTEGI.DataSource = New ClsDomain(ClsGlobal._Enum._TypeGhanonoBazneshtehi, False)
            Me.CmbBimebAZNESHASTEGI.ValueMember = "Id_Domain"
            Me.CmbBimebAZNESHASTEGI.DisplayMember = "Name_Domain"
            ' The retirement-law combo defaults to domain id 1.
            Me.CmbBimebAZNESHASTEGI.SelectedValue = 1

            Dim _dmTypeEstekhdam As New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)
            Me.CmbTypeEstekhdam.DataSource = _dmTypeEstekhdam
            Me.CmbTypeEstekhdam.ValueMember = "Id_Domain"
            Me.CmbTypeEstekhdam.DisplayMember = "Name_Domain"

            Dim _DmIsargari As New ClsDomain(ClsGlobal._Enum._Isargari, False)
            ' CmbIsar and CmbJensiat are both rebound later in this branch, so their final data
            ' sources are the tables created there.
            Me.CmbIsar.DataSource = _DmIsargari
            Me.CmbIsar.ValueMember = "Id_Domain"
            Me.CmbIsar.DisplayMember = "Name_Domain"

            Dim _DmRotbe As New ClsDomain(ClsGlobal._Enum._Rotbe, False)
            Me.CmbRotbe.DataSource = _DmRotbe
            Me.CmbRotbe.ValueMember = "Id_Domain"
            Me.CmbRotbe.DisplayMember = "Name_Domain"

            Dim _DmMadrak As New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
            Me.CmbMadrak.DataSource = _DmMadrak
            Me.CmbMadrak.DisplayMember = "Name_Domain"
            Me.CmbMadrak.ValueMember = "Id_Domain"

            GrdVares.RootTable.Columns("Nbank_TbVares").ValueList.PopulateValueList(_dm2, "Id_Domain", "Name_Domain")
            GrdVares.RootTable.Columns("Jens_TbVares").ValueList.PopulateValueList(_domain.DefaultView, "Id_Domain", "Name_Domain")
            Dim _dm As New ClsDomain(ClsGlobal._Enum._Nesbat, False)
            GrdVares.RootTable.Columns("Nesbat_TbVares").ValueList.PopulateValueList(_dm.DefaultView, "Id_Domain", "Name_Domain")
            Dim _dvMostanad As New DataView
            _dvMostanad.Table = New ClsDomain(ClsGlobal._Enum._MostanadBazneshastegi, False)
            cmbMostanad.DataSource = _dvMostanad
            cmbMostanad.ValueMember = "Id_Domain"
            cmbMostanad.DisplayMember = "Name_Domain"
            ' Setting Text selects the item whose display name matches the string for the default
            ' document type.
            cmbMostanad.Text = ClsGlobal.GetString_MostanadBazneshastegi(ClsGlobal._MostanadBazneshastegi._Made103GhMKhK)
            CmbIsar.DataSource = New ClsDomain(ClsGlobal._Enum._Isargari, False)
            CmbIsar.ValueMember = "Id_Domain"
            CmbIsar.DisplayMember = "Name_Domain"
            CmbJensiat.DataSource = New ClsDomain(ClsGlobal._Enum._Jensiat, False)
            CmbJensiat.ValueMember = "Id_Domain"
            CmbJensiat.DisplayMember = "Name_Domain"

            ' The region list is built in memory with ids 1 to 22 and a Persian "region" label
            ' before each number. The columns are added without a type, so they hold strings.
            Dim _dt As New DataTable("Region")
            _dt.Columns.Add("Id_Domain")
            _dt.Columns.Add("Name_Domain")
            For _i As Integer = 1 To 22
                Dim _dr As DataRow
                _dr = _dt.NewRow
                _dr("Id_Domain") = _i
                _dr("Name_Domain") = " منطقه " & _i
                _dt.Rows.Add(_dr)
            Next
            CmbRegionShahrdari_TbPrs.DataSource = _dt
            CmbRegionShahrdari_TbPrs.ValueMember = "Id_Domain"
            CmbRegionShahrdari_TbPrs.DisplayMember = "Name_Domain"

            ' Only region codes strictly between 1100 and 1199 preselect a municipal region. For
            ' 1105, the text "1105" yields "05" at positions 2–3, so region 5 is selected. Any
            ' other code leaves the combo with no selection.
            If ClsGlobal._CurrentMantaghe > 1100 And ClsGlobal._CurrentMantaghe < 1199 Then
                CmbRegionShahrdari_TbPrs.SelectedValue = CInt(CInt(ClsGlobal._CurrentMantaghe).ToString.Substring(2, 2))
            Else
                CmbRegionShahrdari_TbPrs.SelectedIndex = -1
            End If

            '==============۹۴/۹/۲۳
            Me.CmbStatusWife.DataSource = New ClsDomain(ClsGlobal._Enum._Status_Wife, False)
            Me.CmbStatusWife.ValueMember = "Id_Domain"
            Me.CmbStatusWife.DisplayMember = "Name_Domain"
            Me.CmbStatusWife.SelectedIndex = -1

            ' Value lists for the dependants grid: relation, gender, marital status, occupation
            ' state and spouse status.
            GrdinfoTakafol.RootTable.Columns("Nesbat_TbTakafol").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Nesbat, False)).DefaultView, "Id_Domain", "Name_Domain")
            GrdinfoTakafol.RootTable.Columns("Jensiat_TbTakafol").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Jensiat, False)).DefaultView, "Id_Domain", "Name_Domain")
            GrdinfoTakafol.RootTable.Columns("Status_Taahol_TbTakafol").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Taahol, False)).DefaultView, "Id_Domain", "Name_Domain")
            GrdinfoTakafol.RootTable.Columns("OccupationState_TbTakafol").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._OccupationState, False)).DefaultView, "Id_Domain", "Name_Domain")
            GrdinfoTakafol.RootTable.Columns("StatusWife_TbPrs").ValueList.PopulateValueList((New ClsDomain(ClsGlobal._Enum._Status_Wife, False)).DefaultView, "Id_Domain", "Name_Domain")

            ' The form variant decides the layout. The 580 and exemption variants hide the
            ' veterans' debt group. The shortfall-debt variant hides the service-years group,
            ' shrinks grdinfo to fit above the debt group, hides GrdinfoFour and sets the four
            ' debt boxes to 0.
            If (_Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580) Or (_Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor) Then
                GrpBedehiJanbazan.Visible = False
            ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor Then
                GrpSanavat.Visible = False
                ' Worked case: with a 400-pixel tab and a 120-pixel debt group, grdinfo's height
                ' becomes 270 and its width is kept.
                grdinfo.Size = New Size(grdinfo.Width, TbpOne.Height - GrpBedehiJanbazan.Height - 10)
                GrdinfoFour.Visible = False 'InfoTable گرید
                TxtMabnaBedehi.Text = 0
                TxtBedehiKosor.Text = 0
                TxtMabnaBedehiHoghogh.Text = 0
                TxtBedehiHoghogh.Text = 0
            End If
            ' The account group can be edited only for a normal retirement; in a death case it is
            ' disabled.
            GrpHesab.Enabled = _Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Bazneshastegi
        Else
            ' With no retirement type, the only change is that the exemption variant relabels the
            ' Next button with the Persian word for "Confirm".
            If _Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor Then
                BtnNext.Text = "تایید"
            End If
        End If
        ' The flag is set only after every binding above has run, so any code that reads it sees
        ' true only once this setup is complete.
        _initialized = True
    End Sub
End Class
