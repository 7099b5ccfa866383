' Lets the user tick records in a selection dialog and sends the ticked ones to the report printer
' that matches the requested selection. _Print_SelectedPrs pauses the date-check timer and opens
' FrmSelectViewAllForm, set up according to the selection kind. It then walks each checked grid
' row, checks that row's execution date against ClsGlobal's rules, and collects the ids of rows
' that pass into two lists. Those lists, plus views loaded for some selections, go to the printing
' method for the selection. Any exception is shown in a message box, and the dialog is disposed
' and the timer restarted on every exit path.
Imports Janus.Windows.GridEX
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports misarel.ClsReports
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Is_Tajamoi chooses between the print-all dialog with checkboxes and the insert state
    ''' without them. _Selection_Two is read only for PadashPaianKhedmatVaZakhireMorkhasi, where it
    ''' picks which part is printed.
    ''' </summary>
    Public Sub _Print_SelectedPrs(ByVal _Selection As ClsPrintAllFormView.Selection, Optional ByVal _Is_Tajamoi As Boolean = True,
                                  Optional ByVal _Selection_Two As Integer = 0)
        Dim _Frm As FrmSelectViewAllForm = Nothing
        Try
            ' The timer is stopped while the modal dialog and printing run. The Finally block
            ' restarts it, so it resumes even when an exception escapes.
            Tmr_CheckDate.Stop()
            _Frm = New FrmSelectViewAllForm
            _Frm._Selection = _Selection
            ' In print-all mode the dialog is also limited to records whose status is _New. Insert
            ' mode leaves _Type_Select_Status unset.
            If _Is_Tajamoi Then
                _Frm._Type_Select_Status = ClsGlobal._StateHokm._New
                _Frm._Form_State = ClsGlobal._state._PrintAll
            Else
                _Frm._Form_State = ClsGlobal._state._insert
            End If
            _Frm._ShowCheck = _Is_Tajamoi
            Dim Check As Boolean = True
            If Check Then
                ' Nothing is collected or printed unless the dialog closes with OK.
                If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                    ' These two lists are filled independently. A row with a DBNull id adds
                    ' nothing to that list, so the lists can differ in length and are not
                    ' index-aligned.
                    Dim List_ID_ClsPrintAllForm As New List(Of Long)
                    Dim List_ID_TbPrs As New List(Of Long)

                    For Each R As GridEXRow In _Frm.GrdInfo.GetCheckedRows
                        Dim Check_Date As Boolean = True
                        ' A DBNull dtEjra falls back to "1300/01/01", so every later Substring
                        ' call on the date has a string of the expected shape to work on.
                        Dim _Result As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value), "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)

                        ' The checks form one ElseIf chain, so a row that fails gets only the
                        ' message for its first failing rule. The order is: Validate_Date, then
                        ' year against _Date_Max, then the full date against _Date_Max, then the
                        ' full date against _End_Date_License.
                        If _Result <> ClsGlobal.ValidationResult.Valid Then
                            ' The message picks a gendered title from Jensiat, treating DBNull as
                            ' Mard, and then adds Name and Family, each empty when DBNull.
                            MsgBox("تاریخ اجرا رویداد " + IIf(IsDBNull(R.Cells("Type_Event").Value), "1300/01/01", R.Cells("Type_Event").Value) + " مربوط به " + IIf(IIf(IsDBNull(R.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, R.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(R.Cells("Name").Value), "", R.Cells("Name").Value) + " " + IIf(IsDBNull(R.Cells("Family").Value), "", R.Cells("Family").Value) + " نامعتبر است ", MsgBoxStyle.Critical, "")
                            Check_Date = False
                        ElseIf Math.Floor(ClsGlobal._Date_Max / 10000) < IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value).Substring(0, 4) Then
                            ' _Date_Max is rebuilt for display as yyyy, mm and dd joined by
                            ' _Dt_Seplator, with "1300/01/01" shown when it is zero.
                            MsgBox("تاریخ اجرا رویداد " + IIf(IsDBNull(R.Cells("Type_Event").Value), 0, R.Cells("Type_Event").Value) + " مربوط به " + IIf(IIf(IsDBNull(R.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, R.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(R.Cells("Name").Value), "", R.Cells("Name").Value) + " " + IIf(IsDBNull(R.Cells("Family").Value), "", R.Cells("Family").Value) + "تاریخ اجرا فقط تا تاریخ " + IIf(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) + " مجاز می باشد ", MsgBoxStyle.Critical, "")
                            Check_Date = False
                        ElseIf (IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value).Substring(0, 4) * 10000) + (IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value).Substring(5, 2) * 100) + IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value).Substring(8, 2) > ClsGlobal._Date_Max Then
                            MsgBox("تاریخ اجرا رویداد " + IIf(IsDBNull(R.Cells("Type_Event").Value), 0, R.Cells("Type_Event").Value) + " مربوط به " + IIf(IIf(IsDBNull(R.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, R.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(R.Cells("Name").Value), "", R.Cells("Name").Value) + " " + IIf(IsDBNull(R.Cells("Family").Value), "", R.Cells("Family").Value) + "بر حسب اطلاعات نگارش شما مجاز به انجام رویدادهایی تا تاریخ " + IIf(ClsGlobal._Date_Max = 0, "1300/01/01", ClsGlobal._Date_Max.ToString.Substring(0, 4) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(4, 2) & ClsGlobal._Dt_Seplator & ClsGlobal._Date_Max.ToString.Substring(6, 2)) + " می باشید ", MsgBoxStyle.Critical, "")
                            Check_Date = False
                        ElseIf (IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value).Substring(0, 4) * 10000) + (IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value).Substring(5, 2) * 100) + IIf(IsDBNull(R.Cells("dtEjra").Value), "1300/01/01", R.Cells("dtEjra").Value).Substring(8, 2) > ClsGlobal._End_Date_License Then
                            ' Unlike the earlier messages, the licence date is formatted with a
                            ' literal "/" rather than _Dt_Seplator.
                            MsgBox("تاریخ اجرا رویداد " + IIf(IsDBNull(R.Cells("Type_Event").Value), 0, R.Cells("Type_Event").Value) + " مربوط به " + IIf(IIf(IsDBNull(R.Cells("Jensiat").Value), ClsGlobal._Jensiat.Mard, R.Cells("Jensiat").Value) = ClsGlobal._Jensiat.Mard, " آقای ", " خانم ") + IIf(IsDBNull(R.Cells("Name").Value), "", R.Cells("Name").Value) + " " + IIf(IsDBNull(R.Cells("Family").Value), "", R.Cells("Family").Value) + "بر حسب اطلاعات مجوز اجرای نرم افزار شما مجاز به انجام رویدادهایی تا تاریخ " + IIf(ClsGlobal._End_Date_License = 0, "1300/01/01", ClsGlobal._End_Date_License.ToString.Substring(0, 4) & "/" & ClsGlobal._End_Date_License.ToString.Substring(4, 2) & "/" & ClsGlobal._End_Date_License.ToString.Substring(6, 2)) + " می باشید ", MsgBoxStyle.Critical, "")
                            Check_Date = False
                        End If
                        ' A row that fails any date rule is left out of both lists after its
                        ' message. The remaining checked rows are still printed.
                        If Check_Date Then
                            If Not IsDBNull(R.Cells("ID_ClsPrintAllForm").Value) Then
                                List_ID_ClsPrintAllForm.Add(R.Cells("ID_ClsPrintAllForm").Value)
                            End If
                            If Not IsDBNull(R.Cells("ID_TbPrs").Value) Then
                                List_ID_TbPrs.Add(R.Cells("ID_TbPrs").Value)
                            End If

                        End If
                    Next
                    Select Case _Selection
                        Case ClsPrintAllFormView.Selection.Fot_Shaghel, ClsPrintAllFormView.Selection.Fot_Bazneshasteh, ClsPrintAllFormView.Selection.ChangeVares, ClsPrintAllFormView.Selection.Bazneshastegi
                            ' All four 580-type selections share this view, loaded with status
                            ' _New and filtered by both id lists, before the inner switch chooses
                            ' the form.
                            Dim _Info_Table580 As New ClsTbH580View.InfoTable
                            _Info_Table580._Status_TbH580 = ClsGlobal._StateHokm._New
                            Dim _ClsTbH580Access As New ClsTbH580Access
                            Dim _ClsTbH580View As ClsTbH580View = _ClsTbH580Access._SearchView(_Info_Table580, List_ID_ClsPrintAllForm, List_ID_TbPrs)
                            Select Case _Selection
                                ' Bazneshastegi and Fot_Shaghel both load a hokm view for _Form580
                                ' and call _Print_Form580. They differ only in the
                                ' _TypeBazneshastegi passed, and Fot_Shaghel builds its hokm query
                                ' inline.
                                Case ClsPrintAllFormView.Selection.Bazneshastegi
                                    Dim _Info_TableHokm_580 As New ClstbH580HokmView.infoTable
                                    _Info_TableHokm_580._Status_TbH580 = ClsGlobal._StateHokm._New
                                    _Info_TableHokm_580._Type_For_Form_Hokm = ClsGlobal._Type_For_Form._Form580
                                    Dim _ClsTbH580HokmAccess As New ClsTbH580Access
                                    Dim _ClsTbH580HokmView As ClstbH580HokmView = _ClsTbH580HokmAccess._SearchView(_Info_TableHokm_580, List_ID_ClsPrintAllForm, List_ID_TbPrs)
                                    _Print_Form580(List_ID_ClsPrintAllForm, _ClsTbH580HokmView, _ClsTbH580View, ClsGlobal._TypeBazneshastegi._Bazneshastegi)
                                Case ClsPrintAllFormView.Selection.Fot_Shaghel
                                    Dim _Info_TableHokm_580 As New ClstbH580HokmView.infoTable
                                    _Info_TableHokm_580._Status_TbH580 = ClsGlobal._StateHokm._New
                                    _Info_TableHokm_580._Type_For_Form_Hokm = ClsGlobal._Type_For_Form._Form580
                                    Dim _ClsTbH580HokmAccess As New ClsTbH580Access
                                    _Print_Form580(List_ID_ClsPrintAllForm, _ClsTbH580HokmAccess._SearchView(_Info_TableHokm_580, List_ID_ClsPrintAllForm, List_ID_TbPrs), _ClsTbH580View, ClsGlobal._TypeBazneshastegi._Fot)
                                ' These two selections need no hokm view; only the shared 580 view
                                ' is passed.
                                Case ClsPrintAllFormView.Selection.Fot_Bazneshasteh, ClsPrintAllFormView.Selection.ChangeVares
                                    _Print_Form580_Three(List_ID_ClsPrintAllForm, _ClsTbH580View)
                            End Select

                        Case ClsPrintAllFormView.Selection.History_FogholadeModiriat, ClsPrintAllFormView.Selection.History_Gangzade
                            ' Both history selections use one printer, which is told which form to
                            ' print by the Name of the matching toolbar button.
                            _Print_Form_HistoryModiriat_Gangzade(List_ID_ClsPrintAllForm, 0, IIf(_Selection = ClsPrintAllFormView.Selection.History_FogholadeModiriat, BtnPrintTajamoeiForms_History_FogholadeModiriat.Name, BtnPrintTajamoeiForms_History_Gangzade.Name))
                        ' All three FormFiveOne selections print through the same method, using
                        ' only the ClsPrintAllForm ids.
                        Case ClsPrintAllFormView.Selection.FormFiveOne_CurrentHokm, ClsPrintAllFormView.Selection.FormFiveOne_BedehiKosor, ClsPrintAllFormView.Selection.FormFiveOne_VaghfeKhedmati
                            _Print_Form_Five_One_VaghfeKhedmati(List_ID_ClsPrintAllForm)
                        Case ClsPrintAllFormView.Selection.MoafiatAzKosor
                            Dim _Info_TableMoafiatAzKosor As New ClsTbHMoafiatAzKosorView.infoTable
                            _Info_TableMoafiatAzKosor._Status_TbHMoafiatAzKosor = ClsGlobal._StateHokm._New
                            Dim _ClsTbHMoafiatAzKosorAccess As New ClsTbHMoafiatAzKosorAccess
                            ' Only ClsPrintAllForm ids filter this search; Nothing is passed in
                            ' place of the person id list.
                            _Print_Form_MoafiatAzKosor(List_ID_ClsPrintAllForm, _ClsTbHMoafiatAzKosorAccess._SearchView(_Info_TableMoafiatAzKosor, List_ID_ClsPrintAllForm, Nothing))
                        Case ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi
                            Dim _Info_Table As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView.InfoTable
                            _Info_Table._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._StateHokm._New
                            Dim _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess
                            Dim _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView = _ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess._SearchView_Print(_Info_Table, List_ID_ClsPrintAllForm, Nothing, ClsGlobal._TypeDataBase.None, "")
                            ' Each recognised _Selection_Two value forwards the matching print
                            ' type. Any other value, including the default 0, prints nothing for
                            ' this selection.
                            If _Selection_Two = ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Both Then
                                _Print_PadashPaianKhedmatVaZakhireMorkhasi_All(ClsGlobal._TypePadashPaianKhedmat._Bazneshastegi, ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Both, List_ID_ClsPrintAllForm, List_ID_TbPrs)
                            ElseIf _Selection_Two = ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_PadashPaianKhedmat Then
                                _Print_PadashPaianKhedmatVaZakhireMorkhasi_All(ClsGlobal._TypePadashPaianKhedmat._Bazneshastegi, ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_PadashPaianKhedmat, List_ID_ClsPrintAllForm, List_ID_TbPrs)
                            ElseIf _Selection_Two = ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_ZakhireMorkhasi Then
                                _Print_PadashPaianKhedmatVaZakhireMorkhasi_All(ClsGlobal._TypePadashPaianKhedmat._Bazneshastegi, ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_ZakhireMorkhasi, List_ID_ClsPrintAllForm, List_ID_TbPrs)
                            End If
                        Case ClsPrintAllFormView.Selection.FormAzKarOftadegi
                            ' These last two selections pass both id lists straight to their
                            ' printers without loading a view first.
                            _Print_FormAzkarOftadegi_All(List_ID_ClsPrintAllForm, List_ID_TbPrs)
                        Case ClsPrintAllFormView.Selection.HazineSafar
                            _Print_HazineSafarTransfer_All(List_ID_ClsPrintAllForm, List_ID_TbPrs)
                    End Select
                End If
            ElseIf Not Check Then
                MsgBox("اطلاعاتی جهت فرآیند مد نظر در نرم افزار ثبت نگردیده است", MsgBoxStyle.Information, "عدم وجود اطلاعات برای فرآیند")
            End If
        Catch ex As Exception
            ' The Crystal Reports initializer failure is recognised by its exact message text;
            ' any other exception shows its own message.
            Select Case ex.Message
                ' This branch depends on ex.Message matching this exact text; any other wording
                ' falls through to Case Else.
                Case "The type initializer for 'CrystalDecisions.CrystalReports.Engine.ReportDocument' threw an exception."
                    MsgBox("نرم افزار بررسی چاپ فرم های نرم افزار به درستی بر روی رایانه شما نصب نشده است", MsgBoxStyle.Critical, "")
                Case Else
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "")
            End Select
        Finally
            ' _Frm is still Nothing if its constructor threw, so the check prevents a second
            ' exception here. Otherwise the dialog is disposed on every path.
            If _Frm IsNot Nothing Then _Frm.Dispose()
            Tmr_CheckDate.Start()
        End Try
    End Sub

End Class
