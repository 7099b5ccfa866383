Imports Janus.Windows.GridEX
Imports CrystalDecisions.CrystalReports.Engine

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " Method For Print All (2) "

    ''' <summary>
    ''' Prepares the heirs of the printed 580 forms: the text columns (relation, gender, student,
    ''' clause C, disabled) are added and filled from the codes, and an heir that is tied to no
    ''' printed form is tied to the printed form of the same person, so the heirs subreport links.
    ''' </summary>
    Public Sub _Intialize_Three(ByVal objClstbH580Data As ClsTbH580View, ByRef objClsTbVares As ClsTbVares)
        For Each _Col As String In New String() {ClsTbVares._Text_Nesbat, ClsTbVares._Text_Jensiat, ClsTbVares._Text_Danesh, ClsTbVares._Text_Bandg, ClsTbVares._Text_Malol}
            If Not objClsTbVares.Columns.Contains(_Col) Then objClsTbVares.Columns.Add(_Col)
        Next

        Dim _Nesbat As New DataView With {.Table = New ClsDomain(ClsGlobal._Enum._Nesbat, False)}
        Dim _Jensiat As New DataView With {.Table = New ClsDomain(ClsGlobal._Enum._Jensiat, False)}
        Dim _Forms As New DataView With {.Table = objClstbH580Data}

        For Each _Row As DataRow In objClsTbVares.Rows
            Try
                If Not IsDBNull(_Row(ClsTbVares._Nesbat)) AndAlso IsNumeric(_Row(ClsTbVares._Nesbat)) Then
                    _Nesbat.RowFilter = "Id_Domain=" & CInt(_Row(ClsTbVares._Nesbat))
                    If _Nesbat.Count <> 0 Then _Row(ClsTbVares._Text_Nesbat) = _Nesbat(0)("Name_Domain")
                End If
                If Not IsDBNull(_Row(ClsTbVares._Jensiat)) AndAlso IsNumeric(_Row(ClsTbVares._Jensiat)) Then
                    _Jensiat.RowFilter = "Id_Domain=" & CInt(_Row(ClsTbVares._Jensiat))
                    If _Jensiat.Count <> 0 Then _Row(ClsTbVares._Text_Jensiat) = _Jensiat(0)("Name_Domain")
                End If
                _Row(ClsTbVares._Text_Danesh) = IIf(_Is_True(_Row(ClsTbVares._Danesh)), "دانشجو", String.Empty)
                _Row(ClsTbVares._Text_Bandg) = IIf(_Is_True(_Row(ClsTbVares._Bandg)), "بند ج", String.Empty)
                _Row(ClsTbVares._Text_Malol) = IIf(_Is_True(_Row(ClsTbVares._Malol_TbVares)), "معلول", String.Empty)

                ' An heir already tied to one of the printed forms keeps its form.
                _Forms.RowFilter = String.Empty
                If Not IsDBNull(_Row(ClsTbVares._ID_TbH580)) AndAlso IsNumeric(_Row(ClsTbVares._ID_TbH580)) Then
                    _Forms.RowFilter = "ID_TbH580=" & CLng(_Row(ClsTbVares._ID_TbH580))
                End If
                If IsDBNull(_Row(ClsTbVares._ID_TbH580)) OrElse _Forms.Count = 0 Then
                    If Not IsDBNull(_Row(ClsTbVares._Id_TbPrs)) AndAlso IsNumeric(_Row(ClsTbVares._Id_TbPrs)) Then
                        _Forms.RowFilter = "ID_TbPrs=" & CLng(_Row(ClsTbVares._Id_TbPrs))
                        If _Forms.Count <> 0 Then _Row(ClsTbVares._ID_TbH580) = _Forms(0)("ID_TbH580")
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Try
        Next
    End Sub

    Private Shared Function _Is_True(ByVal _Value As Object) As Boolean
        If IsDBNull(_Value) OrElse IsNothing(_Value) Then Return False
        If IsNumeric(_Value) Then Return CDbl(_Value) <> 0
        Dim _b As Boolean
        Return Boolean.TryParse(CStr(_Value), _b) AndAlso _b
    End Function

    ''' <summary>
    ''' The licence limits of _Print_SelectedPrs for one form: its execution date (yyyy/mm/dd,
    ''' DBNull as 1300/01/01) must be valid and lie within _Date_Max and _End_Date_License.
    ''' </summary>
    Private Function _Check_Date_For_Print(ByVal _DtEjra As Object) As Boolean
        Dim _Dt As String = IIf(IsDBNull(_DtEjra) OrElse IsNothing(_DtEjra), "1300/01/01", _DtEjra)
        If ClsGlobal.Validate_Date(_Dt, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            MsgBox("تاریخ اجرا " + _Dt + " نامعتبر است ", MsgBoxStyle.Critical, "")
            Return False
        End If
        Dim _Packed As Long = CLng(_Dt.Substring(0, 4)) * 10000 + CLng(_Dt.Substring(5, 2)) * 100 + CLng(_Dt.Substring(8, 2))
        If _Packed > ClsGlobal._Date_Max Then
            MsgBox("تاریخ اجرا " + _Dt + " : بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " + IIf(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) + " می باشید ", MsgBoxStyle.Critical, "")
            Return False
        ElseIf _Packed > ClsGlobal._End_Date_License Then
            MsgBox("تاریخ اجرا " + _Dt + " : بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " + IIf(ClsGlobal._End_Date_License = 0, "1300/01/01", ClsGlobal._End_Date_License.ToString.Substring(0, 4) & "/" & ClsGlobal._End_Date_License.ToString.Substring(4, 2) & "/" & ClsGlobal._End_Date_License.ToString.Substring(6, 2)) + " می باشید ", MsgBoxStyle.Critical, "")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Lets the user tick the latest forms of one kind, as the siblings in FrmMain.Print_Padash_AzkarOftadegi_All.vb do (or the
    ''' forms of _View when given). Only forms within the licence limits go into the lists. False
    ''' when the dialog is not confirmed.
    ''' </summary>
    Private Function _Select_Forms_For_Print(ByVal _Selection As ClsPrintAllFormView.Selection, ByVal _Text As String,
                                             ByRef _lst_in As List(Of Long), ByRef _lst_Prs As List(Of Long),
                                             Optional ByVal _View As DataView = Nothing) As Boolean
        Dim _Frm As New FrmSelectViewAllForm
        _Frm._DataView_Called = _View
        _Frm._Form_State = ClsGlobal._state._PrintAll
        _Frm._Type_Select_Status = ClsGlobal._StateHokm._New
        _Frm._Selection = _Selection
        _Frm._ShowCheck = True
        _Frm.Text = _Text
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        If _Frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False

        _lst_in = New List(Of Long)
        _lst_Prs = New List(Of Long)
        For Each _Row As GridEXRow In _Frm.GrdInfo.GetCheckedRows
            If _Check_Date_For_Print(_Row.Cells("dtEjra").Value) Then
                If Not IsDBNull(_Row.Cells("ID_ClsPrintAllForm").Value) Then _lst_in.Add(CLng(_Row.Cells("ID_ClsPrintAllForm").Value))
                If Not IsDBNull(_Row.Cells("ID_TbPrs").Value) Then _lst_Prs.Add(CLng(_Row.Cells("ID_TbPrs").Value))
            End If
        Next
        ' Every ticked form beyond the limits: nothing to print (an empty list would read all).
        Return _lst_in.Count <> 0
    End Function

    ''' <summary>
    ''' The signatories of a document for the current region (Tehran city districts sign as the
    ''' general office): the settings, replaced field by field by the licence row when exactly one
    ''' matches. Order: NameRiasat, FamilyRiasat, PostRiasat, NameMisarel, FamilyMisarel, PostMisarel.
    ''' </summary>
    Private Function _Get_Signatories() As String()
        Dim _Id_Mantaghe As ClsGlobal._Manategh = IIf(ClsGlobal._CurrentMantaghe >= ClsGlobal._Manategh._Tehran_Shahr_EdarehKol And ClsGlobal._CurrentMantaghe <= ClsGlobal._Manategh._Tehran_Shahr_Estesnaei, ClsGlobal._Manategh._Tehran_Shahr_EdarehKol, ClsGlobal._CurrentMantaghe)
        Dim _Keys() As String = {"NameRiasat", "FamilyRiasat", "PostRiasat", "NameMisarel", "FamilyMisarel", "PostMisarel"}
        Dim _Values() As String = {ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameRiasat, _Id_Mantaghe),
                                   ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyRiasat, _Id_Mantaghe),
                                   ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostRiasat, _Id_Mantaghe),
                                   ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameMisarel, _Id_Mantaghe),
                                   ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyMisarel, _Id_Mantaghe),
                                   ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostMisarel, _Id_Mantaghe)}
        Dim _Info_Para As New ClsParameter.InfoTable
        _Info_Para._Id_TbMantaghe = _Id_Mantaghe
        Dim _Data_Para As ClsParameterView = New ClsParameterAccess()._Search_View_License(_Info_Para, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)
        If _Data_Para.Rows.Count = 1 Then
            For i As Integer = 0 To _Keys.Length - 1
                If _Data_Para.Columns.Contains(_Keys(i)) AndAlso Not IsDBNull(_Data_Para.Rows(0)(_Keys(i))) Then _Values(i) = CStr(_Data_Para.Rows(0)(_Keys(i)))
            Next
        End If
        Return _Values
    End Function

    Private Sub _Set_Signatories(ByVal _Rpt As ReportDocument)
        Dim _S() As String = _Get_Signatories()
        _Rpt.SetParameterValue(ClsGlobal._NameModir, _S(0) & " " & _S(1))
        _Rpt.SetParameterValue(ClsGlobal._NamePostModir, _S(2))
        _Rpt.SetParameterValue(ClsGlobal._NameMsMisarel, _S(3) & " " & _S(4))
        _Rpt.SetParameterValue(ClsGlobal._NamePostMisarel, _S(5))
        _Rpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))
        _Rpt.SetParameterValue(ClsGlobal._NameCDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, ClsGlobal._CurrentMantaghe))
    End Sub

    ''' <summary>
    ''' Gathers several tables in one DataSet for a report; a repeated table name gets a suffix.
    ''' </summary>
    Private Shared Function _DataSet_For_Print(ByVal ParamArray _Tables() As DataTable) As DataSet
        Dim _Ds As New DataSet
        For i As Integer = 0 To _Tables.Length - 1
            If IsNothing(_Tables(i)) Then Continue For
            If _Tables(i).TableName = String.Empty OrElse _Ds.Tables.Contains(_Tables(i).TableName) Then _Tables(i).TableName = _Tables(i).TableName & "_" & i
            _Ds.Tables.Add(_Tables(i))
        Next
        Return _Ds
    End Function

    Private Sub _Show_Report(ByVal _Rpt As ReportDocument)
        Dim _FrmPrint As New FrmPrint
        _FrmPrint.CrsViw.ReportSource = _Rpt
        _FrmPrint.StartPosition = FormStartPosition.Manual
        _FrmPrint.Location = New Point(0, 0)
        _FrmPrint.ShowDialog()
        _Rpt.Close()
        _FrmPrint.Dispose()
    End Sub

    ''' <summary>
    ''' True, with the program's message, when a caller passes an empty list of forms
    ''' (_Print_SelectedPrs does when every ticked form is beyond the licence limits): the
    ''' searches would read every form then.
    ''' </summary>
    Private Shared Function _No_Forms(ByVal _lst As List(Of Long)) As Boolean
        If IsNothing(_lst) OrElse _lst.Count <> 0 Then Return False
        MsgBox("اطلاعاتی جهت فرآیند مد نظر در نرم افزار ثبت نگردیده است", MsgBoxStyle.Information, "عدم وجود اطلاعات برای فرآیند")
        Return True
    End Function

    Private Shared Sub _Report_Error(ByVal ex As Exception)
        If ex.Message = "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception." Then
            MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical, "")
        Else
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End If
    End Sub

    ''' <summary>
    ''' Prints the debts and deductions forms of one kind (None: all kinds). Without a list the
    ''' user ticks the latest forms first. Header, instalments, decrees and the officials who
    ''' approve are read through the program's access classes and prepared by the
    ''' _Intialize_Tb*BedehiKosor* routines of FrmMain.Intialize_BedehiKosor.vb.
    ''' </summary>
    Public Sub _Print_All_Form_BedehiKosor(ByVal _Var_TypeBedehiKosor As ClsGlobal._TypeBedehiKosor, Optional ByVal _lst_in As List(Of Long) = Nothing, Optional ByVal _lst_Prs As List(Of Long) = Nothing)
        Try
            Tmr_CheckDate.Stop()
            If _No_Forms(_lst_in) Then
                Tmr_CheckDate.Start()
                Exit Sub
            End If
            If IsNothing(_lst_in) Then
                Dim _Selection As ClsPrintAllFormView.Selection
                Select Case _Var_TypeBedehiKosor
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_GhirRasmi
                    Case ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_HaghOltadris
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Estesnaii
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Razmande
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Janbazan_FarzandShahid
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501 : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_Sarbazi_14030501
                    Case ClsGlobal._TypeBedehiKosor.GhirRasmi_Nehzat_After_1402 : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_Nehzat_After_1402
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_Erfaghi_Esarat
                    Case Else : _Selection = ClsPrintAllFormView.Selection.BedehiKosor_All
                End Select
                If Not _Select_Forms_For_Print(_Selection, " چاپ تجمعی آخرین فرم های بدهی كسور ", _lst_in, _lst_Prs) Then
                    Tmr_CheckDate.Start()
                    Exit Sub
                End If
            End If

            Dim _Info As New ClsTbHBedehiKosor_Print.infoTable
            If _Var_TypeBedehiKosor <> ClsGlobal._TypeBedehiKosor.None Then _Info._Type_Bedhi = _Var_TypeBedehiKosor
            Dim _Data As ClsTbHBedehiKosor_Print = New ClsTbHBedehiKosorAccess()._SearchView_For_Print(_Info, _lst_in, _lst_Prs)

            Dim _lst_H As New List(Of Long)
            For Each _Row As DataRow In _Data.Rows
                If Not IsDBNull(_Row("ID_TbHBedehiKosor")) Then _lst_H.Add(CLng(_Row("ID_TbHBedehiKosor")))
            Next
            ' Nothing chosen or found: an empty list would read every form below.
            If _lst_H.Count = 0 Then
                MsgBox("اطلاعاتی جهت فرآیند مد نظر در نرم افزار ثبت نگردیده است", MsgBoxStyle.Information, "عدم وجود اطلاعات برای فرآیند")
                Tmr_CheckDate.Start()
                Exit Sub
            End If

            Dim _Fi As ClsTbFiBedehiKosorData = New ClsTbFiBedehiKosorAccess()._Search(New ClsTbFiBedehiKosorData.infoTable, _lst_H, ClsGlobal._TypeDataBase.None, "")
            _Intialize_TbFIBedehiKosorData(_Data, _Fi)
            ' The debt decrees of the forms, read by ClsTbHokmsAccess in the print kind of each
            ' form's debt kind (one read per kind when all kinds print together).
            Dim _Hokm As New ClsTbHBedehiKosor_Hokm_PrintView
            For Each _Group In _Data.Rows.Cast(Of DataRow)().Where(Function(r) Not IsDBNull(r("ID_TbHBedehiKosor"))).GroupBy(Function(r) _Get_Print_Kind(Val(Convert.ToString(r("Type_Bedhi")))))
                If _Group.Key = ClsGlobal._Selected_BedehiKosor_For_Print._None Then Continue For
                Dim _Info_Hokm As New ClsTbHBedehiKosor_Hokm_PrintView.infoTable
                _Info_Hokm._Selected_BedehiKosor_For_Print = _Group.Key
                _Info_Hokm._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
                _Hokm.Merge(New ClsTbHokmsAccess()._SearchView_Hokm_For_PrintBedehiKosor(_Info_Hokm, _Group.Select(Function(r) CLng(r("ID_TbHBedehiKosor"))).ToList(), _lst_Prs))
            Next
            Dim _Masol As ClsTbMasolOkBedehiOKosorData = New ClsTbMasolOkBedehiOKosorAccess()._Search(New ClsTbMasolOkBedehiOKosorData.infoTable)
            _Intialize_TbMasolOkBedehiOKosorData(_Masol)

            If _Intialize_Noskhe(_Data, ClsGlobal.Parameter._BedehiOKosor_Noskhe) Then
                _Data.DefaultView.Sort = "ID_TbHBedehiKosor"
                Dim _Rpt As ReportDocument
                Select Case _Var_TypeBedehiKosor
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat
                        _Rpt = New RptBedehiIsar
                        _Rpt.Subreports("RptDetailBedhiIsar.rpt").SetDataSource(_Fi)
                        _Rpt.SetDataSource(_Data)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid
                        ' As BtnPrintTajamoeiForms_Bedehi_Erfaghi_Janbazan prints them: the veterans'
                        ' view of the forms and their decrees (Tb34 by header) as the subreport.
                        Dim _Info_J As New ClsTbHBedehiKosor_JanbazanView.infoTable
                        _Info_J._Selection = ClsTbHBedehiKosor_JanbazanView.Selection.NotLogged
                        _Info_J._Type_Bedhi = ClsGlobal._Type_Bedehi.Erfaghi_Type7
                        Dim _Data_J As ClsTbHBedehiKosor_JanbazanView = New ClsTbHBedehiKosorAccess()._SearchView_ClsTbHBedehiKosor_JanbazanView(_Info_J, _lst_H, _lst_Prs)
                        Dim _Info_Hokm As New ClsHokm.InfoTable
                        _Info_Hokm._Type_For_Form_Hokm = ClsGlobal._Type_For_Form._BedehiKosor
                        _Info_Hokm._selected = ClsGlobal._Selection._By_Header
                        _Data_J.DefaultView.Sort = "ID_TbHBedehiKosor"
                        _Rpt = New RptBedehiKosor_Erfaghi_Janbazan_FarzanShahid
                        _Rpt.Subreports("RptHokmErfaghiShahed.rpt").SetDataSource(_Fill_TBHokmBedehiShahedView(New ClsHokmAccess()._Search(_Info_Hokm, _lst_H, ClsGlobal._TypeDataBase.None, "")))
                        _Rpt.SetDataSource(_Data_J)
                    Case ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii
                        _Rpt = New Rpt_BedehiFi_BedehiKosorErfaghiEstesnaii
                        _Rpt.SetDataSource(_DataSet_For_Print(_Data, _Fi, _Hokm, _Masol))
                    Case Else
                        _Rpt = New RptBedehiKosor
                        _Rpt.SetDataSource(_DataSet_For_Print(_Data, _Fi, _Hokm, _Masol))
                End Select
                _Set_Signatories(_Rpt)
                _Show_Report(_Rpt)
            End If
            Tmr_CheckDate.Start()
        Catch ex As Exception
            _Report_Error(ex)
            Tmr_CheckDate.Start()
        End Try
    End Sub

    ''' <summary>
    ''' The print kind of ClsTbHokmsAccess._SearchView_Hokm_For_PrintBedehiKosor for the forms of a
    ''' debt kind, after the certificate types (Tb31.Col302) FrmInsertDBedehiKosor offers for it:
    ''' war-zone service (13) for the combatants, military service (2), the movement (3), the
    ''' exceptional years (14), the other unofficial services. None for the veterans' and the
    ''' prisoners' forms, whose reports take no decrees of this view.
    ''' </summary>
    Private Shared Function _Get_Print_Kind(ByVal _Type_Bedhi As ClsGlobal._TypeBedehiKosor) As ClsGlobal._Selected_BedehiKosor_For_Print
        Select Case _Type_Bedhi
            Case ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght, ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght : Return ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi
            Case ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii : Return ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Estesnaii
            Case ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande : Return ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_Jebhe_27
            Case ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501 : Return ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nezam
            Case ClsGlobal._TypeBedehiKosor.GhirRasmi_Nehzat_After_1402 : Return ClsGlobal._Selected_BedehiKosor_For_Print._BedehiKosor_GhirRasmi_Nehzat
        End Select
        Return ClsGlobal._Selected_BedehiKosor_For_Print._None
    End Function

    ''' <summary>
    ''' Prints the management-history or war-zone service forms whose ids are in _lst (or those of
    ''' person _Nserial_Prs when _lst is empty). _Name_Button is the ribbon button of the kind, as
    ''' _Print_SelectedPrs passes it.
    ''' </summary>
    Public Sub _Print_Form_HistoryModiriat_Gangzade(ByVal _lst As List(Of Long), ByVal _Nserial_Prs As Long, ByVal _Name_Button As String)
        Try
            If _Nserial_Prs = 0 AndAlso _No_Forms(_lst) Then Exit Sub
            Dim _Info As New ClsTbHeaderHistoryModiriatView.InfoTable
            _Info._ID_TbPrs = _Nserial_Prs
            ' Tb81.Col1100 holds the kind as _Type_History (1 management, 2 war zone), as
            ' FrmHistoryModiriat stores it.
            _Info._Type_TbHeaderHistoryModiriat = IIf(_Name_Button = BtnPrintTajamoeiForms_History_Gangzade.Name, ClsGlobal._Type_History._Gangzade, ClsGlobal._Type_History._FogholadeModiriat)
            Dim _Header As ClsTbHeaderHistoryModiriatView = New ClsTbHeaderHistoryModiriatAccess().Search_ClsTbHeaderHistoryModiriatView(_Info, IIf(IsNothing(_lst) OrElse _lst.Count = 0, Nothing, _lst))
            If _Header.Rows.Count = 0 Then
                MsgBox("اطلاعاتی جهت فرآیند مد نظر در نرم افزار ثبت نگردیده است", MsgBoxStyle.Information, "عدم وجود اطلاعات برای فرآیند")
                Exit Sub
            End If

            ' The header view repeats a header on each of its detail rows: each header's details
            ' are read once.
            Dim _Detail As ClsTbDetailHistoryModiriatData = Nothing
            Dim _Done As New List(Of Long)
            For Each _Row As DataRow In _Header.Rows
                If IsDBNull(_Row("ID_TbHeaderHistoryModiriat")) OrElse _Done.Contains(CLng(_Row("ID_TbHeaderHistoryModiriat"))) Then Continue For
                _Done.Add(CLng(_Row("ID_TbHeaderHistoryModiriat")))
                Dim _Info_Detail As New ClsTbDetailHistoryModiriatData.InfoTable
                _Info_Detail._ID_TbHeaderHistoryModiriat = CLng(_Row("ID_TbHeaderHistoryModiriat"))
                Dim _Part As ClsTbDetailHistoryModiriatData = New ClsTbDetailHistoryModiriatAccess().Search_ClsTbDetailHistoryModiriatData(_Info_Detail)
                If IsNothing(_Detail) Then _Detail = _Part Else _Detail.Merge(_Part)
            Next

            Dim _Rpt As New RptHistoryModiriat
            _Rpt.SetDataSource(_DataSet_For_Print(_Header, _Detail))
            _Rpt.SetParameterValue("Title", IIf(_Name_Button = BtnPrintTajamoeiForms_History_Gangzade.Name, BtnPrintTajamoeiForms_History_Gangzade.Text, BtnPrintTajamoeiForms_History_FogholadeModiriat.Text))
            _Set_Signatories(_Rpt)
            _Show_Report(_Rpt)
        Catch ex As Exception
            _Report_Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the travel-cost forms whose ids are in _lst_in (ticked by the user when Nothing), with
    ''' their pay items, in the pattern of _Print_PadashPaianKhedmatVaZakhireMorkhasi_All.
    ''' </summary>
    Public Sub _Print_HazineSafarTransfer_All(Optional ByVal _lst_in As List(Of Long) = Nothing, Optional ByVal _lst_Prs As List(Of Long) = Nothing)
        Try
            If _No_Forms(_lst_in) Then Exit Sub
            If IsNothing(_lst_in) Then
                If Not _Select_Forms_For_Print(ClsPrintAllFormView.Selection.HazineSafar, " چاپ تجمعی آخرین فرم های هزینه سفر ", _lst_in, _lst_Prs) Then Exit Sub
            End If

            Dim _Data As ClsTbHHazineSafarTransferView = New ClsTbHHazineSafarTransferAccess()._SearchView_Print(New ClsTbHHazineSafarTransferView.InfoTable, _lst_in, _lst_Prs, ClsGlobal._TypeDataBase.None, "")
            Dim _Data_Item As ClsTbItemHokmHazineSafarTransferData = New ClsTbItemHokmHazineSafarTransferAccess()._Search_View_Print(New ClsTbItemHokmHazineSafarTransferData.InfoTable, _lst_in, ClsGlobal._TypeDataBase.None, String.Empty)

            If Me._Intialize_Noskhe(_Data, ClsGlobal.Parameter._HazineSafar_Noskhe) Then
                Dim _Rpt As New RptHazineSafarTransfer
                _Rpt.SetDataSource(_DataSet_For_Print(_Data, _Data_Item))
                _Set_Signatories(_Rpt)
                _Show_Report(_Rpt)
            End If
        Catch ex As Exception
            _Report_Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the health (BtnPrintInsurance) or life (BtnPrintInsuranceLive) insurance form of one
    ''' person.
    ''' </summary>
    Public Sub _Print_Form_Insurance(ByVal _Nserial_ID_TbPrs As Long, ByVal _Name_Button As String)
        Try
            Dim _lst As New List(Of Long)
            _lst.Add(_Nserial_ID_TbPrs)
            ' The person with the insurance rows (the True mode lists people, without them).
            Dim _Info As New ClsTbPrsInsuranceView.InfoTable
            _Info._Id_TbPrs = _Nserial_ID_TbPrs
            Dim _Data As DataTable = New ClsTbInsuranceAccess().Search_ClsTbPrsInsuranceView(_Info, False, _lst)
            Dim _Rpt As New RptInsurance
            _Rpt.SetDataSource(_Data)
            _Rpt.SetParameterValue("Title", IIf(_Name_Button = BtnPrintInsuranceLive.Name, BtnPrintInsuranceLive.Text, BtnPrintInsurance.Text))
            _Set_Signatories(_Rpt)
            _Show_Report(_Rpt)
        Catch ex As Exception
            _Report_Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the dependants form of one person with RptTakafol; StatusWife comes from the person.
    ''' </summary>
    Public Sub _Print_Form_Takafol(ByVal _Nserial_ID_TbPrs As Long)
        Try
            Dim _lst As New List(Of Long)
            _lst.Add(_Nserial_ID_TbPrs)
            ' The person with the dependants' rows (the True mode lists people, without them).
            Dim _Info As New ClsTbPrsTakafolView.InfoTable
            _Info._Id_TbPrs = _Nserial_ID_TbPrs
            Dim _Data As DataTable = New ClsTbTakafolAccess()._Search_PrsTakafolView(_Info, False, _lst)
            Dim _Rpt As New RptTakafol
            _Rpt.SetDataSource(_Data)
            Dim _StatusWife As Object = String.Empty
            If _Data.Rows.Count <> 0 AndAlso _Data.Columns.Contains(ClsPrs._StatusWife_TbPrs) AndAlso Not IsDBNull(_Data.Rows(0)(ClsPrs._StatusWife_TbPrs)) Then _StatusWife = _Data.Rows(0)(ClsPrs._StatusWife_TbPrs)
            _Rpt.SetParameterValue("StatusWife", _StatusWife)
            _Show_Report(_Rpt)
        Catch ex As Exception
            _Report_Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' "History of the issued forms": lists every form (ticked or the current one when
    ''' _Is_Tajamoi is False) and prints the chosen ones with the print routine of their kind.
    ''' Forms beyond the licence limits are left out. _Status _Pish lists and prints the draft
    ''' forms (BtnPrintPishForms).
    ''' </summary>
    Public Sub _Print_FormAll(ByVal _Is_Tajamoi As Boolean, Optional ByVal _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._New)
        Try
            Tmr_CheckDate.Stop()
            Dim _Frm As New FrmSelectViewAllForm
            _Frm._Selection = ClsPrintAllFormView.Selection.History
            _Frm._Type_Select_Status = _Status
            _Frm._Form_State = IIf(_Is_Tajamoi, ClsGlobal._state._PrintAll, ClsGlobal._state._insert)
            _Frm._ShowCheck = _Is_Tajamoi
            _Frm.Text = IIf(_Status = ClsGlobal._StateHokm._Pish, BtnPrintPishForms.Text, BtnPrintHistoryForms.Text)
            _Frm.StartPosition = FormStartPosition.Manual
            _Frm.Location = New Point(0, 0)
            If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim _Rows As New List(Of GridEXRow)
                If _Is_Tajamoi Then
                    _Rows.AddRange(_Frm.GrdInfo.GetCheckedRows)
                ElseIf Not IsNothing(_Frm.GrdInfo.CurrentRow) Then
                    _Rows.Add(_Frm.GrdInfo.CurrentRow)
                End If
                ' One list of ids per kind of form, in the order met.
                Dim _Kinds As New Dictionary(Of Integer, List(Of Long))
                Dim _Prs As New Dictionary(Of Integer, List(Of Long))
                For Each _Row As GridEXRow In _Rows
                    If IsDBNull(_Row.Cells("Type_Event").Value) OrElse IsDBNull(_Row.Cells("ID_ClsPrintAllForm").Value) Then Continue For
                    If Not _Check_Date_For_Print(_Row.Cells("dtEjra").Value) Then Continue For
                    Dim _Kind As Integer = CInt(_Row.Cells("Type_Event").Value)
                    If Not _Kinds.ContainsKey(_Kind) Then
                        _Kinds.Add(_Kind, New List(Of Long))
                        _Prs.Add(_Kind, New List(Of Long))
                    End If
                    _Kinds(_Kind).Add(CLng(_Row.Cells("ID_ClsPrintAllForm").Value))
                    If Not IsDBNull(_Row.Cells("ID_TbPrs").Value) Then _Prs(_Kind).Add(CLng(_Row.Cells("ID_TbPrs").Value))
                Next
                For Each _Kind As Integer In _Kinds.Keys
                    _Print_Form_By_Kind(_Kind, _Kinds(_Kind), _Prs(_Kind), _Status)
                Next
            End If
            Tmr_CheckDate.Start()
        Catch ex As Exception
            _Report_Error(ex)
            Tmr_CheckDate.Start()
        End Try
    End Sub

    ''' <summary>
    ''' Sends the ids of one kind of form (a _AllTypeHokm value) to its print routine, with the
    ''' same searches as _Print_SelectedPrs, for forms of status _Status.
    ''' </summary>
    Private Sub _Print_Form_By_Kind(ByVal _Kind As Integer, ByVal _lst As List(Of Long), ByVal _lst_Prs As List(Of Long),
                                    Optional ByVal _Status As ClsGlobal._StateHokm = ClsGlobal._StateHokm._New)
        Select Case _Kind
            Case ClsGlobal._AllTypeHokm._Bazneshastegi, ClsGlobal._AllTypeHokm._Fot, ClsGlobal._AllTypeHokm._Change
                Dim _Info_Table580 As New ClsTbH580View.InfoTable
                _Info_Table580._Status_TbH580 = _Status
                Dim _ClsTbH580View As ClsTbH580View = New ClsTbH580Access()._SearchView(_Info_Table580, _lst, _lst_Prs)
                Dim _Info_TableHokm_580 As New ClstbH580HokmView.infoTable
                _Info_TableHokm_580._Status_TbH580 = _Status
                _Info_TableHokm_580._Type_For_Form_Hokm = ClsGlobal._Type_For_Form._Form580
                Dim _ClsTbH580HokmView As ClstbH580HokmView = New ClsTbH580Access()._SearchView(_Info_TableHokm_580, _lst, _lst_Prs)
                ' As _Print_SelectedPrs: a change of heirs, and a death after retirement (a death
                ' form without decrees, Fot_Bazneshasteh), print part three alone.
                If _Kind = ClsGlobal._AllTypeHokm._Change OrElse (_Kind = ClsGlobal._AllTypeHokm._Fot AndAlso _ClsTbH580HokmView.Rows.Count = 0) Then
                    _Print_Form580_Three(_lst, _ClsTbH580View)
                Else
                    _Print_Form580(_lst, _ClsTbH580HokmView, _ClsTbH580View, IIf(_Kind = ClsGlobal._AllTypeHokm._Fot, ClsGlobal._TypeBazneshastegi._Fot, ClsGlobal._TypeBazneshastegi._Bazneshastegi))
                End If
            Case ClsGlobal._AllTypeHokm._BedehiKosor_All : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.None, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.GhirRasmi_TamamVaght, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Hagh_Tadris : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.Hagh_Tadris_ParehVaght, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Estesnaii : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Razmande : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_SanavatErfaghi_Janbazan : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Nehzat_After_1402 : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.GhirRasmi_Nehzat_After_1402, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_GhirRasmi_Sarbazi_After_14030501 : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._BedehiKosor_Erfaghi_Esarat : _Print_All_Form_BedehiKosor(ClsGlobal._TypeBedehiKosor.Erfaghi_Esarat, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._MoafiatAzKosor
                Dim _Info As New ClsTbHMoafiatAzKosorView.infoTable
                _Info._Status_TbHMoafiatAzKosor = _Status
                _Print_Form_MoafiatAzKosor(_lst, New ClsTbHMoafiatAzKosorAccess()._SearchView(_Info, _lst, Nothing))
            Case ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_VaghfeKhedmati, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_CurrentHokm, ClsGlobal._AllTypeHokm._Sodor_Form_Five_One_BedehiKosor
                _Print_Form_Five_One_VaghfeKhedmati(_lst)
            Case ClsGlobal._AllTypeHokm._Register_History_FogholadeModiriat
                _Print_Form_HistoryModiriat_Gangzade(_lst, 0, BtnPrintTajamoeiForms_History_FogholadeModiriat.Name)
            Case ClsGlobal._AllTypeHokm._Register_History_Gangzadeh
                _Print_Form_HistoryModiriat_Gangzade(_lst, 0, BtnPrintTajamoeiForms_History_Gangzade.Name)
            Case ClsGlobal._AllTypeHokm._PadashPaianKhedmatVaZakhireMorkhasi
                _Print_PadashPaianKhedmatVaZakhireMorkhasi_All(ClsGlobal._TypePadashPaianKhedmat._Bazneshastegi, ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Both, _lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._HazineSafar
                _Print_HazineSafarTransfer_All(_lst, _lst_Prs)
            Case ClsGlobal._AllTypeHokm._FormAzKarOftadegi
                _Print_FormAzkarOftadegi_All(_lst, _lst_Prs)
            Case Else
                MsgBox("برای این نوع فرم چاپی تعریف نشده است", MsgBoxStyle.Information, "")
        End Select
    End Sub

#End Region

#Region " Export "
    ''' <summary>
    ''' Lists the records of one export selection and writes the list to an Excel file that the
    ''' user names, as FrmReportOne does.
    ''' </summary>
    Public Sub _Export_Prs(ByVal _Selection As ClsPrintAllFormView.Selection)
        Try
            Dim _Frm As New FrmSelectViewAllForm
            _Frm._Selection = _Selection
            _Frm._Form_State = ClsGlobal._state._None
            _Frm._Type_Select_Status = ClsGlobal._StateHokm._New
            _Frm._ShowCheck = False
            _Frm.StartPosition = FormStartPosition.Manual
            _Frm.Location = New Point(0, 0)
            If _Selection = ClsPrintAllFormView.Selection.Insurance_Export Then
                _Frm._DataView_Called = New DataView(New ClsTbInsuranceAccess().Search_ClsTbPrsInsuranceView(New ClsTbPrsInsuranceView.InfoTable))
            ElseIf _Selection = ClsPrintAllFormView.Selection.Takafol_Export Then
                _Frm._DataView_Called = New DataView(New ClsTbTakafolAccess()._Search_PrsTakafolView(New ClsTbPrsTakafolView.InfoTable))
            End If
            If _Frm.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

            Dim _Save As New SaveFileDialog
            _Save.Filter = "Excel Files|*.xls"
            If _Save.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim _Exporter As New Janus.Windows.GridEX.Export.GridEXExporter(Me.components)
                _Exporter.GridEX = _Frm.GrdInfo
                Using _fs As New IO.FileStream(_Save.FileName, IO.FileMode.Create, IO.FileAccess.Write)
                    _Exporter.Export(_fs)
                End Using
                MsgBox("انتقال اطلاعات با موفقیت انجام شد", MsgBoxStyle.Information, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "خطا در انتقال اطلاعات")
        End Try
    End Sub
#End Region

#Region " Update "
    ''' <summary>
    ''' The update site cannot be reached from here. Asked by the user (_Show True) this is said
    ''' plainly; the silent check at start (_Show False) says nothing.
    ''' </summary>
    Public Sub _CheckUpdateSoftware(ByVal _Show As Boolean)
        If _Show Then
            MsgBox("سایت به روز رسانی نرم افزار در دسترس نیست؛ بررسی نسخه جدید انجام نشد", MsgBoxStyle.Information, "به روز رسانی نرم افزار")
        End If
    End Sub

    ''' <summary>
    ''' Would fetch new reports into the personnel system folder _Path; the update site cannot be
    ''' reached from here, so nothing is changed and the user is told so.
    ''' </summary>
    Public Sub _CheckUpdateReport(ByVal _Path As String)
        MsgBox("سایت به روز رسانی گزارش ها در دسترس نیست؛ گزارش های پوشه " & _Path & " به روز نشد", MsgBoxStyle.Information, "به روز رسانی گزارش ها")
    End Sub
#End Region

End Class
