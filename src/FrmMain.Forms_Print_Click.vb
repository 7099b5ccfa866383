Imports Janus.Windows.GridEX

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Draft forms: FrmInsertBazneshastegi "

    Private Sub BtnPishForms_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPishForms.Click
        _Show_Bazneshastegi(BtnPishForms.Text)
    End Sub

    Private Sub BtnForm580_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnForm580.Click
        _Show_Bazneshastegi(BtnForm580.Text, ClsGlobal._AllTypeHokm._Bazneshastegi)
    End Sub

    Private Sub BtnPishFormsTajamoei_Padash_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPishFormsTajamoei_Padash.Click
        _Show_Bazneshastegi(BtnPishFormsTajamoei_Padash.Text, ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi)
    End Sub

    ''' <summary>
    ''' The drafts to correct: the user picks one draft form, and the hub opens on its person, kind
    ''' and dates; its OK then loads the draft of that kind as the hub does.
    ''' </summary>
    Private Sub BtnPishEditHokmBaz_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPishEditHokmBaz.Click
        Dim _Frm As FrmSelectViewAllForm = _New_SelectViewAllForm(ClsGlobal._state._Select, ClsPrintAllFormView.Selection.ExistAllTypeHokm, ClsGlobal._StateHokm._Pish, False, BtnPishEditHokmBaz.Text)
        If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso Not IsNothing(_Frm.GrdInfo.CurrentRow) Then
            Dim _Code As Object = _Frm.GrdInfo.CurrentRow.Cells("Code").Value
            Dim _Kind As Object = _Frm.GrdInfo.CurrentRow.Cells("Type_Event").Value
            If Not IsDBNull(_Code) AndAlso Not IsNothing(_Code) Then
                _Show_Bazneshastegi(BtnPishEditHokmBaz.Text, IIf(IsDBNull(_Kind) OrElse IsNothing(_Kind), 0, _Kind), CStr(_Code), _Frm.GrdInfo.CurrentRow)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the retirement-forms hub; _Type_Event (a _AllTypeHokm value) preselects the kind and
    ''' _Code the person (the kind first, so the person's draft of that kind is the one loaded),
    ''' _Draft the draft's row, whose dates the hub takes.
    ''' </summary>
    Private Sub _Show_Bazneshastegi(ByVal _Text As String, Optional ByVal _Type_Event As Integer = 0, Optional ByVal _Code As String = "", Optional ByVal _Draft As GridEXRow = Nothing)
        Dim _Frm As New FrmInsertBazneshastegi
        _Frm._Initialize()
        _Frm.Text = _Text
        If _Type_Event <> 0 Then _Frm.TxtCodeType.Text = CStr(_Type_Event)
        If _Code <> String.Empty Then _Frm.TxtCode.Text = _Code
        If _Draft IsNot Nothing Then _Frm.txtDtEjra.Text = Convert.ToString(_Draft.Cells("dtEjra").Value) : _Frm.TxtDtEnd.Text = Convert.ToString(_Draft.Cells("DtEnd").Value)
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
    End Sub

#End Region

#Region " Approve and delete draft forms: FrmSelectViewAllForm "

    ''' <summary>
    ''' Approves the ticked draft forms: each becomes a valid form (_New) through the access class
    ''' of its kind. Forms beyond the licence limits are left as drafts.
    ''' </summary>
    Private Sub BtnOkForms_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnOkForms.Click
        Try
            Tmr_CheckDate.Stop()
            Dim _Frm As FrmSelectViewAllForm = _New_SelectViewAllForm(ClsGlobal._state._OK, ClsPrintAllFormView.Selection.ExistAllTypeHokm, ClsGlobal._StateHokm._Pish, True, BtnOkForms.Text)
            If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim _Ok As Integer = 0
                Dim _Fail As Integer = 0
                For Each _Row As GridEXRow In _Frm.GrdInfo.GetCheckedRows
                    If IsDBNull(_Row.Cells("Type_Event").Value) OrElse IsDBNull(_Row.Cells("ID_ClsPrintAllForm").Value) Then Continue For
                    If Not _Check_Date_For_Print(_Row.Cells("dtEjra").Value) Then Continue For
                    If _Set_Status_Form(CInt(_Row.Cells("Type_Event").Value), CLng(_Row.Cells("ID_ClsPrintAllForm").Value), ClsGlobal._StateHokm._New) Then
                        _Ok += 1
                    Else
                        _Fail += 1
                    End If
                Next
                MsgBox("تایید " & _Ok & " فرم پیش نویس با موفقیت انجام شد" & IIf(_Fail <> 0, " ، تایید " & _Fail & " فرم انجام نشد", ""), MsgBoxStyle.Information, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        Tmr_CheckDate.Start()
    End Sub

    ''' <summary>
    ''' Deletes draft forms: FrmSelectViewAllForm in its delete mode, over the drafts of everyone.
    ''' </summary>
    Private Sub BtnDeletePishForms_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnDeletePishForms.Click
        _New_SelectViewAllForm(ClsGlobal._state._Delete, ClsPrintAllFormView.Selection.ExistAllTypeHokm, ClsGlobal._StateHokm._Pish, False, BtnDeletePishForms.Text).ShowDialog()
    End Sub

    Private Function _New_SelectViewAllForm(ByVal _State As ClsGlobal._state, ByVal _Selection As ClsPrintAllFormView.Selection,
                                            ByVal _Status As ClsGlobal._StateHokm, ByVal _ShowCheck As Boolean, ByVal _Text As String) As FrmSelectViewAllForm
        Dim _Frm As New FrmSelectViewAllForm
        _Frm._Form_State = _State
        _Frm._Selection = _Selection
        _Frm._Type_Select_Status = _Status
        _Frm._ShowCheck = _ShowCheck
        _Frm.Text = _Text
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        Return _Frm
    End Function

    ''' <summary>
    ''' Sets the status of one form (ID_ClsPrintAllForm of kind _Kind) in its table, as
    ''' FrmSelectViewAllForm's delete does. False when the update fails or the kind has no table.
    ''' </summary>
    Private Function _Set_Status_Form(ByVal _Kind As Integer, ByVal _ID As Long, ByVal _Status As ClsGlobal._StateHokm) As Boolean
        Select Case _Kind
            Case ClsGlobal._AllTypeHokm._Bazneshastegi To ClsGlobal._AllTypeHokm._Change
                Dim _Info As New ClsTbH580Data.InfoTable
                _Info._ID_TbH580 = _ID
                _Info._Status_TbH580 = _Status
                _Info._Update_Status_TbH580 = ClsGlobal._Updated._Yes
                Return New ClsTbH580Access()._Update(_Info)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi, ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii,
                 ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat, ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande, ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan,
                 ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501, ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402, ClsGlobal._AllTypeHokm._BedehiKosor_All
                Dim _Info As New ClsTbHBedehiKosorData.infoTable
                _Info._ID_TbHBedehiKosor = _ID
                _Info._Status = _Status
                _Info._Update_Status = ClsGlobal._Updated._Yes
                Return New ClsTbHBedehiKosorAccess()._Update(_Info, ClsGlobal._TypeDataBase.None, "")
            Case ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat, ClsGlobal._AllTypeHokm._Register_History_Gangzadeh
                Dim _Info As New ClsTbHeaderHistoryModiriatData.InfoTable
                _Info._ID_TbHeaderHistoryModiriat = _ID
                _Info._Status_TbHeaderHistoryModiriat = _Status
                Return New ClsTbHeaderHistoryModiriatAccess().Update(_Info)
            Case ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                Dim _Info As New ClsTbHeaderFormFiveOneData.InfoTable
                _Info._ID_TbHeaderFormFiveOne = _ID
                _Info._Status_TbHeaderFormFiveOne = _Status
                _Info._Update_Status_TbHeaderFormFiveOne = ClsGlobal._Updated._Yes
                Return New ClsTbHeaderFormFiveOneAccess()._Update(_Info)
            Case ClsGlobal._AllTypeHokm._MoafiatAzKosor
                Dim _Info As New ClsTbHMoafiatAzKosorData.infoTable
                _Info._ID_TbHMoafiatAzKosor = _ID
                _Info._Status_TbHMoafiatAzKosor = _Status
                _Info._Update_Status_TbHMoafiatAzKosor = ClsGlobal._Updated._Yes
                Return New ClsTbHMoafiatAzKosorAccess()._Update(_Info, ClsGlobal._TypeDataBase.None, "")
            Case ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                Dim _Info As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                _Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = _ID
                _Info._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Status
                _Info._Update_Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._Updated._Yes
                Return New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Update(_Info)
            Case ClsGlobal._AllTypeHokm._HazineSafar
                Dim _Info As New ClsTbHHazineSafarTransferData.InfoTable
                _Info._ID_TbHHazineSafarTransfer = _ID
                _Info._Status_TbHHazineSafarTransfer = _Status
                _Info._Update_Status_TbHHazineSafarTransfer = ClsGlobal._Updated._Yes
                Return New ClsTbHHazineSafarTransferAccess()._Update(_Info)
            Case ClsGlobal._AllTypeHokm._FormAzKarOftadegi
                Dim _Info As New ClsTbHFormAzKarOftadegiData.InfoTable
                _Info._ID_TbHFormAzKarOftadegi = _ID
                _Info._Status_TbHFormAzKarOftadegi = _Status
                _Info._Update_Status_TbHFormAzKarOftadegi = ClsGlobal._Updated._Yes
                Return New ClsTbHFormAzKarOftadegiAccess()._Update(_Info)
        End Select
        Return False
    End Function

