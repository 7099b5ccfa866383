' Keeps a stored "last used date" parameter (type 200) and checks it against the current date,
' both when the main form loads and when it closes. If the stored date is later than the current
' one, the user sees a warning; otherwise the stored date is moved forward. Loading also sets up
' the status bar, the separators and the region (type 36) before calling _load_ParameterSystem.
' Both parameter types are kept to a single row by deleting every row after the first. The form
' also pads a kosor table out to twelve months, resolves match values with fallbacks, and opens
' option dialogs from the ribbon.
Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " properties "

#End Region

#Region " Part One "

    Private Sub FrmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The result is set to Cancel on every close, before and regardless of the date check
        ' below.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
#Region " Part One"

        ' "0" marks a date that was never set. The Substring calls below need at least 10
        ' characters, so the check must come first.
        If _CurrentDate = "0" Then Exit Sub
        Dim date5, DateTemp5 As String
        Dim _TempDate5 As ClsParameter
        Dim _Info_Tbpara5 As New ClsParameter.InfoTable
        Dim _Access_Tbpara5 As New ClsParameterAccess

        ' Takes characters 0–3, 5–6 and 8–9 and drops the separators, so a value in yyyy/MM/dd
        ' form becomes yyyyMMdd. For example, "1399/05/12" gives "13990512".
        date5 = _CurrentDate.ToString.Substring(0, 4) & _CurrentDate.ToString.Substring(5, 2) & _CurrentDate.ToString.Substring(8, 2)

        _Info_Tbpara5._Type_TbPara = 200
        _TempDate5 = _Access_Tbpara5._Search(_Info_Tbpara5, ClsGlobal._TypeDataBase.None, "")

        ' No date row exists yet, so one is created with the current date and region instead of
        ' being compared.
        If _TempDate5.Rows.Count = 0 Then
            _Info_Tbpara5._Value_TbPara = _CurrentDate
            _Info_Tbpara5._Id_TbMantaghe = _CurrentMantaghe
            Dim _Temp_Access_Tbpara5 As New ClsParameterAccess
            Dim _Id_OutPut As Long = _Temp_Access_Tbpara5._Insert(_Info_Tbpara5, ClsGlobal._TypeDataBase.None, "")
            If _Id_OutPut Then
            Else
            End If
        Else
            ' Starts at 1, so only row 0 survives. A DBNull Id is passed to _Delete as 0.
            For index As Integer = 1 To _TempDate5.Rows.Count - 1
                Dim _Temp_Access_Tbpara5 As New ClsParameterAccess
                _Temp_Access_Tbpara5._Delete(IIf(IsDBNull(_TempDate5.Rows(index)("Id_TbPara")), 0, _TempDate5.Rows(index)("Id_TbPara")), ClsGlobal._TypeDataBase.None, "")
            Next
            ' A DBNull value falls back to "1300/01/01", which becomes 13000101 and never exceeds
            ' a real current date. IIf evaluates both branches, so the row value is read each
            ' time.
            DateTemp5 = IIf(IsDBNull(_TempDate5.Rows(0)("Value_TbPara")), "1300/01/01", _TempDate5.Rows(0)("Value_TbPara")).ToString.Substring(0, 4) & IIf(IsDBNull(_TempDate5.Rows(0)("Value_TbPara")), "1300/01/01", _TempDate5.Rows(0)("Value_TbPara")).ToString.Substring(5, 2) & IIf(IsDBNull(_TempDate5.Rows(0)("Value_TbPara")), "1300/01/01", _TempDate5.Rows(0)("Value_TbPara")).ToString.Substring(8, 2)

            ' yyyyMMdd numbers compare the same way as the dates. For example, 13990512 > 13990511
            ' means the stored date is ahead of the current one, so the stored row is left
            ' unchanged.
            If CInt(DateTemp5) > CInt(date5) Then
                MessageBox.Show("آخرین تاریخی که از نرم افزار استفاده نموده اید با تاریخ سیستم عامل شما همخوانی ندارد",
                                "عدم تطابق تاریخ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            Else
                ' The update reuses row 0's Id, so the single surviving row gets the current date.
                _LastDateSoftwareModdified = date5
                _Info_Tbpara5._Value_TbPara = _CurrentDate
                _Info_Tbpara5._Id_TbPara = IIf(IsDBNull(_TempDate5.Rows(0)("Id_TbPara")), 0, _TempDate5.Rows(0)("Id_TbPara"))
                Dim _Temp_Access_Tbpara5 As New ClsParameterAccess
                _Temp_Access_Tbpara5._Update(_Info_Tbpara5, ClsGlobal._TypeDataBase.None, "")
            End If
        End If

#End Region
    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' _CurrentDate must be set here, before the date section later in this handler and before
        ' FormClosed, since both cut it at fixed character positions.
        _CurrentDate = ClsGlobal._Set_String_PersianDate(Date.MinValue)
        stbMain.Panels.Item("StbIDate").Text = _CurrentDate
        stbMain.Panels.Item("StbIView").Text = ""
        _CheckUpdateSoftware(False)
        ' In VB, comparing a String with = Nothing is also true for an empty string, so an empty
        ' caption hides the panel too.
        If stbMain.Panels.Item("StbICaptionVersionSoftware").Text = Nothing Then
            stbMain.Panels.Item("StbICaptionVersionSoftware").Visible = False
        End If
        stbMain.Panels.Item("StbIMantahge").Text = _Set_Parameter(Parameter._Mantaghe, _CurrentMantaghe)

        BtnReciveTajmiHokmFull.Visible = False

        ' Returns before _intiliaze when _objLoad is false, so nothing below runs.
        If Not _objLoad Then
            Me.Close()
            Exit Sub
        End If
        _intiliaze()

        ' Uses the UI culture's date separator and falls back to the current culture's separator
        ' only when it is Nothing. IIf evaluates both GetInstance calls either way.
        _Dt_Seplator = IIf(IsNothing(System.Globalization.DateTimeFormatInfo.GetInstance(My.Application.UICulture.DateTimeFormat).DateSeparator), _
                                      System.Globalization.DateTimeFormatInfo.CurrentInfo.DateSeparator,
                                      System.Globalization.DateTimeFormatInfo.GetInstance(My.Application.UICulture.DateTimeFormat).DateSeparator)
        ' Same fallback rule, applied to the percent decimal separator.
        _Double_Seplator = IIf(IsNothing(System.Globalization.NumberFormatInfo.GetInstance(My.Application.UICulture.NumberFormat).PercentDecimalSeparator), System.Globalization.NumberFormatInfo.CurrentInfo.PercentDecimalSeparator,
                             System.Globalization.NumberFormatInfo.GetInstance(My.Application.UICulture.NumberFormat).PercentDecimalSeparator)

        ' -1 means no software or user has been set; either one closes the form before the region
        ' and date steps.
        If _Current_Software = -1 Then
            Me.Close()
            Exit Sub
        End If

        If _CurrentUser = -1 Then
            Me.Close()
            Exit Sub
        End If
        _Show_Maratabe = False


#Region " Set Region "

        Dim _Info_Tbpara As New ClsParameter.InfoTable
        Dim _Access_Tbpara As New ClsParameterAccess

        ' The region is stored as parameter type 36. The search goes through
        ' _TypeDataBase.Parameter, while the deletes below go through None.
        _Info_Tbpara._Type_TbPara = 36
        Dim DataTempRegion As ClsParameter = _Access_Tbpara._Search(_Info_Tbpara, ClsGlobal._TypeDataBase.Parameter, "")

        If DataTempRegion.Rows.Count <> 0 Then
            ' Like the date rows, every region row after the first is deleted, so later reads see
            ' a single row.
            For index As Integer = 1 To DataTempRegion.Rows.Count - 1
                If Not IsDBNull(DataTempRegion.Rows(index)("Id_TbPara")) Then
                    Dim _Temp_Access_Tbpara As New ClsParameterAccess
                    _Temp_Access_Tbpara._Delete(DataTempRegion.Rows(index)("Id_TbPara"), ClsGlobal._TypeDataBase.None, "")
                End If
            Next
            If Not IsDBNull(DataTempRegion.Rows(0)("Value_TbPara")) Then
                ' The stored value replaces _CurrentMantaghe only when _CurrentMantaghe is not
                ' already -1; otherwise -1 stays.
                _CurrentMantaghe = IIf(_CurrentMantaghe <> -1, _Validition(DataTempRegion.Rows(0)("Value_TbPara")), _CurrentMantaghe)
            End If
        ElseIf DataTempRegion.Rows.Count = 0 Then
            ' With no region row, the user must set one. Any result other than OK closes the form,
            ' but this handler keeps running to the end because there is no Exit Sub.
            Dim _Temp1_Frm_Region As New FrmSetRegion
            If _Temp1_Frm_Region.ShowDialog <> DialogResult.OK Then
                Me.Close()
            End If
        ElseIf DataTempRegion.Rows.Count = 1 Then
            Dim _Temp_Frm_Region As New FrmSetRegion
            If _Temp_Frm_Region.ShowDialog <> DialogResult.OK Then
                Me.Close()
            End If
        End If

#End Region

#Region " Part One"

        ' Same check as in FormClosed. At load it compares the stored date with the startup date
        ' and records the startup date when the check passes.
        If _CurrentDate <> "0" Then
            Dim date5, DateTemp5 As String
            Dim _TempDate5 As ClsParameter
            Dim _Info_Tbpara5 As New ClsParameter.InfoTable
            Dim _Access_Tbpara5 As New ClsParameterAccess

            date5 = _CurrentDate.ToString.Substring(0, 4) & _CurrentDate.ToString.Substring(5, 2) & _CurrentDate.ToString.Substring(8, 2)

            _Info_Tbpara5._Type_TbPara = 200
            _TempDate5 = _Access_Tbpara5._Search(_Info_Tbpara5, ClsGlobal._TypeDataBase.None, "")

            If _TempDate5.Rows.Count = 0 Then
                _Info_Tbpara5._Value_TbPara = _CurrentDate
                _Info_Tbpara5._Id_TbMantaghe = _CurrentMantaghe
                Dim _Temp_Access_Tbpara5 As New ClsParameterAccess
                Dim _Id_OutPut As Long = _Temp_Access_Tbpara5._Insert(_Info_Tbpara5, ClsGlobal._TypeDataBase.None, "")
                If _Id_OutPut Then
                Else
                End If
            Else
                For index As Integer = 1 To _TempDate5.Rows.Count - 1
                    Dim _Temp_Access_Tbpara5 As New ClsParameterAccess
                    _Temp_Access_Tbpara5._Delete(IIf(IsDBNull(_TempDate5.Rows(index)("Id_TbPara")), 0, _TempDate5.Rows(index)("Id_TbPara")), ClsGlobal._TypeDataBase.None, "")
                Next
                DateTemp5 = IIf(IsDBNull(_TempDate5.Rows(0)("Value_TbPara")), "1300/01/01", _TempDate5.Rows(0)("Value_TbPara")).ToString.Substring(0, 4) & IIf(IsDBNull(_TempDate5.Rows(0)("Value_TbPara")), "1300/01/01", _TempDate5.Rows(0)("Value_TbPara")).ToString.Substring(5, 2) & IIf(IsDBNull(_TempDate5.Rows(0)("Value_TbPara")), "1300/01/01", _TempDate5.Rows(0)("Value_TbPara")).ToString.Substring(8, 2)

                If CInt(DateTemp5) > CInt(date5) Then
                    MessageBox.Show("آخرین تاریخی که از نرم افزار استفاده نموده اید با تاریخ سیستم عامل شما همخوانی ندارد",
                                    "عدم تطابق تاریخ", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                Else
                    _LastDateSoftwareModdified = date5
                    _Info_Tbpara5._Value_TbPara = _CurrentDate
                    _Info_Tbpara5._Id_TbPara = IIf(IsDBNull(_TempDate5.Rows(0)("Id_TbPara")), 0, _TempDate5.Rows(0)("Id_TbPara"))
                    Dim _Temp_Access_Tbpara5 As New ClsParameterAccess
                    _Temp_Access_Tbpara5._Update(_Info_Tbpara5, ClsGlobal._TypeDataBase.None, "")
                End If
            End If
        End If

#End Region

        ' Runs last, after the region and date steps above.
        _load_ParameterSystem()
    End Sub

#End Region

#Region "Method"

    ''' <summary>
    ''' Fills in missing months with zero rows so the table covers months 1 to 12. Months before the
    ''' first sorted row's month get that row's year; months after the last sorted row's month get
    ''' the last row's year. For example, rows for months 4–9 gain rows 1–3 and 10–12. The table
    ''' needs at least one row, because _Data_View(0) is read at once.
    ''' </summary>
    Public Sub _Intialize_TbRizKosorData(ByVal _Var_ClsTbHokms As ClsTbConnect_HeaderFormFiveOne_HokmsView,
                                 ByVal _Var_objClsTbRizKosorView As ClsTbRizKosorView)

        Dim _NewRow_TbRizKosor As DataRow = _Var_objClsTbRizKosorView.NewRow
        Dim _Data_View As New DataView

        _Data_View.Table = _Var_objClsTbRizKosorView
        ' Sorting by year and then month makes view(0) the earliest row and view(Count-1) the
        ' latest.
        _Data_View.Sort = "Year_TbRizKosor,Month_TbRizKosor"

        ' A For loop evaluates its bounds once. The view also picks up each added row, so view(0)
        ' changes, but every added row copies the same year and IDs, so the copied values stay the
        ' same.
        For index As Integer = 1 To _Data_View(0)("Month_TbRizKosor") - 1
            _NewRow_TbRizKosor = _Var_objClsTbRizKosorView.NewRow

            '--------------------------------------headers---------------------------------------
            _NewRow_TbRizKosor("ID_TbHeaderFormFiveOne") = _Data_View(0)("ID_TbHeaderFormFiveOne")
            _NewRow_TbRizKosor("ID_TbPrs") = _Data_View(0)("ID_TbPrs")
            _NewRow_TbRizKosor("Year_TbRizKosor") = _Data_View(0)("Year_TbRizKosor")
            _NewRow_TbRizKosor("Month_TbRizKosor") = index
            _NewRow_TbRizKosor("Hoghogh_TbRizKosor") = 0
            _NewRow_TbRizKosor("Mazaya_TbRizKosor") = 0
            _NewRow_TbRizKosor("SumRowHoghoghMazaya_TbRizKosor") = 0
            _NewRow_TbRizKosor("MostakhdemKosorCurrent_TbRizKosor") = 0
            _NewRow_TbRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
            _NewRow_TbRizKosor("KarfarmaKosorCurrent_TbRizKosor") = 0
            _NewRow_TbRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
            _NewRow_TbRizKosor("SumMashmolKosor_TbRizKosor") = 0
            _NewRow_TbRizKosor("TOneM72Current_TbRizKosor") = 0
            _NewRow_TbRizKosor("TOneM72KosorLast_TbRizKosor") = 0
            _NewRow_TbRizKosor("SumAllRow_TbRizKosor") = 0

            '-----------------------------------------------------------------------------------------
            _Var_objClsTbRizKosorView.Rows.Add(_NewRow_TbRizKosor)
        Next

        ' If the last month is 12, the range is empty and no rows are added.
        For index As Integer = _Data_View(_Data_View.Count - 1)("Month_TbRizKosor") + 1 To 12
            _NewRow_TbRizKosor = _Var_objClsTbRizKosorView.NewRow

            _NewRow_TbRizKosor("Year_TbRizKosor") = _Data_View(_Data_View.Count - 1)("Year_TbRizKosor")
            '--------------------------------------headers---------------------------------------
            _NewRow_TbRizKosor("ID_TbHeaderFormFiveOne") = _Data_View(0)("ID_TbHeaderFormFiveOne")
            _NewRow_TbRizKosor("ID_TbPrs") = _Data_View(0)("ID_TbPrs")
            _NewRow_TbRizKosor("Month_TbRizKosor") = index
            _NewRow_TbRizKosor("Hoghogh_TbRizKosor") = 0
            _NewRow_TbRizKosor("Mazaya_TbRizKosor") = 0
            _NewRow_TbRizKosor("SumRowHoghoghMazaya_TbRizKosor") = 0
            _NewRow_TbRizKosor("MostakhdemKosorCurrent_TbRizKosor") = 0
            _NewRow_TbRizKosor("MostakhdemKosorLast_TbRizKosor") = 0
            _NewRow_TbRizKosor("KarfarmaKosorCurrent_TbRizKosor") = 0
            _NewRow_TbRizKosor("KarfarmaKosorLast_TbRizKosor") = 0
            _NewRow_TbRizKosor("SumMashmolKosor_TbRizKosor") = 0
            _NewRow_TbRizKosor("TOneM72Current_TbRizKosor") = 0
            _NewRow_TbRizKosor("TOneM72KosorLast_TbRizKosor") = 0
            _NewRow_TbRizKosor("SumAllRow_TbRizKosor") = 0

            '-----------------------------------------------------------------------------------------
            _Var_objClsTbRizKosorView.Rows.Add(_NewRow_TbRizKosor)
        Next
    End Sub

#Region " Property Form"

    ''' <summary>
    ''' Returns the matched value, or 0 when nothing matches; -1 is used only inside the function as
    ''' the "not found" mark. _Var_ID_Field is used only for _Post matching.
    ''' </summary>
    Public Shared Function _Match_Item_By_Calrorio(ByVal _Var_MatchByCalrorio As ClsGlobal._MatchByCalrorio,
                                               ByVal _Var_NameFiled_Match As String,
                                               ByVal _Var_ValueFiled_Return As String,
                                               ByVal _Var_Value_Match As String,
                                               ByVal _Var_Table_Match As DataTable,
                                               ByVal _Var_NameFiled_Match_Two As String,
                                               ByVal _Var_Value_Match_Temp_Two As Integer,
                                               ByVal _Var_ID_Field As Long) As Long
        Dim _Temp_Return As Long
        Dim _Temp_ValueMatch As String
        ' The normalized value is what every ClsGlobal fallback below receives; the _Post lookup
        ' does not use it.
        _Temp_ValueMatch = ClsGlobal._FixFarsi_Hokm(_Var_Value_Match)
        _Temp_Return = -1

        If _Var_MatchByCalrorio = ClsGlobal._MatchByCalrorio._Post Then

            Dim _Temp_ClsTbMatch_Post_By_XpostView_InfoTable As New ClsTbMatch_Post_By_XpostView.InfoTable
            _Temp_ClsTbMatch_Post_By_XpostView_InfoTable._ID_TbPost = _Var_ID_Field
            Dim _Temp_ClsTbMatch_Post_By_XpostView_View As ClsTbMatch_Post_By_XpostView = (New ClsTbMatch_Post_By_XpostAccess).Search_ClsTbMatch_Post_By_XpostView(_Temp_ClsTbMatch_Post_By_XpostView_InfoTable)

            ' A direct answer is taken only when exactly one match row exists; zero or several
            ' rows fall through to the ClsGlobal lookup.
            If _Temp_ClsTbMatch_Post_By_XpostView_View.Rows.Count = 1 Then
                ' The return field name is tested case-insensitively. "ID_TbPost" contains "id_"
                ' and returns ID_TbXPost; a name with "code_" returns Code_TbXPost. If a name
                ' contains both, the ID check wins.
                If _Var_ValueFiled_Return.ToLower.Contains("ID_".ToLower) Then
                    If Not IsDBNull(_Temp_ClsTbMatch_Post_By_XpostView_View.Rows(0)("ID_TbXPost")) Then
                        _Temp_Return = _Temp_ClsTbMatch_Post_By_XpostView_View.Rows(0)("ID_TbXPost")
                    End If
                ElseIf _Var_ValueFiled_Return.ToLower.Contains("Code_".ToLower) Then
                    If Not IsDBNull(_Temp_ClsTbMatch_Post_By_XpostView_View.Rows(0)("Code_TbXPost")) Then
                        _Temp_Return = _Temp_ClsTbMatch_Post_By_XpostView_View.Rows(0)("Code_TbXPost")
                    End If
                End If
            End If

            If _Temp_Return = -1 Then
                _Temp_Return = ClsGlobal._Match_Item_By_Calrorio(_Var_MatchByCalrorio,
                                                    _Var_NameFiled_Match,
                                                    _Var_ValueFiled_Return,
                                                    _Temp_ValueMatch,
                                                    _Var_Table_Match,
                                                    _Var_NameFiled_Match_Two,
                                                    _Var_Value_Match_Temp_Two)
            End If
        Else
            _Temp_Return = ClsGlobal._Match_Item_By_Calrorio(_Var_MatchByCalrorio,
                                                    _Var_NameFiled_Match,
                                                    _Var_ValueFiled_Return,
                                                    _Temp_ValueMatch,
                                                    _Var_Table_Match,
                                                    _Var_NameFiled_Match_Two,
                                                    _Var_Value_Match_Temp_Two)
        End If

        ' Second attempt: the match field name is switched between its "index" and "Text" forms
        ' and matched again. For example, "Post_Text" becomes "Post_index".
        If _Temp_Return = -1 Then
            If _Var_NameFiled_Match.ToLower.Contains("index") Then
                _Var_NameFiled_Match = _Var_NameFiled_Match.Replace("index", "Text")
                _Temp_Return = ClsGlobal._Match_Item_By_Calrorio(_Var_MatchByCalrorio,
                                                    _Var_NameFiled_Match,
                                                    _Var_ValueFiled_Return,
                                                    _Temp_ValueMatch,
                                                    _Var_Table_Match,
                                                    _Var_NameFiled_Match_Two,
                                                    _Var_Value_Match_Temp_Two)
            Else
                _Var_NameFiled_Match = _Var_NameFiled_Match.Replace("Text", "index")
                _Temp_Return = ClsGlobal._Match_Item_By_Calrorio(_Var_MatchByCalrorio,
                                                    _Var_NameFiled_Match,
                                                    _Var_ValueFiled_Return,
                                                    _Temp_ValueMatch,
                                                    _Var_Table_Match,
                                                    _Var_NameFiled_Match_Two,
                                                    _Var_Value_Match_Temp_Two)
            End If
        End If


        ' Callers never see -1; an unmatched value comes back as 0.
        If _Temp_Return = -1 Then
            _Temp_Return = 0
        End If
        Return _Temp_Return
    End Function

#End Region

#End Region

#Region "Option"

    ''' <summary>
    ''' Handles BtnDefineRegion.Click and opens FrmLicenseKey modally.
    ''' </summary>
    Private Sub BtnParameter_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnDefineRegion.Click
        Dim _Temp_Frm_Region As New FrmLicenseKey
        _Temp_Frm_Region.ShowDialog()
    End Sub

#End Region

    ''' <summary>
    ''' Opens FrmAllOption modally, titled with the ribbon button's caption.
    ''' </summary>
    Private Sub BtnOptionAll_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnOptionAll.Click
        Dim Frm As New FrmAllOption
        Frm.Text = BtnOptionAll.Text
        Frm.ShowDialog()
        Exit Sub
    End Sub
End Class
