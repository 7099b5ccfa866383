' Fills the input fields of the page loaded in WbrMain with values taken from this form's
' controls, from its grids' data sources and from form-level fields, choosing the page by the
' value of _Current_Level. The grid-backed steps write one row per call, picked by a
' _Last_index_Insert_ counter that this method reads but does not change, so repeated calls refill
' the same row until that counter moves. Dates are turned into digit strings without separators
' before being written, and most numeric text first goes through _FixFarsiNumber_To_English. Two
' steps ask once whether to refill a page and remember that they asked in their _Showed_ flags.
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls
Imports System.xml
Imports System.Data.Sql
Imports System.Data.SqlClient


Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs one fill step for the page that _Current_Level names. Every case looks elements up by
    ''' id through WbrMain.Document.GetElementById. That call gives Nothing for an id the loaded
    ''' page lacks, and the chained SetAttribute or GetAttribute then throws, so the page in WbrMain
    ''' has to match _Current_Level when this is called. The method changes _InfoPrs,
    ''' _Count_MainInfoPrs, their _Showed_ flags and _record_TbOne_Without_Erfaghi, but not
    ''' _Current_Level or any _Last_index_Insert_ counter.
    ''' </summary>
    Function _Fill_Form() As Boolean
        ' Only one case runs per call, and a level with no case here leaves the page untouched.
        Select Case _Current_Level
            Case _Level._Sign
                ' And does not short-circuit, so all four boxes are read even when _Calrorio_IsConnect
                ' is False, and each must exist on the page. The login fields are filled only
                ' while every one of them is blank, so text already entered is not overwritten.
                If _Calrorio_IsConnect And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName").GetAttribute("Value").ToString = "" _
                    And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword").GetAttribute("Value") = "" _
                    And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName").GetAttribute("Value") = "" _
                    And WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily").GetAttribute("Value") = "" Then
                    ' The four values come from the _Calrorio_ fields rather than from controls,
                    ' so those fields must hold the login and register data before this level is
                    ' filled.
                    WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtUserName").SetAttribute("Value", _Calrorio_UserName)
                    WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtPassword").SetAttribute("Value", _Calrorio_Password)
                    WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtName").SetAttribute("Value", _Calrorio_NameRegisterInfo)
                    WbrMain.Document.GetElementById("ContentPlaceHolder1_ContentPlaceHolder_detail_txtFamily").SetAttribute("Value", _Calrorio_FamilyRegisterInfo)
                End If
            Case _Level._SetCode
                ' The national code is copied exactly as typed in TxtCmeli, with no
                ' _FixFarsiNumber_To_English pass, unlike the numeric fields of the later steps.
                WbrMain.Document.GetElementById("ContentPlaceHolder1_txtNationalCode").SetAttribute("Value", TxtCmeli.Text)

            Case _Level._Info_Hoviiati
                ' The refill question appears only in a manual run (_Automat False) and only when
                ' identity data is already marked as loaded (_InfoPrs True). After the first
                ' showing, _Showed_InfoPrs is set whatever the answer, so the question does not
                ' come back while that flag stays True. The default button is the second one (No),
                ' so pressing Enter keeps _InfoPrs True and the block below writes nothing. In an
                ' automatic run with _InfoPrs True, no question appears and nothing is filled.
                If _InfoPrs = True And _Automat = False And _Showed_InfoPrs = False Then
                    If MessageBox.Show("آیا دوباره می خواهید اطلاعات هويتي این صفحه را دوباره بارگذاری نمایید؟", "هشدار", MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' Clearing _InfoPrs is what lets the fill block below run on this same
                        ' call.
                        _InfoPrs = False
                    End If
                    _Showed_InfoPrs = True
                End If
                ' The fill block runs on the first visit (_InfoPrs False) or after the user has
                ' agreed to reload.
                If _InfoPrs = False Then
                    ' The page offers either a ddlUnit drop-down or a txtUnit text box for the
                    ' organisation. When the drop-down is absent, the name from CmbDastgahCalrorio
                    ' is typed into the text box; otherwise the code from CmbCodeDastgahCalrorio
                    ' is set on the drop-down.
                    If IsNothing(WbrMain.Document.GetElementById("ddlUnit")) Then
                        Dim Dastgah As String = _FixFarsi_For_Calrorio(CmbDastgahCalrorio.Text)
                        ' Removes the fixed parenthesised word after _FixFarsi_For_Calrorio has
                        ' normalised the name. Replace matches exactly, so this literal has to be
                        ' spelled the way the normalised text spells it.
                        Dastgah = Dastgah.Replace("(دولتي)", "")
                        WbrMain.Document.GetElementById("txtUnit").SetAttribute("Value", Dastgah)
                    Else
                        WbrMain.Document.GetElementById("ddlUnit").SetAttribute("Value", _FixFarsiNumber_To_English(CmbCodeDastgahCalrorio.Text))
                    End If

                    ' The same city code from Cmb_Calrorio_CodeShahrestanMantaghe is used again
                    ' later for ddlPayCity on the main-info page.
                    WbrMain.Document.GetElementById("ddlUnitCity").SetAttribute("Value", _FixFarsiNumber_To_English(Cmb_Calrorio_CodeShahrestanMantaghe.Text))
                    WbrMain.Document.GetElementById("txtMostakhdemNo").SetAttribute("Value", _FixFarsiNumber_To_English(TxtShMostakhdem.Text))
                    WbrMain.Document.GetElementById("txtSodourCity").SetAttribute("Value", _FixFarsiNumber_To_English(Cmb_Calrorio_CodeMsodor.Text))
                    ' SelectedValue is compared with 1 under late binding. Any other value,
                    ' including Nothing (which compares as 0), selects the female button instead.
                    If CmbJensiat.SelectedValue = 1 Then
                        WbrMain.Document.GetElementById("rbtnMale").SetAttribute("Value", "rbtnMale")
                    Else
                        WbrMain.Document.GetElementById("rbtnFemale").SetAttribute("Value", "rbtnFemale")
                    End If

                End If

            Case _Level._Info_Main
                ' This uses the same ask-once pattern as the identity page, but keyed on the
                ' counter _Count_MainInfoPrs: any non-zero count means the page was filled before,
                ' and answering Yes resets it to 0 so the block below runs. _Automat is not part
                ' of this condition, so the question can also appear in an automatic run.
                If _Count_MainInfoPrs <> 0 And _Showed_MainInfoPrs = False Then
                    If MessageBox.Show("آیا دوباره می خواهید اطلاعات اصلی این صفحه را دوباره بارگذاری نمایید؟", "هشدار", MessageBoxButtons.YesNo,
                           MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        _Count_MainInfoPrs = 0
                    End If
                    _Showed_MainInfoPrs = True
                End If
                ' Nothing in this block changes _Count_MainInfoPrs, so repeated calls keep
                ' refilling the page while it stays 0.
                If _Count_MainInfoPrs = 0 Then
                    WbrMain.Document.GetElementById("txtGradeCode").SetAttribute("Value", _FixFarsiNumber_To_English(CmbCodeMadrakCalrorio.Text))
                    ' keypress is invoked right after each code is written so that it acts on the
                    ' new value. The grade code and the course code are handled the same way.
                    WbrMain.Document.GetElementById("txtGradeCode").InvokeMember("keypress")

                    WbrMain.Document.GetElementById("txtCourseCode").SetAttribute("Value", _FixFarsiNumber_To_English(CmbCodeReshteMadrakCalrorio.Text))
                    WbrMain.Document.GetElementById("txtCourseCode").InvokeMember("keypress")

                    ' This date conversion recurs throughout. The text is split on _Dt_Seplator
                    ' and the three parts are joined with no separator, and a value exactly six
                    ' characters long also gets 13 in front of its year. With a slash separator,
                    ' 99/1/5 becomes 139915 and 1399/01/05 becomes 13990105. A value with fewer
                    ' than three parts makes the index (1) or (2) throw.
                    Dim DateShamsi As String = txtDtMadrak.Text
                    If DateShamsi.Length = 6 Then
                        WbrMain.Document.GetElementById("txtMadrakDate").SetAttribute("Value", _FixFarsiNumber_To_English("13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                    Else
                        WbrMain.Document.GetElementById("txtMadrakDate").SetAttribute("Value", _FixFarsiNumber_To_English(DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                    End If

                    ' DateShamsi is reused here to hold the text returned by GetString_Isargari.
                    ' With no selection it is empty, and none of the four keyword tests below
                    ' matches.
                    If IsNothing(CmbIsar.SelectedValue) Then
                        DateShamsi = String.Empty
                    Else
                        DateShamsi = GetString_Isargari(CmbIsar.SelectedValue)
                    End If
                    ' The four keyword tests are independent, so one text can tick several
                    ' checkboxes. This block only sets checkboxes and does not clear any, so a
                    ' tick from an earlier fill of the page stays.
                    If DateShamsi.Contains("رزمنده") = True Then
                        WbrMain.Document.GetElementById("chbRazmandeh").SetAttribute("Value", "1")
                    End If
                    If DateShamsi.Contains("اسارت") = True Then
                        WbrMain.Document.GetElementById("chbAzadeh").SetAttribute("Value", "1")
                    End If
                    If DateShamsi.Contains("جانیاز") = True Then
                        WbrMain.Document.GetElementById("chbJanbaz").SetAttribute("Value", "1")
                    End If
                    If DateShamsi.Contains("شهید") = True Then
                        WbrMain.Document.GetElementById("chbShahed").SetAttribute("Value", "1")
                    End If

                    ' The SelectedValue of CmbBimebAZNESHASTEGI is written without conversion, as
                    ' are the values for ddlRasteh, ddlJobRankCode and ddlFirstEstablishDoc below.
                    ' Those combos' values therefore have to be the codes the page's drop-downs
                    ' accept.
                    WbrMain.Document.GetElementById("ddlEmpState").SetAttribute("Value", CmbBimebAZNESHASTEGI.SelectedValue)

                    ' The employment date goes through the same split-and-join conversion as the
                    ' certificate date above.
                    DateShamsi = txtDtEstekhdam.Text
                    If DateShamsi.Length = 6 Then
                        WbrMain.Document.GetElementById("txtEmpDate").SetAttribute("Value", _FixFarsiNumber_To_English("13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                    Else
                        WbrMain.Document.GetElementById("txtEmpDate").SetAttribute("Value", _FixFarsiNumber_To_English(DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                    End If

                    WbrMain.Document.GetElementById("ddlRasteh").SetAttribute("Value", CmbRaste.SelectedValue)

                    WbrMain.Document.GetElementById("txtPost").SetAttribute("Value", _FixFarsiNumber_To_English(CmbCodePostCalrorio.Text))

                    WbrMain.Document.GetElementById("ddlJobRankCode").SetAttribute("Value", CmbRotbe.SelectedValue)
                    WbrMain.Document.GetElementById("txtGroup").SetAttribute("Value", _FixFarsiNumber_To_English(TxtTabagheh.Text))

                    ' These two radio buttons are driven through their checked attribute, unlike
                    ' most fields here, which use Value. Only one of the two is set on each call.
                    If CkbDarman.Checked = True Then
                        WbrMain.Document.GetElementById("rbtnTakmiliYes").SetAttribute("checked", "True")
                    Else
                        WbrMain.Document.GetElementById("rbtnTakmiliNo").SetAttribute("checked", "True")
                    End If
                    WbrMain.Document.GetElementById("ddlFirstEstablishDoc").SetAttribute("Value", cmbMostanad.SelectedValue)

                    ' _DtEjra_Global is converted like the other dates only when it contains the
                    ' separator. A value without one is written as it is after digit conversion,
                    ' so an already compact 13990105 passes through unchanged.
                    If _DtEjra_Global.Contains(_Dt_Seplator) Then
                        DateShamsi = _DtEjra_Global
                        If DateShamsi.Length = 6 Then
                            WbrMain.Document.GetElementById("txtRetireDate").SetAttribute("Value", _FixFarsiNumber_To_English("13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                        Else
                            WbrMain.Document.GetElementById("txtRetireDate").SetAttribute("Value", _FixFarsiNumber_To_English(DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                        End If
                    Else
                        WbrMain.Document.GetElementById("txtRetireDate").SetAttribute("Value", _FixFarsiNumber_To_English(_DtEjra_Global))
                    End If

                    ' A non-empty _DtFot ticks chbIsDead and writes the death date. An empty one
                    ' clears the date but leaves chbIsDead as it was. _DtFot and _DtBargharari are
                    ' written without the split-and-join step.
                    If _DtFot <> String.Empty Then
                        WbrMain.Document.GetElementById("chbIsDead").SetAttribute("checked", "True")
                        WbrMain.Document.GetElementById("txtDeathDate").SetAttribute("Value", _FixFarsiNumber_To_English(_DtFot))
                    Else
                        WbrMain.Document.GetElementById("txtDeathDate").SetAttribute("Value", "")
                    End If
                    If _DtBargharari <> String.Empty Then
                        WbrMain.Document.GetElementById("txtMovEstablishDate").SetAttribute("Value", _FixFarsiNumber_To_English(_DtBargharari))
                    Else
                        WbrMain.Document.GetElementById("txtMovEstablishDate").SetAttribute("Value", "")
                    End If
                    ' The payment city reuses the combo that also fed ddlUnitCity.
                    WbrMain.Document.GetElementById("ddlPayCity").SetAttribute("Value", _FixFarsiNumber_To_English(Cmb_Calrorio_CodeShahrestanMantaghe.Text))

                    WbrMain.Document.GetElementById("txtSepehrAccNo").SetAttribute("Value", String.Format(_FixFarsiNumber_To_English(txtShHesab.Text), "D"))
                    WbrMain.Document.GetElementById("txtBranchCode").SetAttribute("Value", String.Format(_FixFarsiNumber_To_English(TxtCshobe.Text), "D"))
                    ' The address is copied as typed, while the postal code, phone and mobile keep
                    ' only what _ExtractNumber_From_String returns for them.
                    WbrMain.Document.GetElementById("txtAddress").SetAttribute("Value", TxtAddress.Text)
                    WbrMain.Document.GetElementById("txtPostalCode").SetAttribute("Value", String.Format(_ExtractNumber_From_String(TxtKPosti.Text), "D"))
                    WbrMain.Document.GetElementById("txtPhone").SetAttribute("Value", String.Format(_ExtractNumber_From_String(TxtTel.Text), "D"))
                    WbrMain.Document.GetElementById("txtMobile").SetAttribute("Value", String.Format(_ExtractNumber_From_String(Txtmob.Text), "D"))
                End If
            Case _Level._Info_Hokm
                Dim DV_Result As New DataView
                ' The grid's DataSource object is used directly, so it has to be a DataView. The
                ' RowFilter and Sort set below stay on that object, which is the grid's own
                ' source.
                DV_Result = grdinfo.DataSource
                ' The filter keeps rows whose Show is null, plus one of two groups. For most
                ' regions it adds rows whose Show equals 1 followed by the region's number, so a
                ' region valued 5 gives Show = 15. For _Tehran_Shahr_Bazneshastegi,
                ' _Setad_MadaresGhir and _Test it adds rows with Show above 1000 instead. In a
                ' DataView expression AND binds before OR, so the Shoghl<>0 test applies only to
                ' that second group, and rows with a null Show pass whatever their Shoghl.
                DV_Result.RowFilter = "Show is null " & IIf(_CurrentMantaghe <> _Manategh._Tehran_Shahr_Bazneshastegi And _CurrentMantaghe <> _Manategh._Setad_MadaresGhir And _CurrentMantaghe <> _Manategh._Test, " or Show = 1" & _CurrentMantaghe, " or Show > 1000") & " and " & "Shoghl" & "<>0"
                ' With this sort, _Last_index_Insert_Hokm counts rulings in Dtstart order rather
                ' than in the order the rows were stored.
                DV_Result.Sort = "Dtstart"
                ' Once the counter reaches the number of filtered rows, nothing is written, and an
                ' empty view skips the whole step.
                If _Last_index_Insert_Hokm < DV_Result.Count Then
                    ' TmrMain is started only while FrmWait is showing.
                    If FrmWait.Visible = True Then
                        TmrMain.Start()
                    End If

                    ' When a row's Dtstart is null, txt2FromDate keeps whatever the page already
                    ' held, and the year checks further down then read that older value.
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Dtstart")) = False Then
                        Dim DateShamsi As String = DV_Result(_Last_index_Insert_Hokm)("Dtstart")
                        If DateShamsi.Length = 6 Then
                            WbrMain.Document.GetElementById("txt2FromDate").SetAttribute("Value", _FixFarsiNumber_To_English("13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                        Else
                            WbrMain.Document.GetElementById("txt2FromDate").SetAttribute("Value", _FixFarsiNumber_To_English(DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                        End If

                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("DtEnd")) = False Then
                        Dim DateShamsi As String = DV_Result(_Last_index_Insert_Hokm)("DtEnd")
                        If DateShamsi.Length = 6 Then
                            WbrMain.Document.GetElementById("txt2ToDate").SetAttribute("Value", _FixFarsiNumber_To_English("13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                        Else
                            WbrMain.Document.GetElementById("txt2ToDate").SetAttribute("Value", _FixFarsiNumber_To_English(DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString))
                        End If

                    End If

                    ' The rank, group and teacher-grade fields are skipped when their column is
                    ' null, so the page keeps its values; the amount fields from Shoghl onward
                    ' write 0 instead.
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("RotbeShoghli")) = False Then
                        WbrMain.Document.GetElementById("ddl2JobRankCode").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("RotbeShoghli"))
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Tabaghe")) = False Then
                        WbrMain.Document.GetElementById("txt2Group").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Tabaghe"))
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Rank")) = False Then
                        WbrMain.Document.GetElementById("ddl2Teachergrade").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Rank"))
                    End If
                    ' The post code is resolved through TbXPost, and exactly one match is
                    ' required. No match, several matches or a null Code_TbXPost all write 0. When
                    ' CodePost_Calrorio itself is null, txt2Post keeps its previous value.
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("CodePost_Calrorio")) = False Then
                        Dim Info As New ClsTbXPostData.InfoTable
                        Info._ID_TbXPost = DV_Result(_Last_index_Insert_Hokm)("CodePost_Calrorio")
                        Dim TbXPostAccess As New ClsTbXPostAccess

                        ' _Search_ClsTbXPostData is called with only the post id set on Info. Only
                        ' the row count of its result and Code_TbXPost of the first row are used.
                        Dim tb_result As ClsTbXPostData = TbXPostAccess._Search_ClsTbXPostData(Info, _TypeDataBase.None, "")
                        If tb_result.Rows.Count = 1 Then
                            If IsDBNull(tb_result.Rows(0)("Code_TbXPost")) = False Then
                                WbrMain.Document.GetElementById("txt2Post").SetAttribute("Value", tb_result.Rows(0)("Code_TbXPost"))
                            Else
                                WbrMain.Document.GetElementById("txt2Post").SetAttribute("Value", 0)
                            End If
                        Else
                            WbrMain.Document.GetElementById("txt2Post").SetAttribute("Value", 0)
                        End If
                    End If
                    ' keypress is invoked on txt2Post even when CodePost_Calrorio was null and the
                    ' field was not written on this call.
                    WbrMain.Document.GetElementById("txt2Post").InvokeMember("keypress")

                    ' Each of the nine amount fields from here to txt2SakhtiKar follows one rule:
                    ' a null column writes 0, and any other value is written as stored. The page
                    ' ids do not follow the column names; for example FogholadeIsarGari feeds
                    ' txt2FogholadehShoghl and FogholadeShoghl feeds txt2Takhasoi. A change to the
                    ' mapping therefore has to be made pair by pair.
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Shoghl")) = False Then
                        WbrMain.Document.GetElementById("txt2MabnaSalary").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Shoghl"))
                    Else
                        WbrMain.Document.GetElementById("txt2MabnaSalary").SetAttribute("Value", 0)
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("FogholadeModiriat")) = False Then
                        WbrMain.Document.GetElementById("txt2HaghSarparasti").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("FogholadeModiriat"))
                    Else
                        WbrMain.Document.GetElementById("txt2HaghSarparasti").SetAttribute("Value", 0)
                    End If

                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Shaghel")) = False Then
                        WbrMain.Document.GetElementById("txt2AfzayeshSanavati").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Shaghel"))
                    Else
                        WbrMain.Document.GetElementById("txt2AfzayeshSanavati").SetAttribute("Value", 0)
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("TafavotTatbigh")) = False Then
                        WbrMain.Document.GetElementById("txt2TafavoteTatbigh").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("TafavotTatbigh"))
                    Else
                        WbrMain.Document.GetElementById("txt2TafavoteTatbigh").SetAttribute("Value", 0)
                    End If

                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("FogholadeIsarGari")) = False Then
                        WbrMain.Document.GetElementById("txt2FogholadehShoghl").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("FogholadeIsarGari"))
                    Else
                        WbrMain.Document.GetElementById("txt2FogholadehShoghl").SetAttribute("Value", 0)
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("KhGang")) = False Then
                        WbrMain.Document.GetElementById("txt2FogholadehJazb").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("KhGang"))
                    Else
                        WbrMain.Document.GetElementById("txt2FogholadehJazb").SetAttribute("Value", 0)
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("FogholAdeNeshanhaiDolai")) = False Then
                        WbrMain.Document.GetElementById("txt2Barjestegi").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("FogholAdeNeshanhaiDolai"))
                    Else
                        WbrMain.Document.GetElementById("txt2Barjestegi").SetAttribute("Value", 0)
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("FogholadeShoghl")) = False Then
                        WbrMain.Document.GetElementById("txt2Takhasoi").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("FogholadeShoghl"))
                    Else
                        WbrMain.Document.GetElementById("txt2Takhasoi").SetAttribute("Value", 0)
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("FogholadeSakhtiKar")) = False Then
                        WbrMain.Document.GetElementById("txt2SakhtiKar").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("FogholadeSakhtiKar"))
                    Else
                        WbrMain.Document.GetElementById("txt2SakhtiKar").SetAttribute("Value", 0)
                    End If

                    ' Each of the four extra payment slots is filled only when its _CodePardakht_
                    ' code is non-zero and the row's Sayer_ amount is neither null nor 0; the
                    ' drop-down then gets the code and the text box gets the amount. Every other
                    ' case writes 0 to the drop-down and an empty string to the amount, clearing
                    ' anything left from a previous ruling. Example: _CodePardakht_1 = 12 with
                    ' Sayer_1 = 500000 selects 12 and writes 500000, while Sayer_1 = 0 clears the
                    ' slot.
                    If _CodePardakht_1 <> 0 Then
                        If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Sayer_1")) = False Then
                            ' The null test sits outside this comparison because comparing DBNull
                            ' with 0 under late binding would throw.
                            If DV_Result(_Last_index_Insert_Hokm)("Sayer_1") <> 0 Then
                                WbrMain.Document.GetElementById("ddl2tSayer1").SetAttribute("Value", _CodePardakht_1)
                                WbrMain.Document.GetElementById("txt2Sayer1").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Sayer_1"))
                            Else
                                WbrMain.Document.GetElementById("ddl2tSayer1").SetAttribute("Value", 0)
                                WbrMain.Document.GetElementById("txt2Sayer1").SetAttribute("Value", "")
                            End If
                        Else
                            WbrMain.Document.GetElementById("ddl2tSayer1").SetAttribute("Value", 0)
                            WbrMain.Document.GetElementById("txt2Sayer1").SetAttribute("Value", "")
                        End If
                    Else
                        WbrMain.Document.GetElementById("ddl2tSayer1").SetAttribute("Value", 0)
                        WbrMain.Document.GetElementById("txt2Sayer1").SetAttribute("Value", "")
                    End If
                    If _CodePardakht_2 <> 0 Then
                        If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Sayer_2")) = False Then
                            If DV_Result(_Last_index_Insert_Hokm)("Sayer_2") <> 0 Then
                                WbrMain.Document.GetElementById("ddl2tSayer2").SetAttribute("Value", _CodePardakht_2)
                                WbrMain.Document.GetElementById("txt2Sayer2").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Sayer_2"))
                            Else
                                WbrMain.Document.GetElementById("ddl2tSayer2").SetAttribute("Value", 0)
                                WbrMain.Document.GetElementById("txt2Sayer2").SetAttribute("Value", "")
                            End If
                        Else
                            WbrMain.Document.GetElementById("ddl2tSayer2").SetAttribute("Value", 0)
                            WbrMain.Document.GetElementById("txt2Sayer2").SetAttribute("Value", "")
                        End If
                    Else
                        WbrMain.Document.GetElementById("ddl2tSayer2").SetAttribute("Value", 0)
                        WbrMain.Document.GetElementById("txt2Sayer2").SetAttribute("Value", "")
                    End If
                    If _CodePardakht_3 <> 0 Then
                        If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Sayer_3")) = False Then
                            If DV_Result(_Last_index_Insert_Hokm)("Sayer_3") <> 0 Then
                                WbrMain.Document.GetElementById("ddl2tSayer3").SetAttribute("Value", _CodePardakht_3)
                                WbrMain.Document.GetElementById("txt2Sayer3").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Sayer_3"))
                            Else
                                WbrMain.Document.GetElementById("ddl2tSayer3").SetAttribute("Value", 0)
                                WbrMain.Document.GetElementById("txt2Sayer3").SetAttribute("Value", "")
                            End If
                        Else
                            WbrMain.Document.GetElementById("ddl2tSayer3").SetAttribute("Value", 0)
                            WbrMain.Document.GetElementById("txt2Sayer3").SetAttribute("Value", "")
                        End If
                    Else
                        WbrMain.Document.GetElementById("ddl2tSayer3").SetAttribute("Value", 0)
                        WbrMain.Document.GetElementById("txt2Sayer3").SetAttribute("Value", "")
                    End If
                    If _CodePardakht_4 <> 0 Then
                        If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Sayer_4")) = False Then
                            If DV_Result(_Last_index_Insert_Hokm)("Sayer_4") <> 0 Then
                                WbrMain.Document.GetElementById("ddl2tSayer4").SetAttribute("Value", _CodePardakht_4)
                                WbrMain.Document.GetElementById("txt2Sayer4").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Sayer_4"))
                            Else
                                WbrMain.Document.GetElementById("ddl2tSayer4").SetAttribute("Value", 0)
                                WbrMain.Document.GetElementById("txt2Sayer4").SetAttribute("Value", "")
                            End If
                        Else
                            WbrMain.Document.GetElementById("ddl2tSayer4").SetAttribute("Value", 0)
                            WbrMain.Document.GetElementById("txt2Sayer4").SetAttribute("Value", "")
                        End If
                    Else
                        WbrMain.Document.GetElementById("ddl2tSayer4").SetAttribute("Value", 0)
                        WbrMain.Document.GetElementById("txt2Sayer4").SetAttribute("Value", "")
                    End If
                    ' txt2FogholadehVijeh follows the same null-to-0 rule as the amounts above.
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Vige")) = False Then
                        WbrMain.Document.GetElementById("txt2FogholadehVijeh").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Vige"))
                    Else
                        WbrMain.Document.GetElementById("txt2FogholadehVijeh").SetAttribute("Value", 0)
                    End If
                    ' The fields below depend on the year of the start date read back from the
                    ' page, which is why this comes after txt2FromDate is written. A length above
                    ' 3 makes Substring(0, 4) safe to take. A shorter value clears all three
                    ' dependent fields.
                    If WbrMain.Document.GetElementById("txt2FromDate").GetAttribute("Value").Length > 3 Then
                        ' Example with a txt2FromDate of 13990105: the year 1399 is above 1397, so
                        ' a non-null TafavotBandYe98 is written. For 1397 or earlier, or a null
                        ' column, the field is emptied. CInt throws if the first four characters
                        ' are not a number.
                        If CInt(WbrMain.Document.GetElementById("txt2FromDate").GetAttribute("Value").Substring(0, 4)) > 1397 And IsDBNull(DV_Result(_Last_index_Insert_Hokm)("TafavotBandYe98")) = False Then
                            WbrMain.Document.GetElementById("txtTafavotBandYe98").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("TafavotBandYe98"))
                        Else
                            WbrMain.Document.GetElementById("txtTafavotBandYe98").SetAttribute("Value", "")
                        End If
                        ' From the year 1397 on, Tadil is written, or 0 when it is null. For 1396
                        ' and earlier, txtTafavotTadil97 is not touched and keeps its previous
                        ' content.
                        If CInt(WbrMain.Document.GetElementById("txt2FromDate").GetAttribute("Value").Substring(0, 4)) > 1396 Then
                            If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("Tadil")) = False Then
                                WbrMain.Document.GetElementById("txtTafavotTadil97").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("Tadil"))
                            Else
                                WbrMain.Document.GetElementById("txtTafavotTadil97").SetAttribute("Value", 0)
                            End If
                        End If

                        ' The four-character string is compared with 1405 as a number through late
                        ' binding. Before 1405, txt2FoghKhas1405 is emptied. From 1405 on it takes
                        ' FogholadeKhas, or an empty string when that is null, unlike the 0 the
                        ' other amounts get.
                        If WbrMain.Document.GetElementById("txt2FromDate").GetAttribute("Value").Substring(0, 4) < 1405 Then
                            WbrMain.Document.GetElementById("txt2FoghKhas1405").SetAttribute("Value", "")
                        Else
                            If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("FogholadeKhas")) = False Then
                                WbrMain.Document.GetElementById("txt2FoghKhas1405").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("FogholadeKhas"))
                            Else
                                WbrMain.Document.GetElementById("txt2FoghKhas1405").SetAttribute("Value", "")
                            End If
                        End If
                    Else
                        WbrMain.Document.GetElementById("txtTafavotBandYe98").SetAttribute("Value", "")
                        WbrMain.Document.GetElementById("txtTafavotTadil97").SetAttribute("Value", "")
                        WbrMain.Document.GetElementById("txt2FoghKhas1405").SetAttribute("Value", "")
                    End If

                    ' txtFoghRotbeh is filled for every row, whatever the start-date year.
                    If IsDBNull(DV_Result(_Last_index_Insert_Hokm)("FogholadeRotbeBandi")) = False Then
                        WbrMain.Document.GetElementById("txtFoghRotbeh").SetAttribute("Value", DV_Result(_Last_index_Insert_Hokm)("FogholadeRotbeBandi"))
                    Else
                        WbrMain.Document.GetElementById("txtFoghRotbeh").SetAttribute("Value", 0)
                    End If

                End If
            Case _Level._Info_S36

                Dim DV_Result As New DataView
                ' A new DataView is built over the grid's DataSource, which therefore has to be a
                ' DataTable. The filters below stay on this view.
                DV_Result.Table = grdInfoOne.DataSource
                ' The rows are counted in two steps. The first takes all rows. After the filter
                ' below, the rows whose description carries the keyword are subtracted, leaving
                ' the count of the others. Example: 10 rows with 3 matching leave 7 in
                ' _record_TbOne_Without_Erfaghi.
                _record_TbOne_Without_Erfaghi = DV_Result.Count
                ' The keyword is matched in two spellings that differ only in the Arabic or
                ' Persian form of one letter, so text stored with either form is caught.
                DV_Result.RowFilter = "Sharhe_TbOne Like '%ارفاقی%'  or Sharhe_TbOne Like '%ارفاقي%' "
                DV_Result.Sort = "StartDate_TbOne"
                _record_TbOne_Without_Erfaghi = _record_TbOne_Without_Erfaghi - DV_Result.Count

                ' In VB, And binds before Or, so the test reads: all three page fields are 0, or
                ' all three are blank, and, checked last by AndAlso, at least one matching row
                ' exists. The totals are therefore written only while the page shows no earlier
                ' value, which keeps a later call from overwriting them.
                If (WbrMain.Document.GetElementById("txt36ErfaghiDay").GetAttribute("Value").ToString = "0" _
                    And WbrMain.Document.GetElementById("txt36ErfaghiMonth").GetAttribute("Value").ToString = "0" _
                    And WbrMain.Document.GetElementById("txt36ErfaghiYear").GetAttribute("Value").ToString = "0" _
                    Or WbrMain.Document.GetElementById("txt36ErfaghiDay").GetAttribute("Value").ToString.Trim = "" _
                    And WbrMain.Document.GetElementById("txt36ErfaghiMonth").GetAttribute("Value").ToString.Trim = "" _
                    And WbrMain.Document.GetElementById("txt36ErfaghiYear").GetAttribute("Value").ToString.Trim = "") _
                    AndAlso DV_Result.Count <> 0 Then

                    ' These are Int64 accumulators, and a null column adds nothing. Example: rows
                    ' of 1 year 2 months 10 days and 0 years 11 months 25 days sum to 1, 13 and 35
                    ' before Sum_Sanavat is called.
                    Dim Sal_Ers As Int64 = 0
                    Dim Mah_Ers As Int64 = 0
                    Dim Ruz_Ers As Int64 = 0

                    For ind As Integer = 0 To DV_Result.Count - 1
                        If IsDBNull(DV_Result(ind)("Years_TbOne")) = False Then
                            Sal_Ers += DV_Result(ind)("Years_TbOne")
                        End If
                        If IsDBNull(DV_Result(ind)("Month_TbOne")) = False Then
                            Mah_Ers += DV_Result(ind)("Month_TbOne")
                        End If
                        If IsDBNull(DV_Result(ind)("Days_TbOne")) = False Then
                            Ruz_Ers += DV_Result(ind)("Days_TbOne")
                        End If

                    Next
                    ' The three totals are handed to Sum_Sanavat before being written; the page
                    ' receives whatever the three variables hold once it returns.
                    Sum_Sanavat(Sal_Ers, Mah_Ers, Ruz_Ers, 1)

                    WbrMain.Document.GetElementById("txt36ErfaghiYear").SetAttribute("Value", Sal_Ers)
                    WbrMain.Document.GetElementById("txt36ErfaghiMonth").SetAttribute("Value", Mah_Ers)
                    WbrMain.Document.GetElementById("txt36ErfaghiDay").SetAttribute("Value", Ruz_Ers)

                    ' The confirm button is clicked only when the page has one, so the totals can
                    ' still be written on a page without it.
                    If IsNothing(WbrMain.Document.GetElementById("btn36ErfaghiOk")) = False Then
                        WbrMain.Document.GetElementById("btn36ErfaghiOk").InvokeMember("click")
                    End If

                End If
                ' The filter is inverted to keep the other rows, still sorted by StartDate_TbOne,
                ' and _Last_index_Insert_One counts within this filtered view. Rows matching the
                ' keyword are therefore never reached through that index.
                DV_Result.RowFilter = "Sharhe_TbOne not Like '%ارفاقی%'  and Sharhe_TbOne not Like '%ارفاقي%' "

                ' Past the last of these rows, nothing below runs.
                If _Last_index_Insert_One < DV_Result.Count Then


                    If IsDBNull(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")) = False Then

                        ' Both the description and each keyword pass through
                        ' _FixFarsi_For_Calrorio, so the Contains tests compare text in one
                        ' normalised form. The branches are tried in order and the first match
                        ' wins. The two-keyword tests sit ahead of the single-keyword tests that
                        ' share a word with them, so moving the lone test for value 1 earlier
                        ' would change rows that carry both words. Unmatched text gives 2.
                        If _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("غير")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("رسمي")) = True Then

                            WbrMain.Document.GetElementById("ddl36KhedmatOnvan").SetAttribute("Value", "2")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("غير")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("دولتي")) = True Then
                            WbrMain.Document.GetElementById("ddl36KhedmatOnvan").SetAttribute("Value", "3")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("خدمت داوطلبانه در جبهه")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("جبهه")) Then
                            WbrMain.Document.GetElementById("ddl36KhedmatOnvan").SetAttribute("Value", "6")

                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("پيماني")) = True Then
                            WbrMain.Document.GetElementById("ddl36KhedmatOnvan").SetAttribute("Value", "7")

                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_One)("Sharhe_TbOne")).Contains(_FixFarsi_For_Calrorio("رسمي")) = True Then
                            WbrMain.Document.GetElementById("ddl36KhedmatOnvan").SetAttribute("Value", "1")

                        Else
                            WbrMain.Document.GetElementById("ddl36KhedmatOnvan").SetAttribute("Value", "2")

                        End If

                    End If
                    ' Dates and periods are written only when the drop-down holds something other
                    ' than 0. With a null description the drop-down was not set on this call, so
                    ' this reads whatever the page had.
                    If WbrMain.Document.GetElementById("ddl36KhedmatOnvan").GetAttribute("Value") <> "0" Then
                        If IsDBNull(DV_Result(_Last_index_Insert_One)("StartDate_TbOne")) = False And IsDBNull(DV_Result(_Last_index_Insert_One)("StartDate_TbOne")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_One)("StartDate_TbOne")
                            ' These dates use the split-and-join conversion but, unlike the ruling
                            ' and main-info pages, skip _FixFarsiNumber_To_English. The same holds
                            ' for the later service pages and the heir page.
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt36FromDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt36FromDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_One)("EndDate_TbOne")) = False And IsDBNull(DV_Result(_Last_index_Insert_One)("EndDate_TbOne")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_One)("EndDate_TbOne")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt36ToDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt36ToDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If

                        ' The service period is computed from the two dates rather than read from
                        ' the row. The Days_, Month_ and Years_TbOne columns go to the Kosour
                        ' fields instead.
                        Dim Year_Cs, Mah_Cs, Ruz_Cs As Integer
                        Year_Cs = 0
                        Mah_Cs = 0
                        Ruz_Cs = 0
                        ' The period is written only when Calc_Per_Bazneshastegi returns True; on
                        ' False, the three Khed fields keep their previous values. The raw column
                        ' values are passed, including DBNull when a date is missing.
                        If Calc_Per_Bazneshastegi(DV_Result(_Last_index_Insert_One)("StartDate_TbOne"), DV_Result(_Last_index_Insert_One)("EndDate_TbOne"), Year_Cs, Mah_Cs, Ruz_Cs, False) Then
                            WbrMain.Document.GetElementById("txt36KhedDay").SetAttribute("Value", Ruz_Cs)
                            WbrMain.Document.GetElementById("txt36KhedMonth").SetAttribute("Value", Mah_Cs)
                            WbrMain.Document.GetElementById("txt36KhedYear").SetAttribute("Value", Year_Cs)
                        End If
                        ' The unit code comes from _Set_Parameter with _CodeDastgah and a region:
                        ' _MantagheSelectedPrs for the _Tehran_Shahr_Bazneshastegi and _Test
                        ' regions, and _CurrentMantaghe for any other.
                        WbrMain.Document.GetElementById("txt36UnitCode").SetAttribute("Value", _Set_Parameter(Parameter._CodeDastgah, IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi Or _CurrentMantaghe = _Manategh._Test, _MantagheSelectedPrs, _CurrentMantaghe)))

                        ' The unit field is clicked after being written so that the page acts on
                        ' the new code. txt36KosourDay is clicked the same way below, while the
                        ' month and year fields are not.
                        WbrMain.Document.GetElementById("txt36UnitCode").InvokeMember("click")
                        ' A null Kosour column writes the string 0.
                        If IsDBNull(DV_Result(_Last_index_Insert_One)("Days_TbOne")) = False Then
                            WbrMain.Document.GetElementById("txt36KosourDay").SetAttribute("Value", DV_Result(_Last_index_Insert_One)("Days_TbOne"))
                        Else
                            WbrMain.Document.GetElementById("txt36KosourDay").SetAttribute("Value", "0")
                        End If
                        WbrMain.Document.GetElementById("txt36KosourDay").InvokeMember("click")

                        If IsDBNull(DV_Result(_Last_index_Insert_One)("Month_TbOne")) = False Then
                            WbrMain.Document.GetElementById("txt36KosourMonth").SetAttribute("Value", DV_Result(_Last_index_Insert_One)("Month_TbOne"))
                        Else
                            WbrMain.Document.GetElementById("txt36KosourMonth").SetAttribute("Value", "0")
                        End If

                        If IsDBNull(DV_Result(_Last_index_Insert_One)("Years_TbOne")) = False Then
                            WbrMain.Document.GetElementById("txt36KosourYear").SetAttribute("Value", DV_Result(_Last_index_Insert_One)("Years_TbOne"))
                        Else
                            WbrMain.Document.GetElementById("txt36KosourYear").SetAttribute("Value", "0")

                        End If
                    End If
                End If
            Case _Level._Info_S37

                Dim DV_Result As New DataView
                ' This view is built over the grid's DataSource as in the previous step and sorted
                ' by start date with no filter, so _Last_index_Insert_Two counts every row.
                DV_Result.Table = GrdinfoTwo.DataSource
                DV_Result.Sort = "StartDate_TbTwo"
                If _Last_index_Insert_Two < DV_Result.Count Then

                    If IsDBNull(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")) = False Then

                        ' The first matching branch wins, and every branch needs all of its
                        ' keywords. A text holding only part of a set falls through to the later
                        ' tests and finally to 5.
                        If _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("آماده")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("به")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("خدمت")) = True Then

                            WbrMain.Document.GetElementById("ddl37KhedmatOnvan").SetAttribute("Value", "2")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("موجه")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("غيبت")) = True Then
                            WbrMain.Document.GetElementById("ddl37KhedmatOnvan").SetAttribute("Value", "3")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("ماموريت")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("به")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("دستگاه")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("هاي")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("غير")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("شمول")) = True Then
                            WbrMain.Document.GetElementById("ddl37KhedmatOnvan").SetAttribute("Value", "4")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("ساير")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("خدمت")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("ها")) = True Then
                            WbrMain.Document.GetElementById("ddl37KhedmatOnvan").SetAttribute("Value", "5")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("نيمه")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Two)("Sharhe_TbTwo")).Contains(_FixFarsi_For_Calrorio("وقت")) = True Then
                            WbrMain.Document.GetElementById("ddl37KhedmatOnvan").SetAttribute("Value", "1")
                        Else
                            WbrMain.Document.GetElementById("ddl37KhedmatOnvan").SetAttribute("Value", "5")
                        End If

                    End If
                    ' This is the same gate as on the previous page: a drop-down value other than
                    ' 0 lets the dates and the period be written.
                    If WbrMain.Document.GetElementById("ddl37KhedmatOnvan").GetAttribute("Value") <> "0" Then
                        If IsDBNull(DV_Result(_Last_index_Insert_Two)("StartDate_TbTwo")) = False And IsDBNull(DV_Result(_Last_index_Insert_Two)("StartDate_TbTwo")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_Two)("StartDate_TbTwo")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt37FromDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt37FromDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Two)("EndDate_TbTwo")) = False And IsDBNull(DV_Result(_Last_index_Insert_Two)("EndDate_TbTwo")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_Two)("EndDate_TbTwo")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt37ToDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt37ToDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If

                        ' Unlike the previous page, the period here is taken from the Days_,
                        ' Months_ and Years_TbTwo columns, with 0 on null, rather than computed
                        ' from the dates.
                        If IsDBNull(DV_Result(_Last_index_Insert_Two)("Days_TbTwo")) = False Then
                            WbrMain.Document.GetElementById("txt37KhedDay").SetAttribute("Value", DV_Result(_Last_index_Insert_Two)("Days_TbTwo"))
                        Else
                            WbrMain.Document.GetElementById("txt37KhedDay").SetAttribute("Value", "0")
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Two)("Months_TbTwo")) = False Then
                            WbrMain.Document.GetElementById("txt37KhedMonth").SetAttribute("Value", DV_Result(_Last_index_Insert_Two)("Months_TbTwo"))
                        Else
                            WbrMain.Document.GetElementById("txt37KhedMonth").SetAttribute("Value", "0")
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Two)("Years_TbTwo")) = False Then
                            WbrMain.Document.GetElementById("txt37KhedYear").SetAttribute("Value", DV_Result(_Last_index_Insert_Two)("Years_TbTwo"))
                        Else
                            WbrMain.Document.GetElementById("txt37KhedYear").SetAttribute("Value", "0")

                        End If
                    End If
                End If

            Case _Level._Info_S38
                Dim DV_Result As New DataView
                DV_Result.Table = GrdinfoThree.DataSource
                DV_Result.Sort = "StartDate_TbThree"
                ' The row is chosen by _Last_index_Insert_Three in StartDate_TbThree order, with
                ' no filter on the view.
                If _Last_index_Insert_Three < DV_Result.Count Then

                    If IsDBNull(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")) = False Then

                        ' Branch order matters here: a text with both keywords of the first test
                        ' gets 2 even if it would also match a later test. Unmatched text falls to
                        ' 4.
                        If _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("خدمت")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("انفصال")) = True Then

                            WbrMain.Document.GetElementById("ddl38OnvanKhedmat").SetAttribute("Value", "2")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("غيبت")) = True Then
                            WbrMain.Document.GetElementById("ddl38OnvanKhedmat").SetAttribute("Value", "3")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("ساير")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("خدمت")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("ها")) = True Then
                            WbrMain.Document.GetElementById("ddl38OnvanKhedmat").SetAttribute("Value", "4")
                        ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("مرخصي")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("بدون")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Three)("Sharhe_TbThree")).Contains(_FixFarsi_For_Calrorio("حقوق")) = True Then
                            WbrMain.Document.GetElementById("ddl38OnvanKhedmat").SetAttribute("Value", "1")
                        Else
                            WbrMain.Document.GetElementById("ddl38OnvanKhedmat").SetAttribute("Value", "4")
                        End If

                    End If
                    If WbrMain.Document.GetElementById("ddl38OnvanKhedmat").GetAttribute("Value") <> "0" Then
                        If IsDBNull(DV_Result(_Last_index_Insert_Three)("StartDate_TbThree")) = False And IsDBNull(DV_Result(_Last_index_Insert_Three)("StartDate_TbThree")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_Three)("StartDate_TbThree")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt38FromDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt38FromDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Three)("EndDate_TbThree")) = False And IsDBNull(DV_Result(_Last_index_Insert_Three)("EndDate_TbThree")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_Three)("EndDate_TbThree")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt38ToDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt38ToDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Three)("Days_TbThree")) = False Then
                            WbrMain.Document.GetElementById("txt38KhedDay").SetAttribute("Value", DV_Result(_Last_index_Insert_Three)("Days_TbThree"))
                        Else
                            WbrMain.Document.GetElementById("txt38KhedDay").SetAttribute("Value", "0")
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Three)("Months_TbThree")) = False Then
                            WbrMain.Document.GetElementById("txt38KhedMonth").SetAttribute("Value", DV_Result(_Last_index_Insert_Three)("Months_TbThree"))
                        Else
                            WbrMain.Document.GetElementById("txt38KhedMonth").SetAttribute("Value", "0")
                        End If

                        If IsDBNull(DV_Result(_Last_index_Insert_Three)("Years_TbThree")) = False Then
                            WbrMain.Document.GetElementById("txt38KhedYear").SetAttribute("Value", DV_Result(_Last_index_Insert_Three)("Years_TbThree"))
                        Else

                            WbrMain.Document.GetElementById("txt38KhedYear").SetAttribute("Value", "0")
                        End If
                        ' Exit Select leaves the Select at this point. No statement follows within
                        ' this case, so the effect matches falling out of the If blocks.
                        Exit Select
                    End If
                End If
            Case _Level._Info_S39
                Dim DV_Result As New DataView
                DV_Result.Table = grdInfoFour.DataSource
                ' The view over grdInfoFour's DataSource is sorted by DtStart_TbFour, and
                ' _Last_index_Insert_Four indexes into that order.
                DV_Result.Sort = "DtStart_TbFour"
                If _Last_index_Insert_Four < DV_Result.Count Then

                    If IsDBNull(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")) = False Then
                        ' A numeric description is taken as the drop-down value itself. Any other
                        ' text is classified by keywords, with the first match winning and
                        ' unmatched text giving 2.
                        If Not IsNumeric(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")) Then
                            If _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")).Contains(_FixFarsi_For_Calrorio("غير")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")).Contains(_FixFarsi_For_Calrorio("رسمي")) = True Then

                                WbrMain.Document.GetElementById("ddl39KhedmatOnvan").SetAttribute("Value", "2")
                            ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")).Contains(_FixFarsi_For_Calrorio("غير")) = True And _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")).Contains(_FixFarsi_For_Calrorio("دولتي")) = True Then
                                WbrMain.Document.GetElementById("ddl39KhedmatOnvan").SetAttribute("Value", "3")
                            ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")).Contains(_FixFarsi_For_Calrorio("ارفاقي")) = True Then
                                WbrMain.Document.GetElementById("ddl39KhedmatOnvan").SetAttribute("Value", "4")
                            ElseIf _FixFarsi_For_Calrorio(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")).Contains(_FixFarsi_For_Calrorio("رسمي")) = True Then
                                WbrMain.Document.GetElementById("ddl39KhedmatOnvan").SetAttribute("Value", "1")
                            Else
                                WbrMain.Document.GetElementById("ddl39KhedmatOnvan").SetAttribute("Value", "2")
                            End If
                        ElseIf IsNumeric(DV_Result(_Last_index_Insert_Four)("Sharh_TbFour")) Then
                            ' The numeric text is written unchanged, so it has to be one of the
                            ' codes the drop-down accepts.
                            WbrMain.Document.GetElementById("ddl39KhedmatOnvan").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("Sharh_TbFour"))
                        End If
                    End If
                    If WbrMain.Document.GetElementById("ddl39KhedmatOnvan").GetAttribute("Value") <> "0" Then

                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("DtStart_TbFour")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_Four)("DtStart_TbFour")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt39FromDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt39FromDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("DtEnd_TbFour")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_Four)("DtEnd_TbFour")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt39ToDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt39ToDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If
                        ' DayToDay_TbFour gives the duration directly. When it is null, or stored
                        ' as 0, the field holds 0 and is recomputed below.
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("DayToDay_TbFour")) = False Then
                            WbrMain.Document.GetElementById("txt39KhedModat").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("DayToDay_TbFour"))
                        Else
                            WbrMain.Document.GetElementById("txt39KhedModat").SetAttribute("Value", "0")
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("Day_TbFour")) = False Then
                            WbrMain.Document.GetElementById("txt39KhedDay").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("Day_TbFour"))
                        Else
                            WbrMain.Document.GetElementById("txt39KhedDay").SetAttribute("Value", "0")
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("Month_TbFour")) = False Then
                            WbrMain.Document.GetElementById("txt39KhedMonth").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("Month_TbFour"))
                        Else
                            WbrMain.Document.GetElementById("txt39KhedMonth").SetAttribute("Value", "0")
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("Year_TbFour")) = False Then
                            WbrMain.Document.GetElementById("txt39KhedYear").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("Year_TbFour"))
                        Else
                            WbrMain.Document.GetElementById("txt39KhedYear").SetAttribute("Value", "0")
                        End If

                        ' The fallback duration uses 360-day years and 30-day months, built from
                        ' the values just written to the page: 2 years, 3 months and 10 days give
                        ' 720 + 90 + 10 = 820. The page strings are multiplied and added as
                        ' numbers through late binding.
                        If WbrMain.Document.GetElementById("txt39KhedModat").GetAttribute("Value") = "0" Then
                            WbrMain.Document.GetElementById("txt39KhedModat").SetAttribute("Value", WbrMain.Document.GetElementById("txt39KhedYear").GetAttribute("Value") * 360 + (WbrMain.Document.GetElementById("txt39KhedMonth").GetAttribute("Value") * 30) + (WbrMain.Document.GetElementById("txt39KhedDay").GetAttribute("Value")))
                        End If
                        ' The compute base, amount, receipt number, receipt date and comment are
                        ' written only when their column is non-null; otherwise the page keeps its
                        ' value.
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("MabKsr_TbFour")) = False Then
                            WbrMain.Document.GetElementById("txt39ComputeBase").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("MabKsr_TbFour"))
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("bedhi_TbFour")) = False Then
                            WbrMain.Document.GetElementById("txt39Amount").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("bedhi_TbFour"))
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("SnMadrak_TbFour")) = False Then
                            ' Only the part that _ExtractNumber_From_String returns from the
                            ' receipt text is written.
                            Dim No_ShNo_ = _ExtractNumber_From_String(DV_Result(_Last_index_Insert_Four)("SnMadrak_TbFour").ToString)
                            WbrMain.Document.GetElementById("txt39VarizNo").SetAttribute("Value", No_ShNo_)
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("DtVariz_TbFour")) = False And IsDBNull(DV_Result(_Last_index_Insert_Four)("DtVariz_TbFour")) = False Then
                            Dim DateShamsi As String = DV_Result(_Last_index_Insert_Four)("DtVariz_TbFour")
                            If DateShamsi.Length = 6 Then
                                WbrMain.Document.GetElementById("txt39VarizDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            Else
                                WbrMain.Document.GetElementById("txt39VarizDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                            End If
                        End If
                        If IsDBNull(DV_Result(_Last_index_Insert_Four)("Tozih_TbFour")) = False Then
                            WbrMain.Document.GetElementById("txt39Comment").SetAttribute("Value", DV_Result(_Last_index_Insert_Four)("Tozih_TbFour"))
                        End If
                    End If



                End If

            Case _Level._Info_Vares

                Dim DV_Result As New DataView
                DV_Result.Table = GrdInfoVares.DataSource
                ' No Sort is set, so _Last_index_Insert_Vares follows the DataSource's own row
                ' order.
                If _Last_index_Insert_Vares < DV_Result.Count Then
                    ' Each text field is written only when its column is non-null. Otherwise the
                    ' page keeps what it had, so values from a previously filled heir can remain.
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Name_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovName").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("Name_TbVares"))
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Family_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovFamily").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("Family_TbVares"))
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("NFather_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovFather").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("NFather_TbVares"))
                    End If

                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Code_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovNationalCode").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("Code_TbVares"))
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("ShSh_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovIdNo").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("ShSh_TbVares"))

                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Msodor_Calrorio_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovSodourCity").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("Msodor_Calrorio_TbVares"))
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("DtBorn_TbVares")) = False Then
                        Dim DateShamsi As String = DV_Result(_Last_index_Insert_Vares)("DtBorn_TbVares")
                        If DateShamsi.Length = 6 Then
                            WbrMain.Document.GetElementById("txtMovBirthDate").SetAttribute("Value", "13" + DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                        Else
                            WbrMain.Document.GetElementById("txtMovBirthDate").SetAttribute("Value", DateShamsi.Split(_Dt_Seplator)(0).ToString + DateShamsi.Split(_Dt_Seplator)(1).ToString + DateShamsi.Split(_Dt_Seplator)(2).ToString)
                        End If
                    End If
                    ' Maps the stored relation to the page's codes 0 to 7. Child and Child_Alil
                    ' share 1, and navade and navade_Alil share 7. Any value outside these cases
                    ' writes nothing and leaves the drop-down as it was.
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares")) = False Then
                        If DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = 0 Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "0")
                        ElseIf DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.Child Or _
                                DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.Child_Alil Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "1")
                        ElseIf DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.father Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "2")
                        ElseIf DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.Mother Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "3")
                        ElseIf DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.wife Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "4")
                        ElseIf DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.brother Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "5")
                        ElseIf DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.sister Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "6")
                        ElseIf DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.navade _
                            Or DV_Result(_Last_index_Insert_Vares)("Nesbat_TbVares") = _Nesbat.navade_Alil Then
                            WbrMain.Document.GetElementById("ddlMovNesbat").SetAttribute("Value", "7")

                        End If
                    End If
                    ' Only _Jensiat.Mard picks the male button. Any other non-null value picks the
                    ' female one, and null touches neither.
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Jens_TbVares")) = False Then
                        If DV_Result(_Last_index_Insert_Vares)("Jens_TbVares") = _Jensiat.Mard Then
                            WbrMain.Document.GetElementById("rbtnMovMale").SetAttribute("Value", "rbtnMovMale")
                        Else
                            WbrMain.Document.GetElementById("rbtnMovFemale").SetAttribute("Value", "rbtnMovFemale")
                        End If
                    End If
                    ' chbMovStudent and chbBandJim are set to TRUE only when their column is true.
                    ' A false value does not clear a tick already on the page.
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Danesh_TbVares")) = False Then
                        If DV_Result(_Last_index_Insert_Vares)("Danesh_TbVares") Then
                            WbrMain.Document.GetElementById("chbMovStudent").SetAttribute("Value", "TRUE")
                        End If
                    End If
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("Bandg_TbVares")) = False Then
                        If DV_Result(_Last_index_Insert_Vares)("Bandg_TbVares") Then
                            WbrMain.Document.GetElementById("chbBandJim").SetAttribute("Value", "TRUE")
                        End If
                    End If
                    ' The account number and branch code are copied as stored, without the digit
                    ' extraction used for the main-info page.
                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("ShHesab_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovAccNo").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("ShHesab_TbVares"))
                    End If

                    If IsDBNull(DV_Result(_Last_index_Insert_Vares)("CShobe_TbVares")) = False Then
                        WbrMain.Document.GetElementById("txtMovBranchCode").SetAttribute("Value", DV_Result(_Last_index_Insert_Vares)("CShobe_TbVares"))
                    End If
                End If
        End Select
    End Function


End Class