#End Region

#Region " Prints "

    Private Sub BtnPrintPishForms_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintPishForms.Click
        _Print_FormAll(True, ClsGlobal._StateHokm._Pish)
    End Sub

    Private Sub BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTajamoeiForms_Bedehi_Erfaghi_Razmande.Click
        _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande, Nothing, Nothing)
    End Sub

    Private Sub BtnPrintFormFiveOne_CurrentHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintFormFiveOne_CurrentHokm.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.FormFiveOne_CurrentHokm, True)
    End Sub

    Private Sub BtnPrintFormFiveOne_VaghfeKhedmati_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintFormFiveOne_VaghfeKhedmati.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.FormFiveOne_VaghfeKhedmati, True)
    End Sub

    Private Sub BtnPrintFormFiveOne_BedehiKosor_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintFormFiveOne_BedehiKosor.Click
        _Print_SelectedPrs(ClsPrintAllFormView.Selection.FormFiveOne_BedehiKosor, True)
    End Sub

    Private Sub BtnPrintRizKosor_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintRizKosor.Click
        _Print_Form_RizKosor()
    End Sub

    Private Sub BtnPrintInsurance_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintInsurance.Click
        For Each _Id As Long In _Select_Prs_For_Print(ClsPrintAllFormView.Selection.Insurance, BtnPrintInsurance.Text)
            _Print_Form_Insurance(_Id, BtnPrintInsurance.Name)
        Next
    End Sub

    Private Sub BtnPrintInsuranceLive_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintInsuranceLive.Click
        For Each _Id As Long In _Select_Prs_For_Print(ClsPrintAllFormView.Selection.Insurance, BtnPrintInsuranceLive.Text)
            _Print_Form_Insurance(_Id, BtnPrintInsuranceLive.Name)
        Next
    End Sub

    Private Sub BtnPrintTakafol_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintTakafol.Click
        For Each _Id As Long In _Select_Prs_For_Print(ClsPrintAllFormView.Selection.Takafol, BtnPrintTakafol.Text)
            _Print_Form_Takafol(_Id)
        Next
    End Sub

    ''' <summary>
    ''' The people the user ticks among those with insurance (Insurance) or dependants (Takafol)
    ''' records, each once.
    ''' </summary>
    Private Function _Select_Prs_For_Print(ByVal _Selection As ClsPrintAllFormView.Selection, ByVal _Text As String) As List(Of Long)
        Dim _lst As New List(Of Long)
        Try
            Dim _Frm As FrmSelectViewAllForm = _New_SelectViewAllForm(ClsGlobal._state._PrintAll, _Selection, ClsGlobal._StateHokm._New, True, _Text)
            If _Selection = ClsPrintAllFormView.Selection.Insurance Then
                _Frm._DataView_Called = New DataView(New ClsTbInsuranceAccess().Search_ClsTbPrsInsuranceView(New ClsTbPrsInsuranceView.InfoTable, True))
            Else
                _Frm._DataView_Called = New DataView(New ClsTbTakafolAccess()._Search_PrsTakafolView(New ClsTbPrsTakafolView.InfoTable, True))
            End If
            If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                For Each _Row As GridEXRow In _Frm.GrdInfo.GetCheckedRows
                    If IsDBNull(_Row.Cells("ID_TbPrs").Value) OrElse IsNothing(_Row.Cells("ID_TbPrs").Value) Then Continue For
                    If Not _lst.Contains(CLng(_Row.Cells("ID_TbPrs").Value)) Then _lst.Add(CLng(_Row.Cells("ID_TbPrs").Value))
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
        Return _lst
    End Function

    ''' <summary>
    ''' Prints the monthly breakdown of deductions (RptRizKosor) of the 5-1 forms in _lst, or of
    ''' those the user ticks among the valid 5-1 forms of all three kinds. Each form's months are
    ''' completed to the whole year by _Intialize_TbRizKosorData, as _Print_Form_Five_One_VaghfeKhedmati
    ''' does before form 5-1.
    ''' </summary>
    Public Sub _Print_Form_RizKosor(Optional ByVal _lst As List(Of Long) = Nothing)
        Try
            Tmr_CheckDate.Stop()
            If IsNothing(_lst) Then
                Dim _Info As New ClsPrintAllFormView.InfoTable
                _Info._Selection = ClsPrintAllFormView.Selection.All_Forms
                _Info._Status = ClsGlobal._StateHokm._New
                Dim _View As New DataView(New ClsPrintAllFormAccess()._SearchView(_Info, Nothing))
                _View.RowFilter = "Type_Event in (" & CInt(ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati) & "," & CInt(ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm) & "," & CInt(ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor) & ")"
                If Not _Select_Forms_For_Print(ClsPrintAllFormView.Selection.All_Forms, BtnPrintRizKosor.Text, _lst, Nothing, _View) Then
                    Tmr_CheckDate.Start()
                    Exit Sub
                End If
            End If

            Dim _Data As ClsTbRizKosorView = New ClsTbRizKosorAccess().Search_ClsTbRizKosorView(New ClsTbRizKosorView.InfoTable, _lst, True)
            If _lst.Count = 0 OrElse _Data.Rows.Count = 0 Then
                MsgBox("اطلاعاتی جهت فرآیند مد نظر در نرم افزار ثبت نگردیده است", MsgBoxStyle.Information, "عدم وجود اطلاعات برای فرآیند")
                Tmr_CheckDate.Start()
                Exit Sub
            End If
            Dim _Connect As ClsTbConnect_HeaderFormFiveOne_HokmsView = New ClsTbConnect_HeaderFormFiveOne_HokmsAccess().Search_ClsTbConnect_HeaderFormFiveOne_HokmsView(New ClsTbConnect_HeaderFormFiveOne_HokmsView.InfoTable, _lst, True)

            ' One form at a time: the routine completes the months of the table it is given.
            Dim _Print As ClsTbRizKosorView = _Data.Clone
            For Each _Id As Long In _lst
                Dim _Part As ClsTbRizKosorView = _Data.Clone
                For Each _Row As DataRow In _Data.Select("ID_TbHeaderFormFiveOne=" & _Id)
                    _Part.ImportRow(_Row)
                Next
                If _Part.Rows.Count = 0 Then Continue For
                _Intialize_TbRizKosorData(_Connect, _Part)
                _Print.Merge(_Part)
            Next

            Dim _Rpt As New RptRizKosor
            _Rpt.SetDataSource(_Print)
            _Rpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))
            _Show_Report(_Rpt)
        Catch ex As Exception
            _Report_Error(ex)
        End Try
        Tmr_CheckDate.Start()
    End Sub

