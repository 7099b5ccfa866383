' Copies the first row of a history view into the controls of a FrmStage580 instance, and also
' copies the person row when a ClsPrs argument is passed. Lookup codes that are missing are found
' by searching on text. After filling the controls, it makes sure the stage form has a draft
' record: a draft-status row's ID is reused, and otherwise a new draft is inserted while the row's
' ID is kept as the old one. Depending on the replacement flag, the current region, TxtCodeType
' and the retirement type, it then deletes dependent rows of the draft and copies the old record's
' dependent rows onto the new draft. The filling order matters, because later lookups read text
' from controls filled earlier.
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports Microsoft
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data
Imports System.Globalization


Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' ObjView must contain at least one row, because item 0 is read with no count check. When
    ''' _Var_TypeBazneshastegi is omitted, it holds the enum's zero value, which matches no named
    ''' case in the Select blocks below. TxtCodeType.Text must hold an integer, or CInt raises an
    ''' exception. The stage form is changed directly, and its draft and old ID fields are set here
    ''' for later saves.
    ''' </summary>
    Sub _Fill_FormStage580_History(ByRef ObjFrmStage580 As FrmStage580, ByVal ObjView As DataView, _
                      Optional ByVal _Var_Replaced As Boolean = False, _
                      Optional ByVal _Var_TypeBazneshastegi As ClsGlobal._TypeBazneshastegi = Nothing, _
                      Optional ByVal _var_ClsPrs As ClsPrs = Nothing)

        ' The person fields are read from the first row of the form's objClsPrs table. The
        ' argument only decides whether this block runs at all.
        If Not IsNothing(_var_ClsPrs) Then
            If Not IsDBNull(objClsPrs.Rows(0)("Status_Taahol")) Then
                ObjFrmStage580.CmbTaahol.SelectedValue = objClsPrs.Rows(0)("Status_Taahol")
            Else
                ' A null marital status selects the second list entry. It does not clear the list,
                ' unlike the other combos in this method.
                ObjFrmStage580.CmbTaahol.SelectedIndex = 1
            End If

            If Not IsDBNull(objClsPrs.Rows(0)("StatusWife_TbPrs")) Then
                ObjFrmStage580.CmbStatusWife.SelectedValue = objClsPrs.Rows(0)("StatusWife_TbPrs")
            Else
                ObjFrmStage580.CmbStatusWife.SelectedIndex = -1
            End If

            If Not IsDBNull(objClsPrs.Rows(0)("RegionShahrdari_TbPrs")) Then
                ' Inside the region code range 1101 to 1198, a stored region of 0 is replaced by
                ' the last two digits of the code. For example, 1105 gives the substring "05",
                ' which becomes 5. Codes 1100 and 1199 themselves fall outside the range.
                If CInt(_CurrentMantaghe) > 1100 And CInt(_CurrentMantaghe) < 1199 And IIf(IsDBNull(objClsPrs.Rows(0)("RegionShahrdari_TbPrs")), 0, objClsPrs.Rows(0)("RegionShahrdari_TbPrs")) = 0 Then
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedValue = CInt(CStr(CInt(_CurrentMantaghe)).Substring(2, 2))
                Else
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedValue = objClsPrs.Rows(0)("RegionShahrdari_TbPrs")
                End If
            Else
                ' With no stored region, a current region inside the same range still sets the
                ' list from its last two digits. Any other region clears the list.
                If CInt(_CurrentMantaghe) > 1100 And CInt(_CurrentMantaghe) < 1199 Then
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedValue = CInt(CStr(CInt(_CurrentMantaghe)).Substring(2, 2))
                Else
                    ObjFrmStage580.CmbRegionShahrdari_TbPrs.SelectedIndex = -1
                End If
            End If

            If Not IsDBNull(objClsPrs.Rows(0)("InsuranceOmr_TbPrs")) Then
                ' The stored value is assigned to Checked as is, so it must convert to Boolean.
                ObjFrmStage580.CkbInsuranceOmr_TbPrs.Checked = objClsPrs.Rows(0)("InsuranceOmr_TbPrs")
            Else
                ObjFrmStage580.CkbInsuranceOmr_TbPrs.Checked = False
            End If

        End If
       
        ' From here on, each view column maps to one control. Null gives an empty text box, an
        ' unselected combo (index -1), or a fixed fallback value where one is set.
        If Not IsDBNull(ObjView.Item(0)("madrak")) Then
            ObjFrmStage580.CmbMadrak.SelectedValue = ObjView.Item(0)("madrak")
        Else
            ObjFrmStage580.CmbMadrak.SelectedIndex = -1
        End If

        If Not IsDBNull(ObjView.Item(0)("DtMadrak")) Then
            ' Six-character dates get "13" in front, so "950101" becomes "13950101". Longer or
            ' shorter strings are copied unchanged.
            If CStr(ObjView.Item(0)("DtMadrak")).Length = 6 Then
                ObjFrmStage580.txtDtMadrak.Text = "13" + ObjView.Item(0)("DtMadrak")

            Else
                ObjFrmStage580.txtDtMadrak.Text = ObjView.Item(0)("DtMadrak")

            End If
        Else
            ObjFrmStage580.txtDtMadrak.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("ReshteMadrak")) Then
            ' The field text passes through _FixFarsi_Hokm before display. The CALRORIO match for this
            ' field later reads the same control text.
            ObjFrmStage580.TxtReshteMadrak.Text = _FixFarsi_Hokm(ObjView.Item(0)("ReshteMadrak"))
        Else
            ObjFrmStage580.TxtReshteMadrak.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("Address")) Then
            ObjFrmStage580.TxtAddress.Text = ObjView.Item(0)("Address")
        Else
            ObjFrmStage580.TxtAddress.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("kPosti")) Then
            ObjFrmStage580.TxtKPosti.Text = ObjView.Item(0)("kPosti")
        Else
            ObjFrmStage580.TxtKPosti.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("Tel")) Then
            ObjFrmStage580.TxtTel.Text = ObjView.Item(0)("Tel")
        Else
            ObjFrmStage580.TxtTel.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("Mob")) Then
            ObjFrmStage580.Txtmob.Text = ObjView.Item(0)("Mob")
        Else
            ObjFrmStage580.Txtmob.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("serialSh")) Then
            ObjFrmStage580.TxtSerial.Text = ObjView.Item(0)("serialSh")
        Else
            ObjFrmStage580.TxtSerial.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("SeriHarf")) Then
            ' A numeric series letter is taken as the combo's value key. Any other text is written
            ' into the combo's text, so a value not in the list still shows.
            If IsNumeric(ObjView.Item(0)("SeriHarf")) Then
                ObjFrmStage580.CmbSeriHarf.SelectedValue = ObjView.Item(0)("SeriHarf")
            Else
                ObjFrmStage580.CmbSeriHarf.Text = ObjView.Item(0)("SeriHarf")
            End If
        Else
            ObjFrmStage580.CmbSeriHarf.SelectedIndex = -1
        End If

        If Not IsDBNull(ObjView.Item(0)("SeriNumber")) Then
            ObjFrmStage580.TxtSeriNumber.Text = ObjView.Item(0)("SeriNumber")
        Else
            ObjFrmStage580.TxtSeriNumber.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("Nbank")) Then
            ' A null or non-numeric bank falls back to the list value 2.
            If IsNumeric(ObjView.Item(0)("Nbank")) Then
                ObjFrmStage580.CmbNbank.SelectedValue = ObjView.Item(0)("Nbank")
            Else
                ObjFrmStage580.CmbNbank.SelectedValue = 2
            End If
        Else
            ObjFrmStage580.CmbNbank.SelectedValue = 2
        End If

        If Not IsDBNull(ObjView.Item(0)("Cshobe")) Then
            ObjFrmStage580.TxtCshobe.Text = ObjView.Item(0)("Cshobe")
        Else
            ObjFrmStage580.TxtCshobe.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("Nshobe")) Then
            ObjFrmStage580.TxtNshobe.Text = ObjView.Item(0)("Nshobe")
        Else
            ObjFrmStage580.TxtNshobe.Text = String.Empty
        End If
        If Not IsDBNull(ObjView.Item(0)("ShHesab")) Then
            ObjFrmStage580.txtShHesab.Text = ObjView.Item(0)("ShHesab")
        Else
            ObjFrmStage580.txtShHesab.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("Tabaghe")) Then
            ObjFrmStage580.numTabagheh.Value = ObjView.Item(0)("Tabaghe")
        Else
            ' A null class sets the counter to its own Minimum rather than 0, so the assignment
            ' stays inside the control's allowed range.
            ObjFrmStage580.numTabagheh.Value = ObjFrmStage580.numTabagheh.Minimum
        End If

        If Not IsDBNull(ObjView.Item(0)("RotbeShoghli")) Then
            ObjFrmStage580.CmbRotbe.SelectedValue = ObjView.Item(0)("RotbeShoghli")
        Else
            ObjFrmStage580.CmbRotbe.SelectedIndex = -1
        End If

        If Not IsDBNull(ObjView.Item(0)("PerfectTalent")) Then
            ObjFrmStage580.CmbPerfectTalent.SelectedValue = ObjView.Item(0)("PerfectTalent")
        Else
            ObjFrmStage580.CmbPerfectTalent.SelectedIndex = -1
        End If

        If Not IsDBNull(ObjView.Item(0)("Rank")) Then
            ObjFrmStage580.cmbRank.SelectedValue = ObjView.Item(0)("Rank")

        Else
            ' A null rank selects list value 0 instead of clearing the combo.
            ObjFrmStage580.cmbRank.SelectedValue = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("GradeRotbe")) Then
            ObjFrmStage580.NumGradeRotbe.Value = ObjView.Item(0)("GradeRotbe")
        Else
            ObjFrmStage580.NumGradeRotbe.Value = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("TypeEstekhdam")) Then
            ObjFrmStage580.CmbTypeEstekhdam.SelectedValue = ObjView.Item(0)("TypeEstekhdam")
        Else
            ObjFrmStage580.CmbTypeEstekhdam.SelectedIndex = -1
        End If

        If Not IsDBNull(ObjView.Item(0)("TypeSandoughBazneshastegi")) Then
            If IsNumeric(ObjView.Item(0)("TypeSandoughBazneshastegi")) Then
                ObjFrmStage580.CmbBimebAZNESHASTEGI.SelectedValue = ObjView.Item(0)("TypeSandoughBazneshastegi")
            Else
                ' Null or non-numeric fund types both fall back to list value 1.
                ObjFrmStage580.CmbBimebAZNESHASTEGI.SelectedValue = 1
            End If
        Else
            ObjFrmStage580.CmbBimebAZNESHASTEGI.SelectedValue = 1
        End If

        If Not IsDBNull(ObjView.Item(0)("Raste")) Then
            ObjFrmStage580.CmbRaste.SelectedValue = ObjView.Item(0)("Raste")
        Else
            ObjFrmStage580.CmbRaste.SelectedIndex = -1
        End If

        If Not IsDBNull(ObjView.Item(0)("dtEstekhdam")) Then
            ' Same six-character handling as the degree date: "13" is put in front.
            If CStr(ObjView.Item(0)("dtEstekhdam")).Length = 6 Then
                ObjFrmStage580.txtDtEstekhdam.Text = "13" + ObjView.Item(0)("dtEstekhdam")

            Else
                ObjFrmStage580.txtDtEstekhdam.Text = ObjView.Item(0)("dtEstekhdam")

            End If
        Else
            ObjFrmStage580.txtDtEstekhdam.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("Isar")) Then
            ObjFrmStage580.CmbIsar.SelectedValue = ObjView.Item(0)("Isar")
        Else
            ObjFrmStage580.CmbIsar.SelectedIndex = -1
        End If

        If Not IsDBNull(ObjView.Item(0)("MsBargharari")) Then
            ' Numeric values select by key and other text is written into the combo. Null selects
            ' list value 56.
            If IsNumeric(ObjView.Item(0)("MsBargharari")) Then
                ObjFrmStage580.cmbMostanad.SelectedValue = ObjView.Item(0)("MsBargharari")
            Else
                ObjFrmStage580.cmbMostanad.Text = ObjView.Item(0)("MsBargharari")
            End If
        Else
            ObjFrmStage580.cmbMostanad.SelectedValue = 56
        End If

        If Not IsDBNull(ObjView.Item(0)("Post")) Then
            ' CmbNamePost.Text is set before the post code is resolved, because the search below
            ' reads that text.
            ObjFrmStage580.CmbNamePost.Text = _FixFarsi_Hokm(ObjView.Item(0)("Post"))
        Else
            ObjFrmStage580.CmbNamePost.Text = String.Empty
        End If

        If Not IsDBNull(ObjView.Item(0)("ID_TbPost")) Then
            ' A stored post ID of 0 means no code. The post table is then searched by the cleaned
            ' post name, and a match is taken only when exactly one row comes back. Both no rows
            ' and several rows clear the combo.
            If ObjView.Item(0)("ID_TbPost") = 0 Then
                Dim ObjInfoTable As New ClsTbPostData.InfoTable
                ObjInfoTable._Name_TbPost = _FixFarsi_Hokm(ObjFrmStage580.CmbNamePost.Text)
                Dim ObjClsTbPostData = New ClsTbPostAccess()._Search_ClsTbPostData(ObjInfoTable, _TypeDataBase.None, "")
                If ObjClsTbPostData.Rows.Count = 1 Then
                    ObjFrmStage580.CmbCodePost.SelectedValue = ObjClsTbPostData.Rows(0)("ID_TbPost")
                Else
                    ObjFrmStage580.CmbCodePost.SelectedIndex = -1
                End If
            Else
                ObjFrmStage580.CmbCodePost.SelectedValue = ObjView.Item(0)("ID_TbPost")
            End If
        Else
            ' A null post ID searches the same way but is more lenient. One row or several rows
            ' both take the first row's ID, and only zero rows clear the combo.
            Dim ObjInfoTable As New ClsTbPostData.InfoTable
            ObjInfoTable._Name_TbPost = _FixFarsi_Hokm(ObjFrmStage580.CmbNamePost.Text)
            Dim ObjClsTbPostData = New ClsTbPostAccess()._Search_ClsTbPostData(ObjInfoTable, _TypeDataBase.None, "")
            If ObjClsTbPostData.Rows.Count = 1 Then
                ObjFrmStage580.CmbCodePost.SelectedValue = ObjClsTbPostData.Rows(0)("ID_TbPost")
            Else
                If ObjClsTbPostData.Rows.Count = 0 Then
                    ObjFrmStage580.CmbCodePost.SelectedIndex = -1
                Else
                    ObjFrmStage580.CmbCodePost.SelectedValue = ObjClsTbPostData.Rows(0)("ID_TbPost")
                End If

            End If
        End If

        ' -1 means no stored CALRORIO code. The code is then found by matching the post name text,
        ' narrowed by the Rasteh matched from CmbRaste. Both controls are filled above, so this
        ' block must stay after them.
        If Not IsDBNull(ObjView.Item(0)("CodePost_Calrorio")) Then
            If ObjView.Item(0)("CodePost_Calrorio") <> -1 Then
                ObjFrmStage580.CmbCodePostCalrorio.SelectedValue = ObjView.Item(0)("CodePost_Calrorio")
            Else
                ' The inner call matches the CmbRaste text against the Rasteh table. Its result is
                ' passed to the outer call as the value for the Rasteh_TbXPost column, together
                ' with the post name text. Both tables are loaded in full through searches with
                ' empty InfoTables. A result of -1 means no match was found.
                Dim _Item As Long = FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", ObjFrmStage580.CmbNamePost.Text, _
                 New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, _TypeDataBase.None, ""), "Rasteh_TbXPost", _
                 FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", _FixFarsi_Hokm(ObjFrmStage580.CmbRaste.Text), _
                  New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, _TypeDataBase.None, ""), String.Empty, 0, -1), -1)
                If _Item <> -1 Then
                    ObjFrmStage580.CmbCodePostCalrorio.SelectedValue = _Item
                Else
                    ObjFrmStage580.CmbCodePostCalrorio.SelectedIndex = -1
                End If
            End If

        Else
            ' A null column does not overwrite an existing selection. The combo is cleared only
            ' when nothing is selected, so a value set by an earlier fill stays.
            If IsNothing(ObjFrmStage580.CmbCodePostCalrorio.SelectedValue) Then
                ObjFrmStage580.CmbCodePostCalrorio.SelectedIndex = -1
            End If
        End If

        If Not IsDBNull(ObjView.Item(0)("CodeMSodor_Calrorio")) Then
            If ObjView.Item(0)("CodeMSodor_Calrorio") <> -1 Then
                ObjFrmStage580.CmbCodeMsodorCalrorio.SelectedValue = ObjView.Item(0)("CodeMSodor_Calrorio")
            Else
                ' The issue-place code is matched against TxtMsodor text. This method never sets
                ' that text, so the match uses whatever the control already holds.
                Dim _Item As Long = FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._Msodor, "TeXt_TbXCity", "ID_TbXCity", _FixFarsi_Hokm(ObjFrmStage580.TxtMsodor.Text), _
                  New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, _TypeDataBase.None, ""), String.Empty, 0, -1)
                If _Item <> -1 Then
                    ObjFrmStage580.CmbCodeMsodorCalrorio.SelectedValue = _Item
                Else
                    ObjFrmStage580.CmbCodeMsodorCalrorio.SelectedIndex = -1
                End If
            End If
        Else
            If IsNothing(ObjFrmStage580.CmbCodeMsodorCalrorio.SelectedValue) Then
                ObjFrmStage580.CmbCodeMsodorCalrorio.SelectedIndex = -1
            End If
        End If

        If Not IsDBNull(ObjView.Item(0)("CodeMadrak_Calrorio")) Then
            If ObjView.Item(0)("CodeMadrak_Calrorio") <> -1 Then
                ObjFrmStage580.CmbCodeMadrakCalrorio.SelectedValue = ObjView.Item(0)("CodeMadrak_Calrorio")
            Else
                ' The degree code is matched from CmbMadrak.Text, which comes from the degree
                ' combo selected above.
                Dim _Item As Long = FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._MadrakTasili, "Text_TbXMadrak", "ID_TbXMadrak", _FixFarsi_Hokm(ObjFrmStage580.CmbMadrak.Text), _
                      New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(New ClsTbXMadrakData.InfoTable, _TypeDataBase.None, ""), String.Empty, 0, -1)
                If _Item <> -1 Then
                    ObjFrmStage580.CmbCodeMadrakCalrorio.SelectedValue = _Item
                Else
                    ObjFrmStage580.CmbCodeMadrakCalrorio.SelectedIndex = -1
                End If
            End If
        Else
            If IsNothing(ObjFrmStage580.CmbCodeMadrakCalrorio.SelectedValue) Then
                ObjFrmStage580.CmbCodeMadrakCalrorio.SelectedIndex = -1
            End If
        End If

        If Not IsDBNull(ObjView.Item(0)("CodeReshtehMadrak_Calrorio")) Then
            If ObjView.Item(0)("CodeReshtehMadrak_Calrorio") <> -1 Then
                ObjFrmStage580.CmbCodeReshteMadrakCalrorio.SelectedValue = ObjView.Item(0)("CodeReshtehMadrak_Calrorio")
            Else
                ' The field-of-study code is matched from TxtReshteMadrak.Text, which was filled
                ' with cleaned text above.
                Dim _Item As Long = FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._ReshtehMadrakTasili, "Text_TbXEduField", "ID_TbXEduField", _FixFarsi_Hokm(ObjFrmStage580.TxtReshteMadrak.Text), _
                    New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, _TypeDataBase.None, ""), String.Empty, 0, -1)
                If _Item <> -1 Then
                    ObjFrmStage580.CmbCodeReshteMadrakCalrorio.SelectedValue = _Item
                Else
                    ObjFrmStage580.CmbCodeReshteMadrakCalrorio.SelectedIndex = -1
                End If
            End If
        Else
            If IsNothing(ObjFrmStage580.CmbCodeReshteMadrakCalrorio.SelectedValue) Then
                ObjFrmStage580.CmbCodeReshteMadrakCalrorio.SelectedIndex = -1
            End If
        End If


        ' A null year, month or day of the early count each resets that counter to 0.
        If Not IsDBNull(ObjView.Item(0)("Sal_Tajil_TbH580")) Then
            ObjFrmStage580.NumSalTajil.Value = ObjView.Item(0)("Sal_Tajil_TbH580")
        Else
            ObjFrmStage580.NumSalTajil.Value = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("Mah_Tajil_TbH580")) Then
            ObjFrmStage580.NumMahTajil.Value = ObjView.Item(0)("Mah_Tajil_TbH580")
        Else
            ObjFrmStage580.NumMahTajil.Value = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("Roz_Tajil_TbH580")) Then
            ObjFrmStage580.NumRozTajil.Value = ObjView.Item(0)("Roz_Tajil_TbH580")
        Else
            ObjFrmStage580.NumRozTajil.Value = 0
        End If

        ' The stored service length goes to the service counters, which Next on the details saves.
        If Not IsDBNull(ObjView.Item(0)("Sabghe")) Then ObjFrmStage580.NumSanavat.Value = ObjView.Item(0)("Sabghe")
        ' These lines have no else branch. Unlike the fields above, a null Sabghe, Month or Day
        ' leaves the counter's previous value in place.
        If Not IsDBNull(ObjView.Item(0)("Month")) Then ObjFrmStage580.NumMah.Value = ObjView.Item(0)("Month")
        If Not IsDBNull(ObjView.Item(0)("Day")) Then ObjFrmStage580.NumRoz.Value = ObjView.Item(0)("Day")

        If Not IsDBNull(ObjView.Item(0)("TabagheTashvighi")) Then
            ObjFrmStage580.NumTabagheTashvighi.Value = ObjView.Item(0)("TabagheTashvighi")
        Else
            ObjFrmStage580.NumTabagheTashvighi.Value = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("GorohTashvighi")) Then
            ObjFrmStage580.NumGorohTashvighi.Value = ObjView.Item(0)("GorohTashvighi")
        Else
            ObjFrmStage580.NumGorohTashvighi.Value = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("ChildNo")) Then
            ObjFrmStage580.NumChildNo.Value = ObjView.Item(0)("ChildNo")
        Else
            ObjFrmStage580.NumChildNo.Value = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("GorohErfaghi")) Then
            ObjFrmStage580.NumGorohErfaghi.Value = ObjView.Item(0)("GorohErfaghi")
        Else
            ObjFrmStage580.NumGorohErfaghi.Value = 0
        End If

        If Not IsDBNull(ObjView.Item(0)("ID_Mantaghe")) Then
            ' The form's region comes from the row. A null region falls back to the current
            ' region.
            ObjFrmStage580._ID_Mantaghe = ObjView.Item(0)("ID_Mantaghe")
        Else
            ObjFrmStage580._ID_Mantaghe = CInt(_CurrentMantaghe)
        End If

        If Not IsDBNull(ObjView.Item(0)("Bimeh")) Then
            ' A true Bimeh checks the treatment box and sets the count, and a null count becomes
            ' 0. False or null only unchecks the box and leaves NumDarman unchanged.
            If ObjView.Item(0)("Bimeh") Then
                ObjFrmStage580.CkbDarman.Checked = True
                If Not IsDBNull(ObjView.Item(0)("Tedad")) Then
                    ObjFrmStage580.NumDarman.Value = ObjView.Item(0)("Tedad")
                Else
                    ObjFrmStage580.NumDarman.Value = 0
                End If
            Else
                ObjFrmStage580.CkbDarman.Checked = False
            End If
        Else
            ObjFrmStage580.CkbDarman.Checked = False
        End If

        If Not IsDBNull(ObjView(0)("ID_TbH580")) Then
            ' A null status counts as a draft. A draft row's ID becomes the form's working serial,
            ' so it is edited in place. A row with any other status has its ID stored as the old
            ' serial, and a new draft is made below.
            If IIf(IsDBNull(ObjView(0)("Status_TbH580")), _StateHokm._Pish, ObjView(0)("Status_TbH580")) = _StateHokm._Pish Then
                ObjFrmStage580._Nserial_TbH580 = ObjView(0)("ID_TbH580")

            Else
                ObjFrmStage580._Nserial_TbH580_Old = ObjView(0)("ID_TbH580")
            End If
        End If

        ' A working serial of -1 means no draft exists yet. A draft record is inserted, and the ID
        ' it returns becomes the working serial.
        If ObjFrmStage580._Nserial_TbH580 = -1 Then
            Dim ObjInfoTable As New ClsTbH580Data.InfoTable
            ' The execution date is taken from this form's txtDtEjra, not from the stage form.
            ObjInfoTable._dtEjra = txtDtEjra.Text
            If ObjView.Count <> 0 Then
                If Not IsDBNull(ObjView.Item(0)("ID_Mantaghe")) Then
                    ObjInfoTable._ID_Mantaghe = ObjView.Item(0)("ID_Mantaghe")
                Else
                    ObjInfoTable._ID_Mantaghe = CInt(_CurrentMantaghe)
                End If
            Else
                ObjInfoTable._ID_Mantaghe = CInt(_CurrentMantaghe)
            End If
            ObjInfoTable._ID_Mantaghe_Sodor = CInt(_CurrentMantaghe)
            ' This requires the form's objClsPrs to hold at least one row, even when no ClsPrs
            ' argument was passed.
            ObjInfoTable._ID_TbPrs = objClsPrs.Rows(0)("ID_TbPrs")
            ObjInfoTable._User_Modified = CStr(_CurrentUser)
            ObjInfoTable._DtRegister_TbH580 = _CurrentDate
            ObjInfoTable._Status_TbH580 = _StateHokm._Pish
            ObjInfoTable._Type_TbH580 = CType(CmbTypeHokm.SelectedValue, _TypeBazneshastegi)

            ' For a death-type ruling, the establishment date is the execution date plus one day.
            ' The execution date is read at fixed positions as "yyyy/mm/dd": "1400/05/10" gives
            ' year 1400, month 5 and day 10 in the Persian calendar at hour 11. One day is added,
            ' and the first ten characters of the date string in the current culture are kept.
            If ObjInfoTable._Type_TbH580 = _TypeBazneshastegi._Fot Then

                Dim objpc As New PersianCalendar
                Dim dateConvert As Date
                dateConvert = objpc.ToDateTime(CInt(ObjInfoTable._dtEjra.Substring(0, 4)), CInt(ObjInfoTable._dtEjra.Substring(5, 2)), CInt(ObjInfoTable._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                dateConvert = DateAdd(DateInterval.Day, 1, dateConvert)
                ObjInfoTable._DtBargharari = CStr(dateConvert).Substring(0, 10)
            End If

            ObjFrmStage580._Nserial_TbH580 = New ClsTbH580Access()._Insert(ObjInfoTable, _TypeDataBase.None, "")

        End If

        ' Cleanup runs when the record is a replacement or the current region is the Tehran
        ' retirement region. It happens only while the view row is still a draft, with a null
        ' status counting as draft.
        If _Var_Replaced Or _CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Then

            If IIf(IsDBNull(ObjView(0)("Status_TbH580")), _StateHokm._Pish, ObjView(0)("Status_TbH580")) = _StateHokm._Pish Then
                Select Case CInt(TxtCodeType.Text)

                    ' For code 1, heir rows linked to this ruling ID are deleted for death and
                    ' change types only.
                    Case 1
                        Select Case _Var_TypeBazneshastegi
                            Case _TypeBazneshastegi._Fot, _TypeBazneshastegi._Change
                                Dim ObjTbVares As New ClsTbVaresAccess()
                                ObjTbVares._Delete_TbH580(ObjView(0)("ID_TbH580"), _TypeDataBase.None, "")
                        End Select

                    Case 2
                        Select Case _Var_TypeBazneshastegi
                            Case _TypeBazneshastegi._Bazneshastegi
                                Dim ObjInfoTable As New ClsPrs.InfoTable
                                ObjInfoTable._ID_TbPrs = ObjView(0)("ID_TbPrs")
                                Dim ObjPrsResult = New ClsPrsAccess()._Search(ObjInfoTable, _TypeDataBase.None, "")
                                ' Exit Select leaves only the inner Select. Execution then
                                ' continues after the outer blocks, so a person lookup without
                                ' exactly one row skips the deletes.
                                If ObjPrsResult.Rows.Count <> 1 Then Exit Select

                                If Not IsDBNull(ObjPrsResult.Rows(0)("StateBaz")) Then
                                    ' Ruling rows and the four dependent tables for this ID are
                                    ' deleted only when the person's state is retired or deceased.
                                    ' A null state skips them.
                                    If ObjPrsResult.Rows(0)("StateBaz") = _stateBAz.Bazneshasteh Or ObjPrsResult.Rows(0)("StateBaz") = _stateBAz.Fot Then

                                        Dim OBJclshokm As New ClsHokmAccess
                                        OBJclshokm._Delete_TbH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580, _TypeDataBase.None, "")

                                        Dim ObjClsTbOneAccess As New ClsTbOneAccess
                                        ObjClsTbOneAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)

                                        Dim ObjClsTbTwoAccess As New ClsTbTwoAccess
                                        ObjClsTbTwoAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)

                                        Dim ObjClsTbThreeAccess As New ClsTbThreeAccess
                                        ObjClsTbThreeAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)

                                        Dim ObjClsTbFourAccess As New ClsTbFourAccess
                                        ObjClsTbFourAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)
                                    End If
                                End If

                            ' For a death type under code 2, nothing is deleted.
                            Case _TypeBazneshastegi._Fot

                        End Select

                    Case 3
                        ' Code 3 follows the same rule as code 2: the same state check leads to
                        ' the same five deletes, and a death type does nothing.
                        Select Case _Var_TypeBazneshastegi
                            Case _TypeBazneshastegi._Bazneshastegi
                                Dim ObjInfoTable As New ClsPrs.InfoTable
                                ObjInfoTable._ID_TbPrs = ObjView(0)("ID_TbPrs")
                                Dim ObjPrsResult = New ClsPrsAccess()._Search(ObjInfoTable, _TypeDataBase.None, "")
                                If ObjPrsResult.Rows.Count <> 1 Then Exit Select

                                If Not IsDBNull(ObjPrsResult.Rows(0)("StateBaz")) Then

                                    If ObjPrsResult.Rows(0)("StateBaz") = _stateBAz.Bazneshasteh Or ObjPrsResult.Rows(0)("StateBaz") = _stateBAz.Fot Then

                                        Dim OBJclshokm As New ClsHokmAccess
                                        OBJclshokm._Delete_TbH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580, _TypeDataBase.None, "")

                                        Dim ObjClsTbOneAccess As New ClsTbOneAccess
                                        ObjClsTbOneAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)

                                        Dim ObjClsTbTwoAccess As New ClsTbTwoAccess
                                        ObjClsTbTwoAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)

                                        Dim ObjClsTbThreeAccess As New ClsTbThreeAccess
                                        ObjClsTbThreeAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)

                                        Dim ObjClsTbFourAccess As New ClsTbFourAccess
                                        ObjClsTbFourAccess._Delete_TBH580(ObjView(0)("ID_TbH580"), _Type_For_Form._Form580)
                                    End If

                                End If

                            Case _TypeBazneshastegi._Fot

                        End Select

                End Select
            End If

        End If

        ' An old serial other than -1 means a new draft was made from a non-draft row. The old
        ' record's dependent rows are then copied onto the new working serial.
        If ObjFrmStage580._Nserial_TbH580_Old <> -1 Then

            Select Case CInt(TxtCodeType.Text)

                Case 1

                    Dim OBJclshokm As New ClsHokmAccess
                    ' Each call copies rows from the view row's ID, as source, to the new draft's
                    ' ID, as target.
                    OBJclshokm._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _TypeDataBase.None, "", _Type_For_Form._Form580, False)

                    Dim ObjClsTbOneAccess As New ClsTbOneAccess
                    ObjClsTbOneAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False)

                    Dim ObjClsTbTwoAccess As New ClsTbTwoAccess
                    ObjClsTbTwoAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False)

                    Dim ObjClsTbThreeAccess As New ClsTbThreeAccess
                    ObjClsTbThreeAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False)

                    Dim ObjClsTbFourAccess As New ClsTbFourAccess
                    ' Only the last copy, into TbFour, is checked. If it returns False, a critical
                    ' message box is shown, and the earlier copies stay in place.
                    If ObjClsTbFourAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False) = False Then
                        MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                    End If

                Case 2

                    Dim OBJclshokm As New ClsHokmAccess
                    OBJclshokm._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _TypeDataBase.None, "", _Type_For_Form._Form580, False)

                    Dim ObjClsTbOneAccess As New ClsTbOneAccess
                    ObjClsTbOneAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False)

                    Dim ObjClsTbTwoAccess As New ClsTbTwoAccess
                    ObjClsTbTwoAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False)

                    Dim ObjClsTbThreeAccess As New ClsTbThreeAccess
                    ObjClsTbThreeAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False)

                    Dim ObjClsTbFourAccess As New ClsTbFourAccess
                    ObjClsTbFourAccess._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580, _Type_For_Form._Form580, False)

                    ' Code 2 also copies the heir rows, and only that last result triggers the
                    ' message box.
                    Dim ObjTbVares As New ClsTbVaresAccess()
                    If ObjTbVares._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580) = False Then
                        MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                    End If

                Case 3

                    ' Code 3 copies only the heir rows, and the result of the call is not checked.
                    Dim ObjTbVares As New ClsTbVaresAccess()
                    ObjTbVares._Insert_All(ObjView(0)("ID_TbH580"), ObjFrmStage580._Nserial_TbH580)

            End Select

        End If
        Exit Sub

    End Sub


End Class
