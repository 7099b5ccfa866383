Imports System.Windows.Forms
Imports misarel.ClsGlobal

Public Class FormsTests

    ' Every form of the program is created and shown on a Local database, set up as its callers set it.
    <Fact>
    Public Sub EveryFormOpens()
        TestEnv.Fresh()
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Dim errs As New List(Of String), name = ""
        Dim note = Sub(ex As Exception)
                       If TypeOf ex Is Reflection.TargetInvocationException Then ex = ex.InnerException
                       Dim st = (ex.StackTrace & "").Split(ChrW(10))
                       errs.Add(name & ": " & ex.GetType().Name & " " & ex.Message & " @ " & If(st.FirstOrDefault(Function(x) x.Contains("misarel.")), st(0)).Trim())
                   End Sub
        Dim onErr As Threading.ThreadExceptionEventHandler = Sub(s, e) note(e.Exception)
        AddHandler Application.ThreadException, onErr
        ' Dialogs a form opens in its Load are closed once their work is done (TestEnv answers message boxes).
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(o) o.Modal AndAlso Not Busy(o) AndAlso o.GetType().Name <> "MessageBoxForm").ToList().ForEach(Sub(o) o.Close())
        closer.Start()
        For Each t In GetType(FrmMain).Assembly.GetTypes().Where(Function(x) x.IsSubclassOf(GetType(Form)) AndAlso x.Name <> "FrmMain").OrderBy(Function(x) x.Name)
            name = t.Name
            Dim f As Form = Nothing
            Try
                Dim c = t.GetConstructors().OrderBy(Function(k) k.GetParameters().Length).First()
                f = CType(c.Invoke(c.GetParameters().Select(Function(p) Type.Missing).ToArray()), Form)
                SetUp(f, prs)
                f.Show()
                Dim t0 = Now
                Do
                    Application.DoEvents()
                Loop While (Now - t0).TotalSeconds < 60 AndAlso ((Now - t0).TotalMilliseconds < 300 OrElse Application.OpenForms.Cast(Of Form).Any(AddressOf Busy))
            Catch ex As Exception
                note(ex)
            Finally
                Try
                    If f IsNot Nothing AndAlso Not f.IsDisposed Then f.Close()
                Catch ex As Exception
                    note(ex)
                End Try
            End Try
        Next
        closer.Stop()
        RemoveHandler Application.ThreadException, onErr
        Assert.True(errs.Count = 0, String.Join(vbLf, errs))
    End Sub

    ' The personnel form shows the sacrifice type of the employee's latest decree (a veteran,
    ' جانباز) by its name.
    <Fact>
    Public Sub PersonnelFormShowsTheSacrificeTypeOfTheLatestDecree()
        TestEnv.Fresh()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._DtEjra = "1399/01/01", ._DtSodor = "1399/01/01", ._State = _StateHokm._New,
            ._TypeHokm = 1, ._Serial = 1, ._SnHokm = "100", ._TypeIsar = _Isargari.Janbaz}, _TypeDataBase.None, "")
        Using f As New FrmPrs With {.nserial = prs}
            f.Show()
            Application.DoEvents()
            Assert.Equal("جانباز", f.CmbIsar.Text)
        End Using
    End Sub

    ' A disability form's stored pay items stay when Reload fetches the received decree of a
    ' person of another region (received region code 2120, region 1022): the message says so
    ' and nothing is imported.
    <Fact>
    Public Sub DisabilityFormKeepsItsItemsOnReloadOfAnotherRegion()
        TestEnv.Fresh()
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Call New ClsTbInputHeaderAllHokmAccess()._Insert(New ClsTbInputHeaderAllHokmData.InfoTable With {._ID_TbPrs = prs, ._Serial = "7", ._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm = "2120"}, _TypeDataBase.FromTemp, "")
        Call New ClsTbInputDetailAllHokmAccess()._Insert(New ClsTbInputDetailAllHokmData.InfoTable With {._ID_TbPrs = prs, ._Serial = 7, ._CodePardakht = 1, ._Fi = 5000}, _TypeDataBase.FromTemp, "")
        Dim h = New ClsTbHFormAzKarOftadegiAccess()._Insert(New ClsTbHFormAzKarOftadegiData.InfoTable With {._ID_TbPrs = prs, ._Status_TbHFormAzKarOftadegi = _StateHokm._Pish, ._DtEjra_TbHFormAzKarOftadegi = "1403/01/01"}, _TypeDataBase.None, "")
        Call New ClsTbItemHokmFormAzKarOftadegiAccess()._Insert(New ClsTbItemHokmFormAzKarOftadegiData.InfoTable With {._ID_TbHFormAzKarOftadegi = h, ._CodePardakht_TbItemHokmFormAzKarOftadegi = 1,
            ._FiNew_TbItemHokmFormAzKarOftadegi = 4000, ._Update_FiNew_TbItemHokmFormAzKarOftadegi = _Updated._Yes, ._ID_TbUser_TbItemHokmFormAzKarOftadegi = _CurrentUser})
        Dim f As New FrmFormAzKarOftadegi With {._Nserial_Prs = prs, ._Nserial_TbHFormAzKarOftadegi = h, ._Status = _StateHokm._Pish, ._DtEjra = "1403/01/01", ._Form_State = _state._Edit}
        Try
            f._Intiallize()
            f.Show()
            Application.DoEvents()
            f.BtnReload.GetType().GetMethod("RaiseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.BtnReload, Nothing)
            Assert.Contains(TestEnv.Messages, Function(m) m.Contains("منطقه شما"))
            Assert.Equal(1, f.GrdInfo_Hokm.RecordCount)
            Assert.Equal(1, New ClsTbItemHokmFormAzKarOftadegiAccess()._Search_View(New ClsTbItemHokmFormAzKarOftadegiView.InfoTable With {._ID_TbHFormAzKarOftadegi = h}).Rows.Count)
        Finally
            f.Dispose() ' closing would ask to save
        End Try
    End Sub

    ' A debt ruling double-clicked on the person's information form shows its decree's
    ' employment type and degree, each in its own box.
    <Fact>
    Public Sub InformationFormRulingShowsEmploymentTypeAndDegree()
        TestEnv.Fresh()
        ClsGlobal._CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue) ' as FrmMain's Load sets it
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "1001", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Dim h = New ClsTbHBedehiKosorAccess()._Insert(New ClsTbHBedehiKosorData.infoTable With {._ID_TBPrs = prs, ._Dt_HBedehiKosor = "1395/01/01", ._DtEjra_TbHBedehiKosor = "1395/01/01", ._Status = _StateHokm._Pish}, _TypeDataBase.None, "")
        Call New ClsTbHokmsAccess()._Insert(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs, ._ID_TbHBedehiKosor = h, ._DtEjra = "1395/01/01", ._State = _StateHokm._New,
            ._TypeEstekhdam = _TypeEstekhdam._Peimani, ._Madrak = CStr(CInt(_Madrak_View.Diplom))}, _TypeDataBase.None, "")
        Dim f As New FrmInfobaz
        f._intialize()
        f._Nserial = prs
        Try
            f.Show()
            Application.DoEvents()
            f.GrdInfoBedehioKosor.Row = 0
            Dim shown = ""
            Assert.True(TestEnv.Opens(Of FrmOKBedhiOKosor)(Sub() GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.GrdInfoBedehioKosor, {EventArgs.Empty}),
                                                           Sub(o)
                                                               shown = o.TxtEstekhdam.Text & " | " & o.TxtMadrak.Text
                                                               o.Close()
                                                           End Sub))
            Assert.Equal(GetString_TypeEstekhdam(_TypeEstekhdam._Peimani) & " | " & GetString_Madrak_View(_Madrak_View.Diplom), shown)
        Finally
            f.Close()
        End Try
    End Sub

    ' The management-history dialog, left after its dates 1392/07/01 to 1392/12/29, shows 6 months
    ' and OK keeps them; counts where only the year agrees (2 months) are refused and it stays open.
    <Fact>
    Public Sub ManagementPeriodKeepsItsSpanAndRefusesAnother()
        TestEnv.Fresh()
        Dim got As New List(Of String)
        For Each mah In {-1, 2}
            Using f As New FrmInsertDetailHistoryModiriat
                f.Show()
                f.TxtName.Text = "مدیر" : f.TxtSnGovahi.Text = "12" : f.TxtDtGovahi.Text = "1392/07/01"
                f.TxtDtStart.Text = "1392/07/01" : f.TxtDtEnd.Text = "1392/12/29"
                f.ValidateChildren()
                If mah >= 0 Then f.NumMah.Value = mah : f.NumRoz.Value = 0
                got.Add(f.numSal.Value & "/" & f.NumMah.Value & "/" & f.NumRoz.Value)
                f.BtnOk.PerformClick()
                got.Add(f.DialogResult.ToString())
            End Using
        Next
        Assert.Equal({"0/6/0", "OK", "0/2/0", "None"}, got)
    End Sub

    ' A draft decree issued again for its date, with 13 years 5 months 11 days of experience and
    ' grade 3 in place of 12 years 4 months 10 days and grade 2, keeps what was entered last.
    <Fact>
    Public Sub DraftDecreeIssuedAgainKeepsItsNewExperience()
        TestEnv.DecreeClerk()
        Dim prs = New ClsPrsAccess()._Insert(New ClsPrs.InfoTable With {._Code = "12345678", ._Name = "Ali", ._Family = "Rezaei", ._NFather = "Reza", ._Jensiat = "1"})
        Dim m = TestEnv.OpenMain()
        Dim exp = {12, 4, 10, 2}
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                If Application.OpenForms.Cast(Of Form).Any(Function(x) x.GetType().Name = "MessageBoxForm") Then Return
                                Dim h = Application.OpenForms.OfType(Of FrmHokm)().FirstOrDefault(Function(x) x.Visible AndAlso x.Tag Is Nothing)
                                If h Is Nothing Then Return
                                h.Tag = "worked"
                                For Each c In {h.CmbMadrakKh, h.CmbMaghtaKh, h.CmbRastehKh, h.CmbTaaholKh}
                                    c.SelectedIndex = 0
                                Next
                                h.CmbPostKh.Text = "x"
                                h.NumTabagheNew.Value = 5
                                h.NumSalExp.Value = exp(0) : h.NumMahExp.Value = exp(1) : h.NumRozExp.Value = exp(2) : h.NumGradeKhNew.Value = exp(3)
                                For i = 1 To 3
                                    h.BtnOk.PerformClick()
                                Next
                            End Sub
        tm.Start()
        Try
            For Each e In {New Integer() {12, 4, 10, 2}, New Integer() {13, 5, 11, 3}}
                exp = e
                Assert.True(TestEnv.Opens(Of FrmInsertHokmJanus)(m, "BtnPishHokm", Sub(f)
                                                                                        f.TxtCode.Text = "12345678"
                                                                                        f.txtDtEjra.Text = "1401/07/01"
                                                                                        f.TxtCodeType.Text = CInt(ClsGlobal._TypeHokm.SabtAvalieh).ToString
                                                                                        f.BtnOk.PerformClick()
                                                                                        f.Close()
                                                                                    End Sub))
            Next
        Finally
            tm.Stop()
            m.Close()
        End Try
        Dim rows = New ClsTbHokmsAccess()._Search(New ClsTbHokms.InfoTable With {._Id_TbPrs = prs}).Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal({13, 5, 11, 3}, {"SalExp", "MahExp", "RozExp", "Grade"}.Select(Function(c) CInt(rows(0)(c))).ToArray())
    End Sub

    ' A form working in the background (its BackgroundWorker) is left to finish.
    Private Shared Function Busy(f As Form) As Boolean
        Return f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Any(Function(x) TypeOf x.GetValue(f) Is System.ComponentModel.BackgroundWorker AndAlso CType(x.GetValue(f), System.ComponentModel.BackgroundWorker).IsBusy)
    End Function

    ' What the forms' callers set before they show them: a new record of person p, dated today.
    Private Shared Sub SetUp(f As Form, p As Long)
        Dim d = _CurrentDate, ins = _state._insert
        Select Case f.GetType().Name
            Case "Frm580ForRegisterCalrorio" : With CType(f, Frm580ForRegisterCalrorio) : ._Register_Calrorio = False : ._Register_For_Private = False : ._Automat = False : End With
            Case "FrmBedhiOKosorAll" : With CType(f, FrmBedhiOKosorAll) : ._Nserial_Prs = p : ._Form_State = ins : ._Status = _StateHokm._Pish : ._Var_TypeBedehiKosor = _TypeBedehiKosor.GhirRasmi_TamamVaght : ._DtEjra = d : ._intialize() : End With
            Case "FrmBedhiOKosorStage" : With CType(f, FrmBedhiOKosorStage) : ._Id_Prs = p : ._DtEjra = d : ._Var_TypeGhanon = _TypeGhanon.Khadamat : ._Var_TypeBedehiKosor = _TypeBedehiKosor.Erfaghi_Razmande : .TxtEjraHokm.Text = d : ._intialize() : End With
            Case "FrmCalcPeriod" : CType(f, FrmCalcPeriod)._Nserial_prs = p
            Case "FrmInsertDetailHistoryModiriat" : CType(f, FrmInsertDetailHistoryModiriat)._Nserial_prs = p
            Case "FrmPrs" : CType(f, FrmPrs).nserial = p
            Case "FrmConvert" : With CType(f, FrmConvert) : ._StrPath = IO.Path.Combine(TestEnv.ProgramDir, "Transfer.kdb") : ._Var_Type_DataBase = _TypeDataBase.Transfer : End With
            Case "FrmEblagh" : CType(f, FrmEblagh)._Type = FrmEblagh._TypeForm.Enteghal
            Case "FrmFormAzKarOftadegi" : With CType(f, FrmFormAzKarOftadegi) : ._Nserial_Prs = p : ._Status = _StateHokm._Pish : ._DtEjra = d : ._Form_State = ins : ._Intiallize() : End With
            Case "FrmHazineSafarTransfer" : With CType(f, FrmHazineSafarTransfer) : ._Nserial_Prs = p : ._Status = _StateHokm._Pish : ._DtEjra = d : ._Form_State = ins : ._Intiallize() : End With
            Case "FrmPadashPaianKhedmatVaZakhireMorkhasi" : With CType(f, FrmPadashPaianKhedmatVaZakhireMorkhasi) : ._Nserial_Prs = p : ._Status = _StateHokm._Pish : ._DtEjra = d : ._Form_State = ins : ._Intiallize() : End With
            Case "FrmHistoryModiriat" : With CType(f, FrmHistoryModiriat) : ._Nserial_ID_TbPrs = p : ._Form_State = ins : ._Intialize() : End With
            Case "FrmHokm" : With CType(f, FrmHokm) : ._Nserial_Prs = p : .TxtDtNew.Text = d : .objClsTbHokms = New ClsTbHokms : ._initialize() : End With
            Case "FrmInfobaz" : With CType(f, FrmInfobaz) : ._intialize() : ._Nserial = p : End With
            Case "FrmInsertVares" : With CType(f, FrmInsertVares) : .info._Id_TbPrs = p : ._intialize() : End With
            Case "FrmInsertHokmBedehiBefore1370" : With CType(f, FrmInsertHokmBedehiBefore1370) : ._intialize() : .TxtDtEjra.Text = d : End With
            Case "FrmInsertHokmBedehiHamahang" : CType(f, FrmInsertHokmBedehiHamahang)._intialize()
            Case "FrmInsertHokmBedehiKhadamat" : With CType(f, FrmInsertHokmBedehiKhadamat) : ._intialize() : .TxtDtEjra.Text = d : End With
            Case "FrmInsert580One" : With CType(f, FrmInsert580One) : .Info._Id_TbPrs = p : ._Form_State = ins : ._Initializ() : ._dt_Ejra = d : End With
            Case "FrmInsert580Four" : With CType(f, FrmInsert580Four) : .info._Id_TbPrs = p : ._Form_State = ins : ._intialize() : End With
            Case "FrmInsert580TwoThree" : With CType(f, FrmInsert580TwoThree) : ._FormType = FrmInsert580TwoThree._Type.Two : .infoClsTbTwo._Id_TbPrs = p : ._Form_State = ins : ._Intialize() : End With
            Case "FrmInsertBazneshastegi" : CType(f, FrmInsertBazneshastegi)._Initialize()
            Case "FrmInsertHokmJanus" : CType(f, FrmInsertHokmJanus)._Initialize()
            Case "FrmInsertEblagh" : CType(f, FrmInsertEblagh)._Initialize()
            Case "FrmInsertBedehiKosorAll" : With CType(f, FrmInsertBedehiKosorAll) : ._Intilaize() : ._Nserial_prs = p : End With
            Case "FrmInsertDBedehiKosor" : With CType(f, FrmInsertDBedehiKosor) : ._Nserial_prs = p : ._DtEjra = d : ._DtStart = d : ._Intialize(0) : End With
            Case "FrmInsertDataExcel" : CType(f, FrmInsertDataExcel)._Selection = FrmInsertDataExcel._Select.Prs
            Case "FrmInsertData_Base" : CType(f, FrmInsertData_Base)._VAR_TypeDataBase = _TypeDataBase.Calrorio_Receive
            Case "FrmInsertHokm580" : With CType(f, FrmInsertHokm580) : ._DtEjra_Global = d : ._Form_State = ins : ._initialize() : End With
            Case "FrmInsertHokmBedehiKosor" : With CType(f, FrmInsertHokmBedehiKosor) : ._NSerial_Prs = p : .TxtDtEjraBedehi.Text = d : ._State_Form = ins : ._Intialize() : End With
            Case "FrmInsertLicenseKey" : CType(f, FrmInsertLicenseKey)._Intialize()
            Case "FrmInsertLicenseKey_For_Site" : CType(f, FrmInsertLicenseKey_For_Site)._Intialize()
            Case "FrmInsertMasolBedhiOKosor" : CType(f, FrmInsertMasolBedhiOKosor)._Intialize()
            Case "FrmInsertPost" : CType(f, FrmInsertPost)._Intialize()
            Case "FrmInsertReshteShoghli" : CType(f, FrmInsertReshteShoghli)._Intialize()
            Case "FrmInsertNoskhe" : With CType(f, FrmInsertNoskhe) : ._state = _StateHokm._New : ._Type = Parameter._Form580_Noskhe : End With
            Case "FrmInsertPrsBazneshastegi" : With CType(f, FrmInsertPrsBazneshastegi) : ._State = FrmInsertPrsBazneshastegi.State.Insert : ._intialize() : End With
            Case "FrmInsertPrsJanus" : CType(f, FrmInsertPrsJanus)._Action = FrmInsertPrsJanus.Action.Insert
            Case "FrmInsertSakhtiKarPost" : With CType(f, FrmInsertSakhtiKarPost) : ._Type_Paramrter_Score_Hokm = _Type_Paramrter_Score_Hokm._FogholadeSakhtikar : ._Intialize() : End With
            Case "FrmInsertTakafol" : With CType(f, FrmInsertTakafol) : ._Form_State = ins : ._Intialize() : ._info = New ClsPrs.InfoTable With {._ID_TbPrs = p, ._Jensiat = "1"} : End With
            Case "FrmInsurance" : With CType(f, FrmInsurance) : ._Type_Faraiand = _Faraiand.Bazneshastegi : ._Nserial_ID_TbPrs = p : ._Intialize() : .TxtCode.Text = "1001" : End With
            Case "FrmOkHokm" : CType(f, FrmOkHokm)._StateForm = FrmOkHokm._State._Pish
            Case "FrmPrepaeAhkam" : CType(f, FrmPrepaeAhkam)._Recalled = FrmPrepaeAhkam._Recall._Version
            Case "FrmPrintHokm" : With CType(f, FrmPrintHokm) : ._TypePrint = FrmPrintHokm._State.PrintHokmValid : ._Nserial = p : End With
            Case "FrmProccessInputTable" : CType(f, FrmProccessInputTable)._Var_DataType = FrmProccessInputTable._DataType._Hokm
            Case "FrmReportOne" : CType(f, FrmReportOne)._Type_Select = FrmReportOne.Type_Select._BedehiKosor_All
            Case "FrmSelectBaseTable" : CType(f, FrmSelectBaseTable)._Current_Tables = _BaseTables._Post
            Case "FrmSelectDarsadVige" : CType(f, FrmSelectDarsadVige)._Lst_Value.AddRange({10.0, 20.0})
            Case "FrmSelectHokmByItem" : With CType(f, FrmSelectHokmByItem) : ._nserial_Prs = p : ._DtStart = d : ._DtEnd = d : ._ShowCheck = True : ._State = _StateHokm._New : End With
            Case "FrmSelectPrsJanus" : CType(f, FrmSelectPrsJanus)._SelectedType = ClsPrs._SelectedType.FormViewPrs
            Case "FrmSelectViewAllForm" : With CType(f, FrmSelectViewAllForm) : ._Form_State = ins : ._Selection = ClsPrintAllFormView.Selection.SendToSite : End With
            Case "FrmStage580" : With CType(f, FrmStage580) : ._Nserial = p : ._Form_State = ins : ._Var_Type_For_Form = _Type_For_Form._Form580 : ._intialize() : ._DtEjra_Global = d : .TxtCode.Text = "1001" : End With
            Case "FrmStageFormFiveOne" : With CType(f, FrmStageFormFiveOne) : ._Type_FormFiveOne = _Type_FormFiveOne._For_CurrentHokm : .TxtDtStart.Text = d : .TxtDtEnd.Text = d : ._Nserial_TbPrs = p : End With
            Case "FrmUpdateDataBase" : CType(f, FrmUpdateDataBase)._Var_Type_DataBase = _Current_DataBase
            Case "FrmUser" : CType(f, FrmUser)._Type = FrmUser.ShowForm.Modify
            Case "FrmViewHokm" : With CType(f, FrmViewHokm) : .TxtDtNew.Text = d : .TxtDtPast.Text = d : End With
        End Select
    End Sub
End Class