#End Region

#Region " Reports: FrmReportOne "

    Private Sub BtnReportBuilder_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReportBuilder.Click
        _Show_ReportOne(FrmReportOne.Type_Select._Form580_All, BtnReportBuilder.Text)
    End Sub

    Private Sub BtnReportBedehiKosor_Estesnai_InputData_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReportBedehiKosor_Estesnai_InputData.Click
        _Show_ReportOne(FrmReportOne.Type_Select._BedehiKosor_Estesnaii_InputData, BtnReportBedehiKosor_Estesnai.Text & " - " & BtnReportBedehiKosor_Estesnai_InputData.Text)
    End Sub

    Private Sub BtnReportBedehiKosor_Estesnai_Form580Data_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnReportBedehiKosor_Estesnai_Form580Data.Click
        _Show_ReportOne(FrmReportOne.Type_Select._BedehiKosor_Estesnaii_Form580Data, BtnReportBedehiKosor_Estesnai.Text & " - " & BtnReportBedehiKosor_Estesnai_Form580Data.Text)
    End Sub

    ''' <summary>
    ''' Opens FrmReportOne as BtnAmalKardeBedehiKosor does, with the layout and data of _Type.
    ''' </summary>
    Private Sub _Show_ReportOne(ByVal _Type As FrmReportOne.Type_Select, ByVal _Text As String)
        Dim _Frm As New FrmReportOne
        _Frm._Type_Select = _Type
        _Frm.Text = _Text
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
    End Sub

#End Region

End Class
