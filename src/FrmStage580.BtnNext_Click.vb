' Advances a tabbed data-entry form one step each time Next is clicked. Before it switches tabs or
' closes with DialogResult.OK, it saves what the current tab holds. The selected tab's Name picks
' the work: TbpInfo builds a ClsTbH580Data.InfoTable from the controls and inserts or updates it,
' and TbpOther writes person and insurance fields. TbpOne, TbpTwo and TbpThree do the closing
' saves for the _Form580, _BedehiKosor and _MoafiatAzKosor form types. Record ids kept in form
' fields, with -1 meaning none yet, turn a repeated click into an update rather than a second
' insert.
Imports janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Globalization
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every path first goes through _Validation_Next, and when it returns False nothing is saved
    ''' and the tab stays. In the _OK form state the check gets an empty tab name, and if it passes
    ''' the form closes at once. In any other state the check gets the selected tab's name, and that
    ''' same name then chooses the branch below, so renaming a tab page changes which branch runs.
    ''' Save failures show no message in this method; they only leave FlgErr False, which holds the
    ''' current tab or keeps the form open.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        ' _Modify_Row is reset to -99 on every click, before validation and whichever branch
        ' follows.
        _Modify_Row = -99
        ' BtnRetryInfo is disabled on every click, and only the TbpInfo branch turns it back on,
        ' so the button stays off after Next on any other tab.
        BtnRetryInfo.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Select Case _Form_State
            Case ClsGlobal._state._OK
                Dim FlgErr As Boolean = True
                ' Here the validator gets zeros and an empty tab name instead of the selected
                ' tab's name. On True the form closes with OK and Exit Sub returns at once, so
                ' none of the tab logic runs.
                If _Validation_Next(0, 0, 0, "") = True Then
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    Me.Close()
                    Exit Sub
                End If
            Case Else
                ' Validation receives the selected tab's Name, and only a True result lets any
                ' save below run.
                If _Validation_Next(0, 0, 0, TbMain.SelectedTab.Name) = True Then
                    Select Case TbMain.SelectedTab.Name
                        Case TbpOther.Name
                            ' Only the _Bazneshastegi and _Fot types act on TbpOther. For any
                            ' other type the click validates but saves nothing and does not change
                            ' the tab.
                            Select Case _Var_TypeBazneshastegi
                                Case ClsGlobal._TypeBazneshastegi._Bazneshastegi, ClsGlobal._TypeBazneshastegi._Fot
                                    ' FlgErr is overwritten by the person update result before
                                    ' anything reads it. The insurance save can only lower it to
                                    ' False, so ChangeLevel runs only when both the person update
                                    ' and the insurance save succeed.
                                    Dim FlgErr As Boolean = False
                                    Dim InfoPrs As New ClsPrs.InfoTable
                                    InfoPrs._ID_TbPrs = _Nserial
                                    ' A person field is copied only when the combo has a selection
                                    ' and its value is neither DBNull nor Nothing. The matching
                                    ' _Update_ flag on the line after each block is set whether or
                                    ' not a value was copied.
                                    If CmbStatusWife.SelectedIndex <> -1 Then
                                        If IsDBNull(CmbStatusWife.SelectedValue) = False And IsNothing(CmbStatusWife.SelectedValue) = False Then
                                            InfoPrs._StatusWife_TbPrs = CmbStatusWife.SelectedValue
                                        End If
                                    End If
                                    InfoPrs._Update_StatusWife_TbPrs = ClsGlobal._Updated._Yes
                                    If CmbRegionShahrdari_TbPrs.SelectedIndex <> -1 Then
                                        If IsDBNull(CmbRegionShahrdari_TbPrs.SelectedValue) = False And IsNothing(CmbRegionShahrdari_TbPrs.SelectedValue) = False Then
                                            InfoPrs._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
                                        End If
                                    End If
                                    InfoPrs._Update_RegionShahrdari_TbPrs = ClsGlobal._Updated._Yes
                                    ' The checkbox state goes in directly, so an unchecked box
                                    ' stores False rather than leaving the field unset.
                                    InfoPrs._InsuranceOmr_TbPrs = CkbInsuranceOmr_TbPrs.Checked
                                    InfoPrs._Update_InsuranceOmr_TbPrs = ClsGlobal._Updated._Yes
                                    ' The Boolean that _Update returns becomes the starting FlgErr
                                    ' for this step, so a failed person update already blocks the
                                    ' tab change even if the insurance save succeeds.
                                    FlgErr = (New ClsPrsAccess)._Update(InfoPrs)
                                    ' The insurance record is keyed by the same person id
                                    ' _Nserial. It carries the four numeric box values, each with
                                    ' its _Update_ flag set, plus the current user as _ID_TbUser.
                                    Dim InfoIns As New ClsTbInsuranceData.InfoTable
                                    InfoIns._ID_TbPrs = _Nserial
                                    InfoIns._One_TbInsurance = NumOne_TbInsurance.Value
                                    InfoIns._Two_TbInsurance = NumTwo_TbInsurance.Value
                                    InfoIns._Three_TbInsurance = NumThree_TbInsurance.Value
                                    InfoIns._Primary_TbInsurance = NumPrimary_TbInsurance.Value
                                    InfoIns._ID_TbUser = _CurrentUser
                                    InfoIns._Update_One_TbInsurance = ClsGlobal._Updated._Yes
                                    InfoIns._Update_Two_TbInsurance = ClsGlobal._Updated._Yes
                                    InfoIns._Update_Three_TbInsurance = ClsGlobal._Updated._Yes
                                    InfoIns._Update_Primary_TbInsurance = ClsGlobal._Updated._Yes
                                    ' An _Nserial_Insurance of -1 means this form knows no
                                    ' insurance row yet, so the record is inserted and the
                                    ' returned id is kept; a later click on the same tab then
                                    ' takes the Update path with that id. A failed insert returns
                                    ' -1, which leaves the marker in place so the next click tries
                                    ' the insert again.
                                    If _Nserial_Insurance = -1 Then
                                        _Nserial_Insurance = (New ClsTbInsuranceAccess).Insert(InfoIns, ClsGlobal._TypeDataBase.None, "")
                                        If _Nserial_Insurance = -1 Then
                                            FlgErr = False
                                        End If
                                    Else
                                        ' The stored id goes into _ID_TbInsurance so the update
                                        ' targets the row inserted or loaded earlier.
                                        InfoIns._ID_TbInsurance = _Nserial_Insurance
                                        If (New ClsTbInsuranceAccess).Update(InfoIns) = False Then
                                            FlgErr = False
                                        End If
                                    End If
                                    ' On success the form moves from TbpOther to TbpTwo. On
                                    ' failure it stays on TbpOther with no message.
                                    If FlgErr = True Then
                                        ChangeLevel(TbpOther.Name, TbpTwo.Name)
                                    End If
                            End Select
                        Case TbpInfo.Name
                            ' These three changes run before any type check, so they take effect
                            ' even when the save below fails or the type matches no branch.
                            ' _Nserial_TbH580_Old is set again only after a successful final
                            ' update on TbpOne or TbpThree.
                            _Nserial_TbH580_Old = -1
                            _View_Validation_BimeTakmili = False
                            BtnRetryInfo.Enabled = Janus.Windows.UI.InheritableBoolean.True
                            ' The three record types build the same kind of H580 record but differ
                            ' in details. _Bazneshastegi also writes 0 into _Isar when none is
                            ' chosen and then goes to TbpOther or TbpTwo. _Fot computes the next
                            ' serial and picks its next tab from existing records. _Change always
                            ' moves to TbpThree.
                            Select Case _Var_TypeBazneshastegi
                                Case ClsGlobal._TypeBazneshastegi._Bazneshastegi
                                    Dim InfoH580 As New ClsTbH580Data.InfoTable
                                    Dim FlgErr As Boolean
                                    ' Fields such as _CMeli, _Cshobe, the date fields, _kPosti and
                                    ' _Mob pass through _FixFarsiNumber_To_English before they are
                                    ' stored. _Name, _Family, _Adress and _MSodor go in as typed
                                    ' in this branch.
                                    InfoH580._Adress = TxtAddress.Text
                                    InfoH580._CMeli = _FixFarsiNumber_To_English(TxtCmeli.Text)
                                    InfoH580._Cshobe = _FixFarsiNumber_To_English(TxtCshobe.Text)
                                    ' _dtEjra comes from the form field _DtEjra_Global, not from a
                                    ' control, so it holds whatever that field contained when Next
                                    ' was clicked.
                                    InfoH580._dtEjra = _FixFarsiNumber_To_English(_DtEjra_Global)
                                    InfoH580._DtBorn = _FixFarsiNumber_To_English(txtDtBorn.Text)
                                    InfoH580._dtEstekhdam = _FixFarsiNumber_To_English(txtDtEstekhdam.Text)
                                    InfoH580._DtMadrak = _FixFarsiNumber_To_English(txtDtMadrak.Text)
                                    ' Optional combos are copied only when SelectedValue is
                                    ' neither DBNull nor Nothing; otherwise the field keeps the
                                    ' value the new InfoTable started with. VB's And does not
                                    ' short-circuit, so both tests always run.
                                    If IsDBNull(CmbBimebAZNESHASTEGI.SelectedValue) = False And IsNothing(CmbBimebAZNESHASTEGI.SelectedValue) = False Then
                                        InfoH580._TypeSandoughBazneshastegi = CmbBimebAZNESHASTEGI.SelectedValue
                                    End If
                                    InfoH580._Family = TxtFamily.Text
                                    ' An empty CmbIsar does not leave _Isar untouched here, unlike
                                    ' the other optional combos. It stores 0 and marks
                                    ' _Update_Isar, while a chosen value is stored without setting
                                    ' that flag.
                                    If IsDBNull(CmbIsar.SelectedValue) = False And IsNothing(CmbIsar.SelectedValue) = False Then
                                        InfoH580._Isar = CmbIsar.SelectedValue
                                    Else
                                        InfoH580._Isar = 0
                                        InfoH580._Update_Isar = ClsGlobal._Updated._Yes
                                    End If
                                    If IsDBNull(CmbJensiat.SelectedValue) = False And IsNothing(CmbJensiat.SelectedValue) = False Then
                                        InfoH580._Jensiat = CmbJensiat.SelectedValue
                                    End If
                                    InfoH580._kPosti = _FixFarsiNumber_To_English(TxtKPosti.Text)
                                    If IsDBNull(CmbMadrak.SelectedValue) = False And IsNothing(CmbMadrak.SelectedValue) = False Then
                                        InfoH580._madrak = CmbMadrak.SelectedValue
                                    End If
                                    InfoH580._Mob = _FixFarsiNumber_To_English(Txtmob.Text)
                                    ' cmbMostanad.SelectedValue is assigned without the
                                    ' DBNull/Nothing test used for the combos around it.
                                    InfoH580._MsBargharari = cmbMostanad.SelectedValue
                                    InfoH580._MSodor = TxtMsodor.Text
                                    InfoH580._Name = TxtName.Text
                                    If IsDBNull(CmbNbank.SelectedValue) = False And IsNothing(CmbNbank.SelectedValue) = False Then
                                        InfoH580._Nbank = CmbNbank.SelectedValue
                                    End If
                                    InfoH580._NFather = TxtNFather.Text
                                    InfoH580._Nshobe = _FixFarsiNumber_To_English(TxtNshobe.Text)
                                    ' _Post stores the name combo's displayed text, while
                                    ' _ID_TbPost below stores the code combo's value.
                                    InfoH580._Post = CmbNamePost.Text
                                    ' Code combos are guarded by SelectedIndex <> -1 rather than
                                    ' the DBNull/Nothing test. With no selection the field keeps
                                    ' its starting value.
                                    If CmbCodePost.SelectedIndex <> -1 Then
                                        InfoH580._ID_TbPost = CmbCodePost.SelectedValue
                                    End If
                                    If CmbCodePostCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodePost_Calrorio = CmbCodePostCalrorio.SelectedValue
                                    End If
                                    ' _ID_Mantaghe is set before the CALRORIO lines because their
                                    ' Tehran branch reads InfoH580._ID_Mantaghe; the other branch
                                    ' reads _CurrentMantaghe.
                                    InfoH580._ID_Mantaghe = _ID_Mantaghe
                                    ' IIf is a function, so both _Set_Parameter calls run on every
                                    ' save and only the choice of result depends on the region.
                                    ' With _CurrentMantaghe equal to _Tehran_Shahr_Bazneshastegi,
                                    ' the code looked up for the form's _ID_Mantaghe is kept. For
                                    ' any other region, the code looked up for _CurrentMantaghe is
                                    ' kept.
                                    InfoH580._CodeDastgah_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))
                                    ' The Tehran case looks up _Calrorio_CodeOstanMantaghe, while
                                    ' other regions use _Calrorio_CodeShahrestanMantaghe. The two
                                    ' cases therefore store codes from different parameters.
                                    InfoH580._CodeShahresatanMahalKhedmat_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._Calrorio_CodeOstanMantaghe, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._Calrorio_CodeShahrestanMantaghe, _CurrentMantaghe))
                                    If CmbCodeMsodorCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeMSodor_Calrorio = CmbCodeMsodorCalrorio.SelectedValue
                                    End If
                                    If CmbCodeMadrakCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeMadrak_Calrorio = CmbCodeMadrakCalrorio.SelectedValue
                                    End If
                                    If CmbCodeReshteMadrakCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeReshtehMadrak_Calrorio = CmbCodeReshteMadrakCalrorio.SelectedValue
                                    End If
                                    If IsDBNull(CmbRaste.SelectedValue) = False And IsNothing(CmbRaste.SelectedValue) = False Then
                                        InfoH580._Raste = CmbRaste.SelectedValue
                                    End If
                                    InfoH580._ReshteMadrak = TxtReshteMadrak.Text
                                    If IsDBNull(CmbRotbe.SelectedValue) = False And IsNothing(CmbRotbe.SelectedValue) = False Then
                                        InfoH580._Rotbe = CmbRotbe.SelectedValue
                                    End If
                                    If IsDBNull(CmbPerfectTalent.SelectedValue) = False And IsNothing(CmbPerfectTalent.SelectedValue) = False Then
                                        InfoH580._PerfectTalent = CmbPerfectTalent.SelectedValue
                                    End If
                                    ' _PerfectTalent, _Rank and _GradeRotbe have their _Update_
                                    ' flags set even when the combo supplied no value.
                                    InfoH580._Update_PerfectTalent = ClsGlobal._Updated._Yes
                                    If IsDBNull(cmbRank.SelectedValue) = False And IsNothing(cmbRank.SelectedValue) = False Then
                                        InfoH580._Rank = cmbRank.SelectedValue
                                    End If
                                    InfoH580._Update_Rank = ClsGlobal._Updated._Yes
                                    InfoH580._GradeRotbe = NumGradeRotbe.Value
                                    InfoH580._Update_GradeRotbe = ClsGlobal._Updated._Yes
                                    If IsDBNull(CmbTaahol.SelectedValue) = False And IsNothing(CmbTaahol.SelectedValue) = False Then
                                        InfoH580._Status_Taahol = CmbTaahol.SelectedValue
                                    End If
                                    If IsDBNull(CmbTypeEstekhdam.SelectedValue) = False And IsNothing(CmbTypeEstekhdam.SelectedValue) = False Then
                                        InfoH580._TypeEstekhdam = CmbTypeEstekhdam.SelectedValue
                                    End If
                                    If IsDBNull(CmbSeriHarf.SelectedValue) = False And IsNothing(CmbSeriHarf.SelectedValue) = False Then
                                        InfoH580._SeriHarf = CmbSeriHarf.SelectedValue
                                    End If
                                    InfoH580._Sabghe = NumSanavat.Value
                                    InfoH580._serialSh = _FixFarsiNumber_To_English(TxtSerial.Text)
                                    InfoH580._SeriNumber = _FixFarsiNumber_To_English(TxtSeriNumber.Text)
                                    InfoH580._MBorn = TxtMborn.Text
                                    InfoH580._ShHesab = _FixFarsiNumber_To_English(txtShHesab.Text)
                                    InfoH580._ShMostakhdem = _FixFarsiNumber_To_English(TxtShMostakhdem.Text)
                                    InfoH580._ShSh = _FixFarsiNumber_To_English(TxtShShenasname.Text)
                                    ' numTabagheh is read through its Text and converted like the
                                    ' other digit fields.
                                    InfoH580._Tabaghe = _FixFarsiNumber_To_English(numTabagheh.Text)
                                    InfoH580._Tel = _FixFarsiNumber_To_English(TxtTel.Text)
                                    InfoH580._ID_TbPrs = _Nserial
                                    InfoH580._Month = NumMah.Value
                                    InfoH580._Day = NumRoz.Value
                                    InfoH580._Bimeh = CkbDarman.Checked
                                    ' _tedad stores NumDarman only while CkbDarman is checked. For
                                    ' example, checked with 3 stores 3, and unchecked stores 0
                                    ' whatever the box shows. IIf still reads NumDarman.Value in
                                    ' both cases.
                                    InfoH580._tedad = IIf(CkbDarman.Checked, NumDarman.Value, 0)
                                    InfoH580._GorohErfaghi = NumGorohErfaghi.Value
                                    InfoH580._GorohTashvighi = NumGorohTashvighi.Value
                                    InfoH580._TabagheTashvighi = NumTabagheTashvighi.Value
                                    InfoH580._GradeRotbe = NumGradeRotbe.Value
                                    InfoH580._Update_GradeRotbe = ClsGlobal._Updated._Yes
                                    ' Every H580 record built here starts with status _Pish and
                                    ' the _Update_Status_TbH580 flag set, so an update also writes
                                    ' the status back as _Pish.
                                    InfoH580._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                    InfoH580._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._User_Modified = _CurrentUser
                                    InfoH580._DtRegister_TbH580 = _CurrentDate
                                    ' The registration time is copied from the text of FrmMain's
                                    ' StbIHour status-bar panel, and the date from _CurrentDate.
                                    ' Both therefore come from shared application state rather
                                    ' than from a clock read here.
                                    InfoH580._TimeRegister_TbH580 = FrmMain.stbMain.Panels("StbIHour").Text
                                    InfoH580._ID_Mantaghe = _ID_Mantaghe
                                    ' _ID_Mantaghe_Sodor always records _CurrentMantaghe, whereas
                                    ' _ID_Mantaghe takes the form field _ID_Mantaghe. The two can
                                    ' differ.
                                    InfoH580._ID_Mantaghe_Sodor = _CurrentMantaghe
                                    InfoH580._ChildNo = NumChildNo.Value
                                    InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                    ' The three _Tajil numeric boxes are stored with their
                                    ' _Update_ flags set, alongside the other numeric values.
                                    InfoH580._Sal_Tajil_TbH580 = NumSalTajil.Value
                                    InfoH580._Update_Sal_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Mah_Tajil_TbH580 = NumMahTajil.Value
                                    InfoH580._Update_Mah_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Roz_Tajil_TbH580 = NumRozTajil.Value
                                    InfoH580._Update_Roz_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._ID_TbUser = _CurrentUser
                                    InfoH580._ID_Mantaghe = _ID_Mantaghe
                                    InfoH580._ChildNo = NumChildNo.Value
                                    InfoH580._ID_Mantaghe_Sodor = _CurrentMantaghe
                                    FlgErr = True
                                    ' _Nserial_TbH580 is the form-wide id of the record being
                                    ' edited, and -1 means this form has not saved one yet. The
                                    ' insert result replaces it, so after a successful insert a
                                    ' second Next on TbpInfo updates the same record instead of
                                    ' adding another. A failed insert leaves -1, and the next
                                    ' click inserts again.
                                    If _Nserial_TbH580 = -1 Then
                                        InfoH580._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                        InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        ' A result of -1 from _Insert is taken as failure, and any
                                        ' other value as the new record's id.
                                        _Nserial_TbH580 = (New ClsTbH580Access)._Insert(InfoH580, ClsGlobal._TypeDataBase.None, "")
                                        If _Nserial_TbH580 = -1 Then
                                            FlgErr = False
                                        End If
                                    Else
                                        ' The update path sets _ID_TbH580 so
                                        ' ClsTbH580Access._Update targets the record saved
                                        ' earlier.
                                        InfoH580._ID_TbH580 = _Nserial_TbH580
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        If (New ClsTbH580Access)._Update(InfoH580) = False Then
                                            FlgErr = False
                                        End If
                                    End If
                                    If FlgErr = True Then
                                        ' The next tab is TbpOther only when _View_Takafol is True
                                        ' and the region is in 1100..1199 or equals _Test;
                                        ' otherwise it is TbpTwo. VB's And binds tighter than Or,
                                        ' so inside the parentheses the range test is grouped
                                        ' first. For example, 1150 with _View_Takafol True goes to
                                        ' TbpOther, 1200 goes to TbpTwo unless it equals _Test,
                                        ' and with _View_Takafol False every region goes to
                                        ' TbpTwo.
                                        ChangeLevel(TbpInfo.Name, IIf(_View_Takafol = True And (_CurrentMantaghe >= 1100 And _CurrentMantaghe < 1200 Or _CurrentMantaghe = ClsGlobal._Manategh._Test), TbpOther.Name, TbpTwo.Name))
                                    End If
                                Case ClsGlobal._TypeBazneshastegi._Fot
                                    ' The _Fot branch repeats the _Bazneshastegi field mapping
                                    ' with small differences. _MSodor is converted, an empty
                                    ' CmbIsar leaves _Isar unset, and CmbTaahol is not read. A
                                    ' serial is also computed from the person's existing rows.
                                    Dim InfoH580 As New ClsTbH580Data.InfoTable
                                    Dim FlgErr As Boolean
                                    InfoH580._Adress = TxtAddress.Text
                                    InfoH580._CMeli = _FixFarsiNumber_To_English(TxtCmeli.Text)
                                    InfoH580._Cshobe = _FixFarsiNumber_To_English(TxtCshobe.Text)
                                    InfoH580._dtEjra = _FixFarsiNumber_To_English(_DtEjra_Global)
                                    InfoH580._DtBorn = _FixFarsiNumber_To_English(txtDtBorn.Text)
                                    InfoH580._dtEstekhdam = _FixFarsiNumber_To_English(txtDtEstekhdam.Text)
                                    InfoH580._DtMadrak = _FixFarsiNumber_To_English(txtDtMadrak.Text)
                                    If IsDBNull(CmbBimebAZNESHASTEGI.SelectedValue) = False And IsNothing(CmbBimebAZNESHASTEGI.SelectedValue) = False Then
                                        InfoH580._TypeSandoughBazneshastegi = CmbBimebAZNESHASTEGI.SelectedValue
                                    End If
                                    InfoH580._Family = TxtFamily.Text
                                    If IsDBNull(CmbIsar.SelectedValue) = False And IsNothing(CmbIsar.SelectedValue) = False Then
                                        InfoH580._Isar = CmbIsar.SelectedValue
                                    End If
                                    If IsDBNull(CmbJensiat.SelectedValue) = False And IsNothing(CmbJensiat.SelectedValue) = False Then
                                        InfoH580._Jensiat = CmbJensiat.SelectedValue
                                    End If
                                    InfoH580._kPosti = _FixFarsiNumber_To_English(TxtKPosti.Text)
                                    If IsDBNull(CmbMadrak.SelectedValue) = False And IsNothing(CmbMadrak.SelectedValue) = False Then
                                        InfoH580._madrak = CmbMadrak.SelectedValue
                                    End If
                                    InfoH580._Mob = _FixFarsiNumber_To_English(Txtmob.Text)
                                    InfoH580._MsBargharari = cmbMostanad.SelectedValue
                                    InfoH580._MSodor = _FixFarsiNumber_To_English(TxtMsodor.Text)
                                    InfoH580._Name = TxtName.Text
                                    If IsDBNull(CmbNbank.SelectedValue) = False And IsNothing(CmbNbank.SelectedValue) = False Then
                                        InfoH580._Nbank = CmbNbank.SelectedValue
                                    End If
                                    InfoH580._NFather = TxtNFather.Text
                                    InfoH580._Nshobe = _FixFarsiNumber_To_English(TxtNshobe.Text)
                                    InfoH580._Post = CmbNamePost.Text
                                    If CmbCodePost.SelectedIndex <> -1 Then
                                        InfoH580._ID_TbPost = CmbCodePost.SelectedValue
                                    End If
                                    If CmbCodePostCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodePost_Calrorio = CmbCodePostCalrorio.SelectedValue
                                    End If
                                    InfoH580._ID_Mantaghe = _ID_Mantaghe
                                    ' Here IIf picks the region argument and a single
                                    ' _Set_Parameter call follows it. Tehran passes
                                    ' InfoH580._ID_Mantaghe, which was just set from _ID_Mantaghe,
                                    ' and any other region passes _CurrentMantaghe.
                                    InfoH580._CodeDastgah_Calrorio = _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, InfoH580._ID_Mantaghe, _CurrentMantaghe))
                                    ' This branch looks up _Calrorio_CodeShahrestanMantaghe for
                                    ' both regions; only the region argument changes with the
                                    ' Tehran test.
                                    InfoH580._CodeShahresatanMahalKhedmat_Calrorio = _Set_Parameter(ClsGlobal.Parameter._Calrorio_CodeShahrestanMantaghe, IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, InfoH580._ID_Mantaghe, _CurrentMantaghe))
                                    If CmbCodeMsodorCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeMSodor_Calrorio = CmbCodeMsodorCalrorio.SelectedValue
                                    End If
                                    If CmbCodeMadrakCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeMadrak_Calrorio = CmbCodeMadrakCalrorio.SelectedValue
                                    End If
                                    If CmbCodeReshteMadrakCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeReshtehMadrak_Calrorio = CmbCodeReshteMadrakCalrorio.SelectedValue
                                    End If
                                    If IsDBNull(CmbRaste.SelectedValue) = False And IsNothing(CmbRaste.SelectedValue) = False Then
                                        InfoH580._Raste = CmbRaste.SelectedValue
                                    End If
                                    InfoH580._ReshteMadrak = TxtReshteMadrak.Text
                                    If IsDBNull(CmbRotbe.SelectedValue) = False And IsNothing(CmbRotbe.SelectedValue) = False Then
                                        InfoH580._Rotbe = CmbRotbe.SelectedValue
                                    End If
                                    If IsDBNull(CmbPerfectTalent.SelectedValue) = False And IsNothing(CmbPerfectTalent.SelectedValue) = False Then
                                        InfoH580._PerfectTalent = CmbPerfectTalent.SelectedValue
                                    End If
                                    InfoH580._Update_PerfectTalent = ClsGlobal._Updated._Yes
                                    If IsDBNull(cmbRank.SelectedValue) = False And IsNothing(cmbRank.SelectedValue) = False Then
                                        InfoH580._Rank = cmbRank.SelectedValue
                                    End If
                                    InfoH580._Update_Rank = ClsGlobal._Updated._Yes
                                    InfoH580._GradeRotbe = NumGradeRotbe.Value
                                    InfoH580._Update_GradeRotbe = ClsGlobal._Updated._Yes
                                    If IsDBNull(CmbTypeEstekhdam.SelectedValue) = False And IsNothing(CmbTypeEstekhdam.SelectedValue) = False Then
                                        InfoH580._TypeEstekhdam = CmbTypeEstekhdam.SelectedValue
                                    End If
                                    ' Before saving, the person's existing H580 rows are searched
                                    ' with Selection._serial. When exactly one row comes back, the
                                    ' new record's _Serial_TbH580 is that row's Serial_TbH580 plus
                                    ' one, so 7 gives 8. With zero rows or more than one,
                                    ' _Serial_TbH580 keeps its starting value.
                                    Dim InfoH5801 As New ClsTbH580Data.InfoTable
                                    Dim DtH580 As ClsTbH580Data
                                    InfoH5801._ID_TbPrs = _Nserial
                                    InfoH5801._Selection = ClsTbH580Data.Selection._serial
                                    DtH580 = (New ClsTbH580Access)._Search(InfoH5801, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    If DtH580.Rows.Count = 1 Then
                                        ' CInt throws on a DBNull Serial_TbH580, so the single
                                        ' returned row must carry a serial.
                                        InfoH580._Serial_TbH580 = CInt(DtH580.Rows(0).Item("Serial_TbH580")) + 1
                                    End If
                                    If IsDBNull(CmbSeriHarf.SelectedValue) = False And IsNothing(CmbSeriHarf.SelectedValue) = False Then
                                        InfoH580._SeriHarf = CmbSeriHarf.SelectedValue
                                    End If
                                    InfoH580._Sabghe = NumSanavat.Value
                                    InfoH580._serialSh = _FixFarsiNumber_To_English(TxtSerial.Text)
                                    InfoH580._SeriNumber = _FixFarsiNumber_To_English(TxtSeriNumber.Text)
                                    InfoH580._MBorn = TxtMborn.Text
                                    InfoH580._ShHesab = _FixFarsiNumber_To_English(txtShHesab.Text)
                                    InfoH580._ShMostakhdem = _FixFarsiNumber_To_English(TxtShMostakhdem.Text)
                                    InfoH580._ShSh = _FixFarsiNumber_To_English(TxtShShenasname.Text)
                                    InfoH580._Tabaghe = _FixFarsiNumber_To_English(numTabagheh.Text)
                                    InfoH580._Tel = _FixFarsiNumber_To_English(TxtTel.Text)
                                    InfoH580._ID_TbPrs = _Nserial
                                    InfoH580._Month = NumMah.Value
                                    InfoH580._Day = NumRoz.Value
                                    InfoH580._Bimeh = CkbDarman.Checked
                                    InfoH580._tedad = IIf(CkbDarman.Checked, NumDarman.Value, 0)
                                    InfoH580._GorohErfaghi = NumGorohErfaghi.Value
                                    InfoH580._GorohTashvighi = NumGorohTashvighi.Value
                                    InfoH580._TabagheTashvighi = NumTabagheTashvighi.Value
                                    InfoH580._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                    InfoH580._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._User_Modified = _CurrentUser
                                    InfoH580._DtRegister_TbH580 = _CurrentDate
                                    InfoH580._TimeRegister_TbH580 = FrmMain.stbMain.Panels("StbIHour").Text
                                    InfoH580._ID_Mantaghe = _ID_Mantaghe
                                    InfoH580._ChildNo = NumChildNo.Value
                                    InfoH580._ID_Mantaghe_Sodor = _CurrentMantaghe
                                    InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                    InfoH580._Sal_Tajil_TbH580 = NumSalTajil.Value
                                    InfoH580._Update_Sal_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Mah_Tajil_TbH580 = NumMahTajil.Value
                                    InfoH580._Update_Mah_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Roz_Tajil_TbH580 = NumRozTajil.Value
                                    InfoH580._Update_Roz_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._ID_TbUser = _CurrentUser
                                    FlgErr = True
                                    If _Nserial_TbH580 = -1 Then
                                        InfoH580._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                        InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                        ' For _Fot records, _DtBargharari is the day after
                                        ' _dtEjra. The year is read from characters 0-3, the month
                                        ' from 5-6 and the day from 8-9, so the text must look
                                        ' like 1402/06/31. That becomes PersianCalendar 1402-06-31
                                        ' 11:00, one day is added, and _Set_String_PersianDate
                                        ' formats the result; here that is the first day of month
                                        ' 7, because the first six Persian months have 31 days.
                                        ' Shorter or non-numeric text makes Substring or CInt
                                        ' throw.
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            ' The 11:00 time of day does not affect the result;
                                            ' adding one day moves only the calendar date.
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        _Nserial_TbH580 = (New ClsTbH580Access)._Insert(InfoH580, ClsGlobal._TypeDataBase.None, "")
                                        If _Nserial_TbH580 = -1 Then
                                            FlgErr = False
                                        End If
                                    Else
                                        InfoH580._ID_TbH580 = _Nserial_TbH580
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        If (New ClsTbH580Access)._Update(InfoH580) = False Then
                                            FlgErr = False
                                        End If
                                    End If
                                    ' Everything after the save, including the person update and
                                    ' the choice of tab, runs only when the H580 save succeeded.
                                    ' Otherwise the form stays on TbpInfo.
                                    If FlgErr = True Then
                                        Dim InfoPrs As New ClsPrs.InfoTable
                                        InfoPrs._ID_TbPrs = _Nserial
                                        ' The person's region is written only when the combo holds
                                        ' a non-null value with a selection. The _Update result is
                                        ' not checked, so a failure here does not stop the tab
                                        ' change. Unlike the TbpOther save,
                                        ' _Update_RegionShahrdari_TbPrs is not set here.
                                        If IsDBNull(CmbRegionShahrdari_TbPrs.SelectedValue) = False And IsNothing(CmbRegionShahrdari_TbPrs.SelectedValue) = False Then
                                            If CmbRegionShahrdari_TbPrs.SelectedIndex <> -1 Then
                                                InfoPrs._RegionShahrdari_TbPrs = CmbRegionShahrdari_TbPrs.SelectedValue
                                                Call (New ClsPrsAccess)._Update(InfoPrs)
                                            End If
                                        End If
                                        ' The person's H580 rows with status _New decide the next
                                        ' tab. When there are none, the person's StateBaz column
                                        ' decides: _stateBAz.Bazneshasteh goes to TbpThree, and
                                        ' any other value or DBNull goes to TbpTwo.
                                        Dim DvH580 As New DataView
                                        Dim DtH5802 As ClsTbH580Data
                                        Dim InfoH5802 As New ClsTbH580Data.InfoTable
                                        InfoH5802._ID_TbPrs = _Nserial
                                        InfoH5802._Status_TbH580 = _StateHokm._New
                                        DtH5802 = (New ClsTbH580Access)._Search(InfoH5802, Nothing, ClsGlobal._TypeDataBase.None, "")
                                        If DtH5802.Rows.Count = 0 Then
                                            Dim DtPrs As ClsPrs
                                            InfoPrs = New ClsPrs.InfoTable
                                            ' InfoPrs is replaced with a fresh InfoTable so the
                                            ' search carries only the person id. Rows(0) is then
                                            ' read without a count check, so the search must
                                            ' return the person's row.
                                            InfoPrs._ID_TbPrs = _Nserial
                                            DtPrs = (New ClsPrsAccess)._Search(InfoPrs, ClsGlobal._TypeDataBase.None, "")
                                            If IsDBNull(DtPrs.Rows(0).Item("StateBaz")) = False Then
                                                If DtPrs.Rows(0).Item("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Or DtPrs.Rows(0).Item("StateBaz") = ClsGlobal._stateBAz.Bazneshasteh Then
                                                    ChangeLevel(TbpInfo.Name, TbpThree.Name)
                                                Else
                                                    ChangeLevel(TbpInfo.Name, TbpTwo.Name)
                                                End If
                                            Else
                                                ChangeLevel(TbpInfo.Name, TbpTwo.Name)
                                            End If
                                        Else
                                            ' When _New rows exist they feed a DataView whose
                                            ' RowFilter is built by concatenation, so the first
                                            ' filter reads Type_TbH580=1 and Status_TbH580=1. The
                                            ' filter is swapped on the same view, so each Count
                                            ' refers only to the latest filter.
                                            DvH580.Table = DtH5802
                                            DvH580.RowFilter = "Type_TbH580=" & 1 & " and Status_TbH580=" & 1
                                            ' With no row of type 1, the code looks for type 2,
                                            ' and a missing type-2 row sends the form to TbpTwo.
                                            If DvH580.Count = 0 Then
                                                DvH580.RowFilter = "Type_TbH580=" & 2 & " and Status_TbH580=" & 1
                                                If DvH580.Count = 0 Then
                                                    ChangeLevel(TbpInfo.Name, TbpTwo.Name)
                                                ElseIf _Var_TypeBazneshastegi = DvH580.Item(0).Item("Type_TbH580") And _Var_TypeBazneshastegi = _TypeBazneshastegi._Fot And _DtEjra_Global = DvH580.Item(0).Item("dtEjra") Then
                                                    ChangeLevel(TbpInfo.Name, TbpTwo.Name)
                                                Else
                                                    ' In any other case a type-3 row blocks the step:
                                                    ' the message is shown and the tab stays. Without a
                                                    ' type-3 row, _Flg_Fot is set True before the move
                                                    ' to TbpTwo; this path and its twin under the type-1
                                                    ' branch are the only places it is set.
                                                    DvH580.RowFilter = "Type_TbH580=" & 3 & " and Status_TbH580=" & 1
                                                    If DvH580.Count = 0 Then
                                                        _Flg_Fot = True
                                                        ChangeLevel(TbpInfo.Name, TbpTwo.Name)
                                                    Else
                                                        ' The message is informational only. The record
                                                        ' saved above stays saved and _Nserial_TbH580 keeps
                                                        ' its id, so a later Next on this tab updates it.
                                                        MessageBox.Show("با توجه به صدور حكم تغییر وراث ، امكان صدور این حكم میسر نمی باشد", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                    End If
                                                End If
                                            Else
                                                ' With a type-1 row the target becomes TbpThree, and
                                                ' the same pattern repeats. No type-2 row goes
                                                ' straight to TbpThree, and a type-2 row without a
                                                ' type-3 row sets _Flg_Fot and goes to TbpThree. For
                                                ' example, rows of types 1 and 2 with no type 3 take
                                                ' that path. A type-3 row shows the message.
                                                DvH580.RowFilter = "Type_TbH580=" & 2 & " and Status_TbH580=" & 1
                                                If DvH580.Count = 0 Then
                                                    ChangeLevel(TbpInfo.Name, TbpThree.Name)
                                                Else
                                                    DvH580.RowFilter = "Type_TbH580=" & 3 & " and Status_TbH580=" & 1
                                                    If DvH580.Count = 0 Then
                                                        _Flg_Fot = True
                                                        ChangeLevel(TbpInfo.Name, TbpThree.Name)
                                                    Else
                                                        MessageBox.Show("با توجه به صدور حكم تغییر وراث ، امكان صدور این حكم میسر نمی باشد", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Case ClsGlobal._TypeBazneshastegi._Change
                                    ' The _Change branch builds the same record with some
                                    ' differences. The CALRORIO code combos are assigned directly,
                                    ' without the SelectedIndex check, and _Sabghe comes from
                                    ' NumSanavat.Text. For a non-Tehran region,
                                    ' _CodeShahresatanMahalKhedmat_Calrorio uses the _CodeDastgah
                                    ' lookup.
                                    Dim InfoH580 As New ClsTbH580Data.InfoTable
                                    Dim FlgErr As Boolean
                                    InfoH580._Adress = TxtAddress.Text
                                    InfoH580._CMeli = _FixFarsiNumber_To_English(TxtCmeli.Text)
                                    InfoH580._Cshobe = _FixFarsiNumber_To_English(TxtCshobe.Text)
                                    InfoH580._dtEjra = _FixFarsiNumber_To_English(_DtEjra_Global)
                                    InfoH580._DtBorn = _FixFarsiNumber_To_English(txtDtBorn.Text)
                                    InfoH580._dtEstekhdam = _FixFarsiNumber_To_English(txtDtEstekhdam.Text)
                                    InfoH580._DtMadrak = _FixFarsiNumber_To_English(txtDtMadrak.Text)
                                    If IsDBNull(CmbBimebAZNESHASTEGI.SelectedValue) = False And IsNothing(CmbBimebAZNESHASTEGI.SelectedValue) = False Then
                                        InfoH580._TypeSandoughBazneshastegi = CmbBimebAZNESHASTEGI.SelectedValue
                                    End If
                                    InfoH580._Family = TxtFamily.Text
                                    If IsDBNull(CmbIsar.SelectedValue) = False And IsNothing(CmbIsar.SelectedValue) = False Then
                                        InfoH580._Isar = CmbIsar.SelectedValue
                                    End If
                                    If IsDBNull(CmbJensiat.SelectedValue) = False And IsNothing(CmbJensiat.SelectedValue) = False Then
                                        InfoH580._Jensiat = CmbJensiat.SelectedValue
                                    End If
                                    InfoH580._kPosti = _FixFarsiNumber_To_English(TxtKPosti.Text)
                                    If IsDBNull(CmbMadrak.SelectedValue) = False And IsNothing(CmbMadrak.SelectedValue) = False Then
                                        InfoH580._madrak = CmbMadrak.SelectedValue
                                    End If
                                    InfoH580._Mob = _FixFarsiNumber_To_English(Txtmob.Text)
                                    InfoH580._MsBargharari = cmbMostanad.SelectedValue
                                    InfoH580._MSodor = _FixFarsiNumber_To_English(TxtMsodor.Text)
                                    InfoH580._Name = TxtName.Text
                                    If IsDBNull(CmbNbank.SelectedValue) = False And IsNothing(CmbNbank.SelectedValue) = False Then
                                        InfoH580._Nbank = CmbNbank.SelectedValue
                                    End If
                                    InfoH580._NFather = TxtNFather.Text
                                    InfoH580._Nshobe = _FixFarsiNumber_To_English(TxtNshobe.Text)
                                    InfoH580._Post = CmbNamePost.Text
                                    InfoH580._CodePost_Calrorio = CmbCodePostCalrorio.SelectedValue
                                    InfoH580._ID_Mantaghe = _ID_Mantaghe
                                    InfoH580._CodeDastgah_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))
                                    InfoH580._CodeShahresatanMahalKhedmat_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._Calrorio_CodeOstanMantaghe, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))
                                    InfoH580._CodeMSodor_Calrorio = CmbCodeMsodorCalrorio.SelectedValue
                                    InfoH580._CodeMadrak_Calrorio = CmbCodeMadrakCalrorio.SelectedValue
                                    InfoH580._CodeReshtehMadrak_Calrorio = CmbCodeReshteMadrakCalrorio.SelectedValue
                                    If IsDBNull(CmbRaste.SelectedValue) = False And IsNothing(CmbRaste.SelectedValue) = False Then
                                        InfoH580._Raste = CmbRaste.SelectedValue
                                    End If
                                    InfoH580._ReshteMadrak = TxtReshteMadrak.Text
                                    If IsDBNull(CmbRotbe.SelectedValue) = False And IsNothing(CmbRotbe.SelectedValue) = False Then
                                        InfoH580._Rotbe = CmbRotbe.SelectedValue
                                    End If
                                    If IsDBNull(cmbRank.SelectedValue) = False And IsNothing(cmbRank.SelectedValue) = False Then
                                        InfoH580._Rank = cmbRank.SelectedValue
                                    End If
                                    InfoH580._Update_Rank = ClsGlobal._Updated._Yes
                                    InfoH580._GradeRotbe = NumGradeRotbe.Value
                                    InfoH580._Update_GradeRotbe = ClsGlobal._Updated._Yes
                                    If IsDBNull(CmbTypeEstekhdam.SelectedValue) = False And IsNothing(CmbTypeEstekhdam.SelectedValue) = False Then
                                        InfoH580._TypeEstekhdam = CmbTypeEstekhdam.SelectedValue
                                    End If
                                    If IsDBNull(CmbSeriHarf.SelectedValue) = False And IsNothing(CmbSeriHarf.SelectedValue) = False Then
                                        InfoH580._SeriHarf = CmbSeriHarf.SelectedValue
                                    End If
                                    InfoH580._Sabghe = NumSanavat.Text
                                    InfoH580._serialSh = _FixFarsiNumber_To_English(TxtSerial.Text)
                                    InfoH580._SeriNumber = _FixFarsiNumber_To_English(TxtSeriNumber.Text)
                                    InfoH580._MBorn = _FixFarsiNumber_To_English(TxtMborn.Text)
                                    InfoH580._ShHesab = _FixFarsiNumber_To_English(txtShHesab.Text)
                                    InfoH580._ShMostakhdem = _FixFarsiNumber_To_English(TxtShMostakhdem.Text)
                                    InfoH580._ShSh = _FixFarsiNumber_To_English(TxtShShenasname.Text)
                                    InfoH580._Tabaghe = _FixFarsiNumber_To_English(numTabagheh.Text)
                                    InfoH580._Tel = _FixFarsiNumber_To_English(TxtTel.Text)
                                    InfoH580._ID_TbPrs = _Nserial
                                    InfoH580._Month = NumMah.Value
                                    InfoH580._Day = NumRoz.Value
                                    InfoH580._Bimeh = CkbDarman.Checked
                                    InfoH580._tedad = IIf(CkbDarman.Checked, NumDarman.Value, 0)
                                    InfoH580._GorohErfaghi = NumGorohErfaghi.Value
                                    InfoH580._GorohTashvighi = NumGorohTashvighi.Value
                                    InfoH580._TabagheTashvighi = NumTabagheTashvighi.Value
                                    InfoH580._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                    InfoH580._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._User_Modified = _CurrentUser
                                    InfoH580._DtRegister_TbH580 = _CurrentDate
                                    InfoH580._TimeRegister_TbH580 = FrmMain.stbMain.Panels("StbIHour").Text
                                    InfoH580._ID_Mantaghe = _ID_Mantaghe
                                    InfoH580._ChildNo = NumChildNo.Value
                                    InfoH580._ID_Mantaghe_Sodor = _CurrentMantaghe
                                    InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                    InfoH580._Sal_Tajil_TbH580 = NumSalTajil.Value
                                    InfoH580._Update_Sal_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Mah_Tajil_TbH580 = NumMahTajil.Value
                                    InfoH580._Update_Mah_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Roz_Tajil_TbH580 = NumRozTajil.Value
                                    InfoH580._Update_Roz_Tajil_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._ID_TbUser = _CurrentUser
                                    ' The serial lookup repeats the one in the _Fot branch:
                                    ' exactly one existing row gives its Serial_TbH580 plus one.
                                    Dim InfoH5801 As New ClsTbH580Data.InfoTable
                                    Dim DtH580 As ClsTbH580Data
                                    InfoH5801._ID_TbPrs = _Nserial
                                    InfoH5801._Selection = ClsTbH580Data.Selection._serial
                                    DtH580 = (New ClsTbH580Access)._Search(InfoH5801, Nothing, ClsGlobal._TypeDataBase.None, "")
                                    If DtH580.Rows.Count = 1 Then
                                        InfoH580._Serial_TbH580 = CInt(DtH580.Rows(0).Item("Serial_TbH580")) + 1
                                    ElseIf DtH580.Rows.Count = 0 Then

                                    End If
                                    FlgErr = True
                                    If _Nserial_TbH580 = -1 Then
                                        InfoH580._Status_TbH580 = ClsGlobal._StateHokm._Pish
                                        InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        _Nserial_TbH580 = (New ClsTbH580Access)._Insert(InfoH580, ClsGlobal._TypeDataBase.None, "")
                                        If _Nserial_TbH580 = -1 Then
                                            FlgErr = False
                                        End If
                                    Else
                                        InfoH580._ID_TbH580 = _Nserial_TbH580
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        If (New ClsTbH580Access)._Update(InfoH580) = False Then
                                            FlgErr = False
                                        End If
                                    End If
                                    ' A successful _Change save always moves to TbpThree, without
                                    ' the existing-record checks of the _Fot branch.
                                    If FlgErr = True Then
                                        ChangeLevel(TbpInfo.Name, TbpThree.Name)
                                    End If
                            End Select
                        ' What TbpOne does depends on the form type. _Form580 either jumps to
                        ' TbpThree (_Fot) or does the final H580 save, and _BedehiKosor does a
                        ' final HBedehiKosor save. Any other form type does nothing on this tab.
                        Case TbpOne.Name
                            If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then
                                ' A _Fot record is not saved here. The form moves to TbpThree,
                                ' LoadData(5, True) runs after the switch, and Next on TbpThree
                                ' does the save.
                                If (_Var_TypeBazneshastegi) = _TypeBazneshastegi._Fot Then
                                    ChangeLevel(TbpOne.Name, TbpThree.Name)
                                    LoadData(5, True)
                                Else
                                    ' Only a Yes answer to the confirmation saves. No leaves the
                                    ' form open on TbpOne with nothing written.
                                    Dim rs As DialogResult = MessageBox.Show("آيا صحت اطلاعات را تاييد مي نماييد؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    Select Case rs
                                        Case Windows.Forms.DialogResult.Yes
                                            Dim InfoH580 As New ClsTbH580Data.InfoTable
                                            ' Here _Adress passes through
                                            ' _FixFarsiNumber_To_English, unlike in the TbpInfo
                                            ' saves, while _Tel further down is stored as typed.
                                            InfoH580._Adress = _FixFarsiNumber_To_English(TxtAddress.Text)
                                            InfoH580._Bimeh = CkbDarman.Checked
                                            InfoH580._CMeli = _FixFarsiNumber_To_English(TxtCmeli.Text)
                                            InfoH580._Cshobe = _FixFarsiNumber_To_English(TxtCshobe.Text)
                                            InfoH580._Day = NumRoz.Value
                                            InfoH580._DtBorn = _FixFarsiNumber_To_English(txtDtBorn.Text)
                                            InfoH580._dtEjra = _FixFarsiNumber_To_English(_DtEjra_Global)
                                            InfoH580._dtEstekhdam = _FixFarsiNumber_To_English(txtDtEstekhdam.Text)
                                            InfoH580._DtMadrak = _FixFarsiNumber_To_English(txtDtMadrak.Text)
                                            InfoH580._DtRegister_TbH580 = _CurrentDate
                                            InfoH580._Family = TxtFamily.Text
                                            InfoH580._GorohErfaghi = NumGorohErfaghi.Value
                                            InfoH580._GorohTashvighi = NumGorohTashvighi.Value
                                            ' For the Tehran issuing region the record keeps the
                                            ' form's _ID_Mantaghe; otherwise it takes
                                            ' _CurrentMantaghe. This is assigned before the CALRORIO
                                            ' code lines because the Tehran branch of those IIf
                                            ' calls reads InfoH580._ID_Mantaghe.
                                            InfoH580._ID_Mantaghe = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _ID_Mantaghe, _CurrentMantaghe)
                                            InfoH580._ID_Mantaghe_Sodor = _CurrentMantaghe
                                            InfoH580._ID_TbPrs = _Nserial
                                            If IsDBNull(CmbIsar.SelectedValue) = False And IsNothing(CmbIsar.SelectedValue) = False Then
                                                InfoH580._Isar = CmbIsar.SelectedValue
                                            End If
                                            If IsDBNull(CmbJensiat.SelectedValue) = False And IsNothing(CmbJensiat.SelectedValue) = False Then
                                                InfoH580._Jensiat = CmbJensiat.SelectedValue
                                            End If
                                            InfoH580._kPosti = _FixFarsiNumber_To_English(TxtKPosti.Text)
                                            If IsDBNull(CmbMadrak.SelectedValue) = False And IsNothing(CmbMadrak.SelectedValue) = False Then
                                                InfoH580._madrak = CmbMadrak.SelectedValue
                                            End If
                                            InfoH580._MBorn = TxtMborn.Text
                                            InfoH580._Mob = _FixFarsiNumber_To_English(Txtmob.Text)
                                            InfoH580._Month = NumMah.Value
                                            InfoH580._MsBargharari = cmbMostanad.SelectedValue
                                            InfoH580._MSodor = TxtMsodor.Text
                                            InfoH580._Name = TxtName.Text
                                            If IsDBNull(CmbNbank.SelectedValue) = False And IsNothing(CmbNbank.SelectedValue) = False Then
                                                InfoH580._Nbank = CmbNbank.SelectedValue
                                            End If
                                            InfoH580._NFather = TxtNFather.Text
                                            InfoH580._Nshobe = _FixFarsiNumber_To_English(TxtNshobe.Text)
                                            InfoH580._Post = CmbNamePost.Text
                                            If CmbCodePost.SelectedIndex <> -1 Then
                                                InfoH580._ID_TbPost = CmbCodePost.SelectedValue
                                            End If
                                            If CmbCodePostCalrorio.SelectedIndex <> -1 Then
                                                InfoH580._CodePost_Calrorio = CmbCodePostCalrorio.SelectedValue
                                            End If
                                            ' With InfoH580._ID_Mantaghe set above, the Tehran
                                            ' branch of both lookups uses the form's _ID_Mantaghe.
                                            ' Both calls inside each IIf run every time, and
                                            ' non-Tehran regions use the _CodeDastgah lookup for
                                            ' both CALRORIO codes.
                                            InfoH580._CodeDastgah_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))
                                            InfoH580._CodeShahresatanMahalKhedmat_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._Calrorio_CodeOstanMantaghe, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))
                                            If CmbCodeMsodorCalrorio.SelectedIndex <> -1 Then
                                                InfoH580._CodeMSodor_Calrorio = CmbCodeMsodorCalrorio.SelectedValue
                                            End If
                                            If CmbCodeMadrakCalrorio.SelectedIndex <> -1 Then
                                                InfoH580._CodeMadrak_Calrorio = CmbCodeMadrakCalrorio.SelectedValue
                                            End If
                                            If CmbCodeReshteMadrakCalrorio.SelectedIndex <> -1 Then
                                                InfoH580._CodeReshtehMadrak_Calrorio = CmbCodeReshteMadrakCalrorio.SelectedValue
                                            End If
                                            If IsDBNull(CmbRaste.SelectedValue) = False And IsNothing(CmbRaste.SelectedValue) = False Then
                                                InfoH580._Raste = CmbRaste.SelectedValue
                                            End If
                                            InfoH580._ReshteMadrak = TxtReshteMadrak.Text
                                            If IsDBNull(CmbRotbe.SelectedValue) = False And IsNothing(CmbRotbe.SelectedValue) = False Then
                                                InfoH580._Rotbe = CmbRotbe.SelectedValue
                                            End If
                                            If IsDBNull(CmbPerfectTalent.SelectedValue) = False And IsNothing(CmbPerfectTalent.SelectedValue) = False Then
                                                InfoH580._PerfectTalent = CmbPerfectTalent.SelectedValue
                                            End If
                                            InfoH580._Update_PerfectTalent = ClsGlobal._Updated._Yes
                                            If IsDBNull(cmbRank.SelectedValue) = False And IsNothing(cmbRank.SelectedValue) = False Then
                                                InfoH580._Rank = cmbRank.SelectedValue
                                            End If
                                            InfoH580._Update_Rank = ClsGlobal._Updated._Yes
                                            InfoH580._GradeRotbe = NumGradeRotbe.Value
                                            InfoH580._Update_GradeRotbe = ClsGlobal._Updated._Yes
                                            InfoH580._Sabghe = NumSanavat.Value
                                            InfoH580._serialSh = _FixFarsiNumber_To_English(TxtSerial.Text)
                                            If IsDBNull(CmbSeriHarf.SelectedValue) = False And IsNothing(CmbSeriHarf.SelectedValue) = False Then
                                                InfoH580._SeriHarf = CmbSeriHarf.SelectedValue
                                            End If
                                            InfoH580._SeriNumber = _FixFarsiNumber_To_English(TxtSeriNumber.Text)
                                            InfoH580._ShHesab = _FixFarsiNumber_To_English(txtShHesab.Text)
                                            InfoH580._ShMostakhdem = _FixFarsiNumber_To_English(TxtShMostakhdem.Text)
                                            InfoH580._ShSh = _FixFarsiNumber_To_English(TxtShShenasname.Text)
                                            If _Var_TypeBazneshastegi = _TypeBazneshastegi._Fot Then
                                                InfoH580._Status_TbH580 = _StateHokm._Pish
                                                InfoH580._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                                            Else
                                                InfoH580._Status_TbH580 = _StateHokm._Pish
                                            End If
                                            ' _Tabaghe is converted from numTabagheh.Value here,
                                            ' whereas the TbpInfo saves use its Text.
                                            InfoH580._Tabaghe = _FixFarsiNumber_To_English(numTabagheh.Value)
                                            InfoH580._TabagheTashvighi = NumTabagheTashvighi.Value
                                            ' _tedad takes NumDarman regardless of CkbDarman here,
                                            ' whereas the TbpInfo saves store 0 when the box is
                                            ' unchecked.
                                            InfoH580._tedad = NumDarman.Value
                                            InfoH580._Tel = TxtTel.Text
                                            InfoH580._TimeRegister_TbH580 = FrmMain.stbMain.Panels("StbIHour").Text
                                            InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                            If IsDBNull(CmbTypeEstekhdam.SelectedValue) = False And IsNothing(CmbTypeEstekhdam.SelectedValue) = False Then
                                                InfoH580._TypeEstekhdam = CmbTypeEstekhdam.SelectedValue
                                            End If
                                            ' _TypeSandoughBazneshastegi is copied straight from
                                            ' the combo here, with no DBNull/Nothing test.
                                            InfoH580._TypeSandoughBazneshastegi = CmbBimebAZNESHASTEGI.SelectedValue
                                            InfoH580._Update_GorohErfaghi = ClsGlobal._Updated._Yes
                                            InfoH580._Update_GorohTashvighi = ClsGlobal._Updated._Yes
                                            InfoH580._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                                            InfoH580._Update_TabagheTashvighi = ClsGlobal._Updated._Yes
                                            InfoH580._Update_Ave_TbH580 = ClsGlobal._Updated._Yes
                                            InfoH580._Update_Hogh_TbH580 = ClsGlobal._Updated._Yes
                                            InfoH580._Update_TabagheTashvighi = ClsGlobal._Updated._Yes
                                            ' When _Execute_109 is True, _Hogh_TbH580 keeps the
                                            ' larger of the two Hoghogh boxes. For example,
                                            ' TxtHoghogh109 12,500,000 against TxtHoghogh
                                            ' 12,000,000 stores the 109 value, while equal values
                                            ' or a smaller 109 value store TxtHoghogh. When
                                            ' _Execute_109 is False, TxtHoghogh is stored without
                                            ' comparison. CLng throws if either text is empty or
                                            ' not a number, so both boxes must hold digits
                                            ' whenever _Execute_109 is True.
                                            If _Execute_109 = True Then
                                                If CLng(TxtHoghogh109.Text) > CLng(TxtHoghogh.Text) Then
                                                    InfoH580._Hogh_TbH580 = TxtHoghogh109.Text
                                                Else
                                                    InfoH580._Hogh_TbH580 = TxtHoghogh.Text
                                                End If
                                            Else
                                                InfoH580._Hogh_TbH580 = TxtHoghogh.Text
                                            End If

                                            InfoH580._Ave_TbH580 = TxtAveHogh.Text
                                            InfoH580._Update_Ave_TbH580 = ClsGlobal._Updated._Yes
                                            InfoH580._Update_Hogh_TbH580 = ClsGlobal._Updated._Yes
                                            InfoH580._User_Modified = _CurrentUser
                                            InfoH580._ID_TbUser = _CurrentUser
                                            ' _Calculated_Parameter_TbH580 stores whatever
                                            ' FrmMain._Write_Parameter_Calculate returns for the
                                            ' _Form580_Options_Calculator selection, taken at the
                                            ' moment of this save.
                                            InfoH580._Calculated_Parameter_TbH580 = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
                                            ' On the insert path the form closes with OK only when
                                            ' _Insert returned an id. On -1 it stays open and
                                            ' _Nserial_TbH580 is -1 again, so the next confirmed
                                            ' Next retries the insert.
                                            If _Nserial_TbH580 = -1 Then
                                                InfoH580._Status_TbH580 = _StateHokm._Pish
                                                InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                                If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                                    Dim MyPDate As New PersianCalendar
                                                    Dim DtDate As Date
                                                    DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                                    DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                                    InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                                End If
                                                _Nserial_TbH580 = (New ClsTbH580Access)._Insert(InfoH580, ClsGlobal._TypeDataBase.None, "")
                                                If _Nserial_TbH580 <> -1 Then
                                                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                                    Me.Close()
                                                End If
                                            Else
                                                ' On the update path, a successful update also
                                                ' copies the id into _Nserial_TbH580_Old before
                                                ' closing, which the insert path does not do. A
                                                ' failed update leaves the form open with no
                                                ' message.
                                                InfoH580._ID_TbH580 = _Nserial_TbH580
                                                If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                                    Dim MyPDate As New PersianCalendar
                                                    Dim DtDate As Date
                                                    DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                                    DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                                    InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                                End If
                                                If (New ClsTbH580Access)._Update(InfoH580) = True Then
                                                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                                    _Nserial_TbH580_Old = _Nserial_TbH580
                                                    Me.Close()
                                                End If
                                            End If
                                    End Select
                                End If
                            ElseIf _Var_Type_For_Form = _Type_For_Form._BedehiKosor Then
                                ' This save writes the four amount boxes but not the sal, mah and
                                ' roz fields that the TbpTwo save adds. If TbpTwo already saved a
                                ' record, _Nserial_TbH580 holds its id and this becomes an update
                                ' of that record.
                                Dim rs As DialogResult = MessageBox.Show("آيا صحت اطلاعات را تاييد مي نماييد؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                Select Case rs
                                    Case Windows.Forms.DialogResult.Yes
                                        Dim InfoHBedehi As New ClsTbHBedehiKosorData.infoTable
                                        Dim FlgErr As Boolean
                                        InfoHBedehi._ID_TBPrs = _Nserial
                                        ' _DtEjra_TbHBedehiKosor takes _DtEjra_Global as it is,
                                        ' without the digit conversion the H580 saves apply.
                                        InfoHBedehi._DtEjra_TbHBedehiKosor = _DtEjra_Global
                                        InfoHBedehi._Dt_HBedehiKosor = _CurrentDate

                                        InfoHBedehi._Mabna = TxtMabnaBedehi.Text
                                        InfoHBedehi._Sahm_Mostakhdem = TxtBedehiKosor.Text
                                        InfoHBedehi._TedadGhest = TxtMabnaBedehiHoghogh.Text
                                        InfoHBedehi._FiGhest = TxtBedehiHoghogh.Text

                                        FlgErr = True
                                        ' On insert, the record is marked _Pish with type
                                        ' Erfaghi_Janbazan_FarzandShahid. The update path sets
                                        ' neither field.
                                        If _Nserial_TbH580 = -1 Then
                                            InfoHBedehi._Status = ClsGlobal._StateHokm._Pish
                                            InfoHBedehi._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                                            _Nserial_TbH580 = (New ClsTbHBedehiKosorAccess)._Insert(InfoHBedehi, ClsGlobal._TypeDataBase.None, "")
                                            If _Nserial_TbH580 = -1 Then
                                                FlgErr = False
                                            End If
                                        Else
                                            ' The same form field _Nserial_TbH580 holds the H580,
                                            ' HBedehiKosor or HMoafiatAzKosor id, depending on the
                                            ' form type, and is sent here as _ID_TbHBedehiKosor.
                                            InfoHBedehi._ID_TbHBedehiKosor = _Nserial_TbH580
                                            If (New ClsTbHBedehiKosorAccess)._Update(InfoHBedehi, ClsGlobal._TypeDataBase.None, "") = False Then
                                                FlgErr = False
                                            End If
                                        End If
                                        ' The form closes with OK only when the insert or update
                                        ' above succeeded.
                                        If FlgErr = True Then
                                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                            Me.Close()
                                        End If
                                End Select
                            End If
                        Case TbpTwo.Name
                            If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then
                                ' The three _View_Validation_ flags are cleared each time Next
                                ' leaves TbpTwo on a _Form580 form, before the move to TbpOne. No
                                ' save happens on this path.
                                _View_Validation_DtOzv = False
                                _View_Validation_Tadakhol_Four = False
                                _View_Validation_Made29_P7T = False
                                ChangeLevel(TbpTwo.Name, TbpOne.Name)
                            ElseIf _Var_Type_For_Form = _Type_For_Form._BedehiKosor Then
                                ' The tab switches only at the end of the success path, after the
                                ' save and the grid linking.
                                Dim InfoHBedehi As New ClsTbHBedehiKosorData.infoTable
                                Dim FlgErr As Boolean
                                ' The TbpTwo save writes the TbpOne fields plus the sal, mah and
                                ' roz texts with their _Update_ flags set. It shares
                                ' _Nserial_TbH580 with the TbpOne save, so the later save updates
                                ' this record.
                                InfoHBedehi._ID_TBPrs = _Nserial
                                InfoHBedehi._DtEjra_TbHBedehiKosor = _DtEjra_Global
                                InfoHBedehi._Dt_HBedehiKosor = _CurrentDate

                                InfoHBedehi._Mabna = TxtMabnaBedehi.Text
                                InfoHBedehi._Sahm_Mostakhdem = TxtBedehiKosor.Text
                                InfoHBedehi._TedadGhest = TxtMabnaBedehiHoghogh.Text
                                InfoHBedehi._FiGhest = TxtBedehiHoghogh.Text

                                InfoHBedehi._sal = TxtYearErfaghi.Text
                                InfoHBedehi._mah = TxtMonthErfaghi.Text
                                InfoHBedehi._roz = TxtDayErfaghi.Text

                                InfoHBedehi._Update_sal = ClsGlobal._Updated._Yes
                                InfoHBedehi._Update_mah = ClsGlobal._Updated._Yes
                                InfoHBedehi._Update_roz = ClsGlobal._Updated._Yes

                                FlgErr = True
                                ' As on TbpOne, -1 means insert and keep the returned id, and any
                                ' other value means update that record.
                                If _Nserial_TbH580 = -1 Then
                                    InfoHBedehi._Status = ClsGlobal._StateHokm._Pish
                                    InfoHBedehi._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                                    _Nserial_TbH580 = (New ClsTbHBedehiKosorAccess)._Insert(InfoHBedehi, ClsGlobal._TypeDataBase.None, "")
                                    If _Nserial_TbH580 = -1 Then
                                        FlgErr = False
                                    End If
                                Else
                                    InfoHBedehi._ID_TbHBedehiKosor = _Nserial_TbH580
                                    If (New ClsTbHBedehiKosorAccess)._Update(InfoHBedehi, ClsGlobal._TypeDataBase.None, "") = False Then
                                        FlgErr = False
                                    End If
                                End If
                                If FlgErr = True Then
                                    ' After a successful save, each row of the three grids whose
                                    ' ID column is non-zero is pointed at the saved record by
                                    ' writing _Nserial_TbH580 into its _ID_TbH580. A DBNull ID
                                    ' becomes 0 through IIf and the row is skipped. The _Update
                                    ' results are ignored, so a failed link does not stop the tab
                                    ' change.
                                    For Each GrdinfoTbOne As GridEXRow In grdInfoOne.GetRows
                                        If IIf(IsDBNull(GrdinfoTbOne.Cells("ID_TabOne").Value), 0, GrdinfoTbOne.Cells("ID_TabOne").Value) <> 0 Then
                                            Dim InfoTbOne As New ClsTbOne.InfoTable
                                            InfoTbOne._ID_TabOne = GrdinfoTbOne.Cells("ID_TabOne").Value
                                            InfoTbOne._ID_TbH580 = _Nserial_TbH580
                                            Call (New ClsTbOneAccess)._Update(InfoTbOne)
                                        End If
                                    Next
                                    For Each GrdinfoTbTwo As GridEXRow In GrdinfoTwo.GetRows
                                        If IIf(IsDBNull(GrdinfoTbTwo.Cells("ID_TbTwo").Value), 0, GrdinfoTbTwo.Cells("ID_TbTwo").Value) <> 0 Then
                                            Dim InfoTbTwo As New ClsTbTwo.InfoTable
                                            InfoTbTwo._ID_TbTwo = GrdinfoTbTwo.Cells("ID_TbTwo").Value
                                            InfoTbTwo._ID_TbH580 = _Nserial_TbH580
                                            Call (New ClsTbTwoAccess)._Update(InfoTbTwo)
                                        End If
                                    Next
                                    For Each GrdinfoTbThree As GridEXRow In GrdinfoThree.GetRows
                                        If IIf(IsDBNull(GrdinfoTbThree.Cells("ID_TbThree").Value), 0, GrdinfoTbThree.Cells("ID_TbThree").Value) <> 0 Then
                                            Dim InfoTbThree As New ClsTbThree.InfoTable
                                            InfoTbThree._ID_TbThree = GrdinfoTbThree.Cells("ID_TbThree").Value
                                            InfoTbThree._ID_TbH580 = _Nserial_TbH580
                                            Call (New ClsTbThreeAccess)._Update(InfoTbThree)
                                        End If
                                    Next
                                    ChangeLevel(TbpTwo.Name, TbpOne.Name)
                                End If
                            ElseIf _Var_Type_For_Form = _Type_For_Form._MoafiatAzKosor Then
                                ' The _MoafiatAzKosor save needs a Yes answer. It writes only the
                                ' person id, _DtEjra_Global and _CurrentDate, marks a new record
                                ' _Pish, and then links rows from four grids.
                                Select Case MessageBox.Show("آيا صحت اطلاعات را تاييد مي نماييد؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                    Case Windows.Forms.DialogResult.Yes
                                        Dim InfoHMoafiatAzKosor As New ClsTbHMoafiatAzKosorData.infoTable
                                        Dim FlgErr As Boolean
                                        InfoHMoafiatAzKosor._ID_TBPrs = _Nserial
                                        InfoHMoafiatAzKosor._DtEjra_TbHMoafiatAzKosor = _DtEjra_Global
                                        InfoHMoafiatAzKosor._Dt_TbHMoafiatAzKosor = _CurrentDate
                                        FlgErr = True
                                        ' A new record is marked _Pish before insert. The update
                                        ' path sends the held id with the same three fields and no
                                        ' status.
                                        If _Nserial_TbH580 = -1 Then
                                            InfoHMoafiatAzKosor._Status_TbHMoafiatAzKosor = ClsGlobal._StateHokm._Pish
                                            _Nserial_TbH580 = (New ClsTbHMoafiatAzKosorAccess)._Insert(InfoHMoafiatAzKosor, ClsGlobal._TypeDataBase.None, "")
                                            If _Nserial_TbH580 = -1 Then
                                                FlgErr = False
                                            End If
                                        Else
                                            InfoHMoafiatAzKosor._ID_TbHMoafiatAzKosor = _Nserial_TbH580
                                            If (New ClsTbHMoafiatAzKosorAccess)._Update(InfoHMoafiatAzKosor, ClsGlobal._TypeDataBase.None, "") = False Then
                                                FlgErr = False
                                            End If
                                        End If
                                        If FlgErr = True Then
                                            ' Rows are linked by the same rule as in the
                                            ' _BedehiKosor TbpTwo save: only rows with a non-zero
                                            ' ID get the new _ID_TbH580, and the update results
                                            ' are ignored.
                                            For Each GrdinfoTbOne As GridEXRow In grdInfoOne.GetRows
                                                If IIf(IsDBNull(GrdinfoTbOne.Cells("ID_TabOne").Value), 0, GrdinfoTbOne.Cells("ID_TabOne").Value) <> 0 Then
                                                    Dim InfoTbOne As New ClsTbOne.InfoTable
                                                    InfoTbOne._ID_TabOne = GrdinfoTbOne.Cells("ID_TabOne").Value
                                                    InfoTbOne._ID_TbH580 = _Nserial_TbH580
                                                    Call (New ClsTbOneAccess)._Update(InfoTbOne)
                                                End If
                                            Next
                                            For Each GrdinfoTbTwo As GridEXRow In GrdinfoTwo.GetRows
                                                If IIf(IsDBNull(GrdinfoTbTwo.Cells("ID_TbTwo").Value), 0, GrdinfoTbTwo.Cells("ID_TbTwo").Value) <> 0 Then
                                                    Dim InfoTbTwo As New ClsTbTwo.InfoTable
                                                    InfoTbTwo._ID_TbTwo = GrdinfoTbTwo.Cells("ID_TbTwo").Value
                                                    InfoTbTwo._ID_TbH580 = _Nserial_TbH580
                                                    Call (New ClsTbTwoAccess)._Update(InfoTbTwo)
                                                End If
                                            Next
                                            For Each GrdinfoTbThree As GridEXRow In GrdinfoThree.GetRows
                                                If IIf(IsDBNull(GrdinfoTbThree.Cells("ID_TbThree").Value), 0, GrdinfoTbThree.Cells("ID_TbThree").Value) <> 0 Then
                                                    Dim InfoTbThree As New ClsTbThree.InfoTable
                                                    InfoTbThree._ID_TbThree = GrdinfoTbThree.Cells("ID_TbThree").Value
                                                    InfoTbThree._ID_TbH580 = _Nserial_TbH580
                                                    Call (New ClsTbThreeAccess)._Update(InfoTbThree)
                                                End If
                                            Next
                                            ' GrdinfoFour is also linked here. The loop variable
                                            ' GrdInfoFour has the same name as the grid in
                                            ' case-insensitive VB, so the grid itself is reached
                                            ' through Me.
                                            For Each GrdInfoFour As GridEXRow In Me.GrdinfoFour.GetRows
                                                If IIf(IsDBNull(GrdInfoFour.Cells("ID_TbFour").Value), 0, GrdInfoFour.Cells("ID_TbFour").Value) <> 0 Then
                                                    Dim InfoTbFour As New ClsTbFour.InfoTable
                                                    InfoTbFour._ID_TbFour = GrdInfoFour.Cells("ID_TbFour").Value
                                                    InfoTbFour._ID_TbH580 = _Nserial_TbH580
                                                    Call (New ClsTbFourAccess)._Update(InfoTbFour)
                                                End If
                                            Next
                                        End If
                                        ' Closing checks only that _Nserial_TbH580 holds an id. A
                                        ' failed insert leaves -1 and keeps the form open, while
                                        ' on the update path the id is already set, so the close
                                        ' there does not depend on FlgErr.
                                        If _Nserial_TbH580 <> -1 Then
                                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                            Me.Close()
                                        End If
                                End Select
                            End If
                        ' TbpThree's Next does the final H580 save with no check of
                        ' _Var_Type_For_Form. After a Yes it builds the same record as the TbpOne
                        ' _Form580 save and closes with OK when the insert or update succeeds.
                        Case TbpThree.Name
                            Select Case MessageBox.Show("آيا صحت اطلاعات را تاييد مي نماييد؟", "هشدار", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
                                Case DialogResult.Yes
                                    Dim InfoH580 As New ClsTbH580Data.InfoTable
                                    InfoH580._Adress = _FixFarsiNumber_To_English(TxtAddress.Text)
                                    InfoH580._Bimeh = CkbDarman.Checked
                                    InfoH580._CMeli = _FixFarsiNumber_To_English(TxtCmeli.Text)
                                    InfoH580._Cshobe = _FixFarsiNumber_To_English(TxtCshobe.Text)
                                    InfoH580._Day = NumRoz.Value
                                    InfoH580._DtBorn = _FixFarsiNumber_To_English(txtDtBorn.Text)
                                    InfoH580._dtEjra = _FixFarsiNumber_To_English(_DtEjra_Global)
                                    InfoH580._dtEstekhdam = _FixFarsiNumber_To_English(txtDtEstekhdam.Text)
                                    InfoH580._DtMadrak = _FixFarsiNumber_To_English(txtDtMadrak.Text)
                                    InfoH580._DtRegister_TbH580 = _CurrentDate
                                    InfoH580._Family = TxtFamily.Text
                                    InfoH580._GorohErfaghi = NumGorohErfaghi.Value
                                    InfoH580._GorohTashvighi = NumGorohTashvighi.Value
                                    ' This region choice is made before the CALRORIO lines below read
                                    ' InfoH580._ID_Mantaghe, as in the TbpOne save.
                                    InfoH580._ID_Mantaghe = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _ID_Mantaghe, _CurrentMantaghe)
                                    InfoH580._ID_Mantaghe_Sodor = _CurrentMantaghe
                                    InfoH580._ID_TbPrs = _Nserial
                                    If IsDBNull(CmbIsar.SelectedValue) = False And IsNothing(CmbIsar.SelectedValue) = False Then
                                        InfoH580._Isar = CmbIsar.SelectedValue
                                    End If
                                    If IsDBNull(CmbJensiat.SelectedValue) = False And IsNothing(CmbJensiat.SelectedValue) = False Then
                                        InfoH580._Jensiat = CmbJensiat.SelectedValue
                                    End If
                                    InfoH580._kPosti = _FixFarsiNumber_To_English(TxtKPosti.Text)
                                    If IsDBNull(CmbMadrak.SelectedValue) = False And IsNothing(CmbMadrak.SelectedValue) = False Then
                                        InfoH580._madrak = CmbMadrak.SelectedValue
                                    End If
                                    InfoH580._MBorn = TxtMborn.Text
                                    InfoH580._Mob = _FixFarsiNumber_To_English(Txtmob.Text)
                                    InfoH580._Month = NumMah.Value
                                    InfoH580._MsBargharari = cmbMostanad.SelectedValue
                                    InfoH580._MSodor = TxtMsodor.Text
                                    InfoH580._Name = TxtName.Text
                                    If IsDBNull(CmbNbank.SelectedValue) = False And IsNothing(CmbNbank.SelectedValue) = False Then
                                        InfoH580._Nbank = CmbNbank.SelectedValue
                                    End If
                                    InfoH580._NFather = TxtNFather.Text
                                    InfoH580._Nshobe = _FixFarsiNumber_To_English(TxtNshobe.Text)
                                    InfoH580._Post = CmbNamePost.Text
                                    If CmbCodePost.SelectedIndex <> -1 Then
                                        InfoH580._ID_TbPost = CmbCodePost.SelectedValue
                                    End If
                                    If CmbCodePostCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodePost_Calrorio = CmbCodePostCalrorio.SelectedValue
                                    End If
                                    ' Non-Tehran regions use the _CodeDastgah lookup for both
                                    ' CALRORIO codes here, as in the TbpOne save. Both calls
                                    ' inside each IIf run every time.
                                    InfoH580._CodeDastgah_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))
                                    InfoH580._CodeShahresatanMahalKhedmat_Calrorio = IIf(_CurrentMantaghe = _Manategh._Tehran_Shahr_Bazneshastegi, _Set_Parameter(ClsGlobal.Parameter._Calrorio_CodeOstanMantaghe, InfoH580._ID_Mantaghe), _Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _CurrentMantaghe))
                                    If CmbCodeMsodorCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeMSodor_Calrorio = CmbCodeMsodorCalrorio.SelectedValue
                                    End If
                                    If CmbCodeMadrakCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeMadrak_Calrorio = CmbCodeMadrakCalrorio.SelectedValue
                                    End If
                                    If CmbCodeReshteMadrakCalrorio.SelectedIndex <> -1 Then
                                        InfoH580._CodeReshtehMadrak_Calrorio = CmbCodeReshteMadrakCalrorio.SelectedValue
                                    End If
                                    If IsDBNull(CmbRaste.SelectedValue) = False And IsNothing(CmbRaste.SelectedValue) = False Then
                                        InfoH580._Raste = CmbRaste.SelectedValue
                                    End If
                                    InfoH580._ReshteMadrak = TxtReshteMadrak.Text
                                    If IsDBNull(CmbRotbe.SelectedValue) = False And IsNothing(CmbRotbe.SelectedValue) = False Then
                                        InfoH580._Rotbe = CmbRotbe.SelectedValue
                                    End If
                                    If IsDBNull(CmbPerfectTalent.SelectedValue) = False And IsNothing(CmbPerfectTalent.SelectedValue) = False Then
                                        InfoH580._PerfectTalent = CmbPerfectTalent.SelectedValue
                                    End If
                                    InfoH580._Update_PerfectTalent = ClsGlobal._Updated._Yes
                                    If IsDBNull(cmbRank.SelectedValue) = False And IsNothing(cmbRank.SelectedValue) = False Then
                                        InfoH580._Rank = cmbRank.SelectedValue
                                    End If
                                    InfoH580._Update_Rank = ClsGlobal._Updated._Yes
                                    InfoH580._GradeRotbe = NumGradeRotbe.Value
                                    InfoH580._Update_GradeRotbe = ClsGlobal._Updated._Yes
                                    InfoH580._Sabghe = NumSanavat.Value
                                    InfoH580._serialSh = _FixFarsiNumber_To_English(TxtSerial.Text)
                                    If IsDBNull(CmbSeriHarf.SelectedValue) = False And IsNothing(CmbSeriHarf.SelectedValue) = False Then
                                        InfoH580._SeriHarf = CmbSeriHarf.SelectedValue
                                    End If
                                    InfoH580._SeriNumber = _FixFarsiNumber_To_English(TxtSeriNumber.Text)
                                    InfoH580._ShHesab = _FixFarsiNumber_To_English(txtShHesab.Text)
                                    InfoH580._ShMostakhdem = _FixFarsiNumber_To_English(TxtShMostakhdem.Text)
                                    InfoH580._ShSh = _FixFarsiNumber_To_English(TxtShShenasname.Text)
                                    If _Var_TypeBazneshastegi = _TypeBazneshastegi._Fot Then
                                        InfoH580._Status_TbH580 = _StateHokm._Pish
                                        InfoH580._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                                    Else
                                        InfoH580._Status_TbH580 = _StateHokm._Pish
                                    End If
                                    InfoH580._Tabaghe = _FixFarsiNumber_To_English(numTabagheh.Value)
                                    InfoH580._TabagheTashvighi = NumTabagheTashvighi.Value
                                    InfoH580._tedad = NumDarman.Value
                                    InfoH580._Tel = TxtTel.Text
                                    InfoH580._TimeRegister_TbH580 = FrmMain.stbMain.Panels("StbIHour").Text
                                    InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                    If IsDBNull(CmbTypeEstekhdam.SelectedValue) = False And IsNothing(CmbTypeEstekhdam.SelectedValue) = False Then
                                        InfoH580._TypeEstekhdam = CmbTypeEstekhdam.SelectedValue
                                    End If
                                    ' As on TbpOne, _TypeSandoughBazneshastegi is copied straight
                                    ' from the combo, with no DBNull/Nothing test.
                                    InfoH580._TypeSandoughBazneshastegi = CmbBimebAZNESHASTEGI.SelectedValue
                                    InfoH580._Update_GorohErfaghi = ClsGlobal._Updated._Yes
                                    InfoH580._Update_GorohTashvighi = ClsGlobal._Updated._Yes
                                    InfoH580._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Update_TabagheTashvighi = ClsGlobal._Updated._Yes
                                    InfoH580._Update_Ave_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Update_Hogh_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Update_TabagheTashvighi = ClsGlobal._Updated._Yes
                                    ' _Hogh_TbH580 is chosen as in the TbpOne save. Both boxes
                                    ' must hold numbers whenever _Execute_109 is True, or CLng
                                    ' throws.
                                    If _Execute_109 = True Then
                                        If CLng(TxtHoghogh109.Text) > CLng(TxtHoghogh.Text) Then
                                            InfoH580._Hogh_TbH580 = TxtHoghogh109.Text
                                        Else
                                            InfoH580._Hogh_TbH580 = TxtHoghogh.Text
                                        End If
                                    Else
                                        InfoH580._Hogh_TbH580 = TxtHoghogh.Text
                                    End If

                                    InfoH580._Ave_TbH580 = TxtAveHogh.Text
                                    InfoH580._Update_Ave_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._Update_Hogh_TbH580 = ClsGlobal._Updated._Yes
                                    InfoH580._User_Modified = _CurrentUser
                                    InfoH580._ID_TbUser = _CurrentUser
                                    ' The _Calculated_Parameter_TbH580 value is fetched from
                                    ' FrmMain at this moment, as on TbpOne.
                                    InfoH580._Calculated_Parameter_TbH580 = FrmMain._Write_Parameter_Calculate("", ClsParameter._Selection._Form580_Options_Calculator)
                                    ' On the insert path a returned id closes the form, while -1
                                    ' keeps it open and leaves _Nserial_TbH580 at -1 for the next
                                    ' try.
                                    If _Nserial_TbH580 = -1 Then
                                        InfoH580._Status_TbH580 = _StateHokm._Pish
                                        InfoH580._Type_TbH580 = _Var_TypeBazneshastegi
                                        ' For _Fot records that reached this tab through TbpOne's
                                        ' jump, _DtBargharari is set here to the day after
                                        ' _dtEjra, using the same character positions and one-day
                                        ' step as the TbpInfo save.
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        _Nserial_TbH580 = (New ClsTbH580Access)._Insert(InfoH580, ClsGlobal._TypeDataBase.None, "")
                                        If _Nserial_TbH580 <> -1 Then
                                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                            Me.Close()
                                        End If
                                    Else
                                        InfoH580._ID_TbH580 = _Nserial_TbH580
                                        If InfoH580._Type_TbH580 = _TypeBazneshastegi._Fot Then
                                            Dim MyPDate As New PersianCalendar
                                            Dim DtDate As Date
                                            DtDate = MyPDate.ToDateTime(CInt(InfoH580._dtEjra.Substring(0, 4)), CInt(InfoH580._dtEjra.Substring(5, 2)), CInt(InfoH580._dtEjra.Substring(8, 2)), 11, 0, 0, 0)
                                            DtDate = DateAdd(DateInterval.Day, 1, DtDate)
                                            InfoH580._DtBargharari = _Set_String_PersianDate(DtDate)
                                        End If
                                        ' A successful update records the id in
                                        ' _Nserial_TbH580_Old before closing. After a failed
                                        ' update the form stays on TbpThree with no message.
                                        If (New ClsTbH580Access)._Update(InfoH580) = True Then
                                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                                            _Nserial_TbH580_Old = _Nserial_TbH580
                                            Me.Close()
                                        End If
                                    End If
                            End Select
                    End Select
                End If
        End Select
    End Sub

End Class
