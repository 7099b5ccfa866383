' Runs a two-stage dialog built around a ClsTbHBedehiKosor header and its TbHokms record. On load,
' the form creates or updates the header, copies the GrdInfo rows into detail records and calls
' _Calc_Bedehi. BtnStage_Click switches between stage one (TbpSavabegh shown) and stage two
' (TbpFirstHokm and the OK button shown), and it requires _Validation only when moving forward.
' BtnOk_Click saves the person's birth date, inserts or updates the TbHokms record, then replaces
' all of its items with the GrdinfoHokm rows. _Nserial and _Nserial_Hokm are shared ids where -1
' means not yet stored, and each insert writes its new id back into them.
Imports Janus.Windows.GridEX
Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

#Region "Validation_Date"
    ''' <summary>
    ''' Reads both dates by fixed positions: digits at 0-3, 5-6 and 8-9, with the separators
    ''' skipped. Each date is packed into one yyyymmdd number so that numeric order matches date
    ''' order. If either string is empty, it returns False without a message. Otherwise it returns
    ''' False at the first overlapping GrdInfo row and shows one message.
    ''' </summary>
    Public Function Validation_Date(ByVal _DtS As String, _
                                    ByVal _DtE As String, _
                                    Optional ByVal _Form_State As ClsGlobal._StateHokm = ClsGlobal._StateHokm._New, _
                                    Optional ByVal _Str As String = "") As Boolean
        Dim row As Integer
        Dim _Flag As Boolean = True
        If _DtS = String.Empty Or _DtE = String.Empty Then
            Validation_Date = False
            Exit Function
        End If
        Dim _Current_Dt_Typed_End, _End_Row As Long
        ' For example, "1399/11/05" becomes 1399*10000 + 11*100 + 5 = 13991105. A string shorter
        ' than ten characters makes Substring throw, and non-digit parts make CDbl throw.
        Dim _Current_Dt_Typed_start As Long = CDbl(_DtS.Substring(0, 4)) * 10000 + CDbl(_DtS.Substring(5, 2)) * 100 + CDbl(_DtS.Substring(8, 2))
        _Current_Dt_Typed_End = CDbl(_DtE.Substring(0, 4)) * 10000 + CDbl(_DtE.Substring(5, 2)) * 100 + CDbl(_DtE.Substring(8, 2))

        Dim _Start_Row As Long = 0
        _End_Row = 0
        row = 0
        ' Because the loop also tests _Flag, it stops at the first conflict, so at most one
        ' message is shown.
        While row < Me.GrdInfo.RecordCount And _Flag = True
            ' The cell values are strings, and multiplying them makes Visual Basic convert them to
            ' numbers, so each grid row is packed the same way as the typed dates.
            _Start_Row = CLng(GrdInfo.GetRow(row).Cells("Dtstart").Value.substring(0, 4) * 10000 + GrdInfo.GetRow(row).Cells("Dtstart").Value.substring(5, 2) * 100 + GrdInfo.GetRow(row).Cells("Dtstart").Value.substring(8, 2))
            _End_Row = CLng(GrdInfo.GetRow(row).Cells("DtEnd").Value.substring(0, 4) * 10000 + GrdInfo.GetRow(row).Cells("DtEnd").Value.substring(5, 2) * 100 + GrdInfo.GetRow(row).Cells("DtEnd").Value.substring(8, 2))

            ' In _Edit, the current grid row is the record being edited, so it is skipped and not
            ' compared with itself. Any state other than _New or _Edit skips every check, and the
            ' function returns True.
            If _Form_State = ClsGlobal._StateHokm._New OrElse (_Form_State = ClsGlobal._StateHokm._Edit AndAlso row <> Me.GrdInfo.CurrentRow.RowIndex) Then
                ' All comparisons are strict. For a row 13990101-13990131, a typed start of
                ' 13990115 is rejected, but a typed start of 13990131 passes this test.
                If _Current_Dt_Typed_start > _Start_Row And _Current_Dt_Typed_start < _End_Row And _Flag = True Then
                    _Flag = False
                    MsgBox("تاریخ شروع مورد نظر در جدول قبلا ثبت گردیده است." & Chr(13) & "تاریخ شروع را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                End If
                ' This is the same strict test for the typed end. With the row above, a typed end
                ' of 13990120 is rejected.
                If _Current_Dt_Typed_End > _Start_Row And _Current_Dt_Typed_End < _End_Row And _Flag = True Then
                    _Flag = False
                    MsgBox("تاریخ پایان مورد نظر در جدول قبلا ثبت گردیده است." & Chr(13) & "تاریخ پایان را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                End If
                ' This catches an existing row lying wholly inside the typed range, or equal to it.
                ' The two checks above miss that case because neither typed endpoint falls inside
                ' the row.
                If ((_Start_Row > _Current_Dt_Typed_start And _Start_Row < _Current_Dt_Typed_End And _End_Row > _Current_Dt_Typed_start And _End_Row < _Current_Dt_Typed_End) Or (_Start_Row = _Current_Dt_Typed_start And _End_Row = _Current_Dt_Typed_End)) And _Flag = True Then
                    _Flag = False
                    MsgBox("از تاریخ شروع تا تاریخ پایان وارد شده با یكی از ردیف جدول حقوق همپوشانی دارد" & Chr(13) & "تاریخ پایان را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                End If
            End If
            row += 1
        End While
        Return _Flag
    End Function
#End Region
#Region "Fill Grid Detail Part"
    Public Sub _LoadData_Detail()
        ' While TbpFirstHokm is selected, nothing is reloaded, and GrdInfo keeps its current data
        ' source.
        If TbpFirstHokm.Selected = True Then
        Else
            Dim _info As New ClsTbDBedehiKosorData.infoTable
            _info._selection = ClsTbDBedehiKosorData.Selection.NotLogged
            _info._ID_TbHBedehiKosor = _Nserial
            Dim _Access As New ClsTbDBedehiKosorAccess
            Dim _Data = _Access._Search(_info, Nothing, ClsGlobal._TypeDataBase.None, "")
            ' If no detail rows exist under _Nserial and _Nserial_Temp is nonzero, the search runs
            ' again with the same criteria and only the header id changed.
            If _Data.Rows.Count = 0 And _Nserial_Temp <> 0 Then
                _info._ID_TbHBedehiKosor = _Nserial_Temp
                Dim _Access_1 As New ClsTbDBedehiKosorAccess
                _Data = _Access_1._Search(_info, Nothing, ClsGlobal._TypeDataBase.None, "")
            End If

            GrdInfo.DataSource = _Data
            _Fi_Type(_Data, _var_Type_Hokm_Calc, "")

        End If
    End Sub
#End Region
#Region "Stage"
    Private Sub BtnStage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStage.Click
        ' Moving back to stage one needs no validation. Moving forward needs _Validation to return
        ' True; otherwise the form stays at stage one unchanged.
        If _Var_Stage = _Stage.Two Then
            _Var_Stage = _Stage.One
            BtnStage.Text = "مرحله بعد"
            TbpSavabegh.TabVisible = True
            TbpFirstHokm.TabVisible = False
            Me.BtnOk.Visible = False

        ElseIf _Validation() = True Then
            _Var_Stage = _Stage.Two
            BtnStage.Text = "مرحله قبل"
            TbpFirstHokm.TabVisible = True
            TbpSavabegh.TabVisible = False

            Me.BtnOk.Visible = True
            ' _LoadData runs after _Var_Stage is already Two and the tabs are switched.
            _LoadData()

        End If

    End Sub
#End Region
#Region "BtnCancel"
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' The Cancel result lets the caller tell a dismissed dialog from a saved one, because
        ' BtnOk_Click sets OK only after every write succeeds.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region
#Region "BtnOk"

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Nothing is written unless _Validation passes, the form is at stage two and the user
        ' answers Yes to the confirmation.
        If _Validation() = True Then

            If _Var_Stage = _Stage.Two Then
                If MsgBox("صحت بندهای پرداختی حكم را بررسی نمایید . آیا مطمئن هستید كه اطلاعات وارد شده صحیح می باشد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                    Dim _info_Prs As New ClsPrs.InfoTable
                    ' The birth date is written to the person record first, as its own update, and
                    ' no later step in this method reverts it if the TbHokms save fails.
                    _info_Prs._ID_TbPrs = _Id_Prs
                    _info_Prs._DtBorn = Me.TxtDtBorn.Text
                    Dim _Access_Prs As New ClsPrsAccess
                    _Access_Prs._Update(_info_Prs)

                    Dim _info As New ClsTbHokms.InfoTable
                    _info = New ClsTbHokms.InfoTable

                    _info._DtEjra = Me.TxtEjraHokm.Text
                    _info._Update_DtEjra = ClsGlobal._Updated._Yes

                    _info._DtSodor = Me.TxtSodorHokm.Text
                    _info._Update_DtSodor = ClsGlobal._Updated._Yes

                    _info._SnHokm = TxtSnHokm.Text
                    _info._Update_SnHokm = ClsGlobal._Updated._Yes

                    _info._Post = TxtPost.Text
                    _info._Update_Post = ClsGlobal._Updated._Yes

                    _info._Reshte_Madrak = TxtReshteMadrak.Text
                    ' Every field here gets its _Update_ flag set to _Yes except _Reshte_Madrak,
                    ' which is set to _No even though its text is copied.
                    _info._Update_Reshte_Madrak = ClsGlobal._Updated._No

                    _info._Goroh = NumGoroh.Value
                    _info._Update_Goroh = ClsGlobal._Updated._Yes

                    _info._Paye = numPaye.Value
                    _info._Update_Paye = ClsGlobal._Updated._Yes

                    _info._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
                    _info._Id_TbUser = ClsGlobal._CurrentUser

                    _info._ID_TbHBedehiKosor = _Nserial

                    Dim _Flag_Rotbe As Integer
                    ' The flag is 0 when nothing is selected or the selected value is DBNull, and
                    ' 1 otherwise. The same pattern repeats for each combo below except CmbRank.
                    If Me.CmbRotbe.SelectedIndex = -1 OrElse IsDBNull(Me.CmbRotbe.SelectedValue) Then
                        _Flag_Rotbe = 0
                    Else
                        _Flag_Rotbe = 1
                    End If
                    ' This mixes Integer and Boolean: True converts to -1, so 1 And -1 = 1 (true)
                    ' and 1 And 0 = 0 (false), while a flag of 0 always gives 0. The value is
                    ' copied only for a real, non-Nothing selection.
                    If _Flag_Rotbe And Not IsNothing(Me.CmbRotbe.SelectedValue) Then
                        _info._Rotbe = CmbRotbe.SelectedValue
                    End If
                    ' _Update_Rotbe is set to _Yes whether or not a value was copied above, and
                    ' each combo below does the same.
                    _info._Update_Rotbe = ClsGlobal._Updated._Yes
                    ' CmbRank is checked only for Nothing, not for index -1 or DBNull as the other
                    ' combos are.
                    If Not IsNothing(Me.CmbRank.SelectedValue) Then
                        _info._Rank = CmbRank.SelectedValue
                    End If
                    _info._Update_Rank = ClsGlobal._Updated._Yes
                    Dim _Flag_RASTEH As Integer
                    If Me.CmbRasteh.SelectedIndex = -1 OrElse IsDBNull(Me.CmbRasteh.SelectedValue) Then
                        _Flag_RASTEH = 0
                    Else
                        _Flag_RASTEH = 1
                    End If
                    If _Flag_RASTEH And Not IsNothing(Me.CmbRasteh.SelectedValue) Then
                        _info._RASTEH = CmbRasteh.SelectedValue
                    End If
                    _info._Update_RASTEH = ClsGlobal._Updated._Yes

                    Dim _Flag_Madrak As Integer
                    If Me.CmbMadrak.SelectedIndex = -1 OrElse IsDBNull(Me.CmbMadrak.SelectedValue) Then
                        _Flag_Madrak = 0
                    Else
                        _Flag_Madrak = 1
                    End If
                    If _Flag_Madrak And Not IsNothing(Me.CmbMadrak.SelectedValue) Then
                        _info._Madrak = CmbMadrak.SelectedValue
                    End If
                    _info._Update_Madrak = ClsGlobal._Updated._Yes

                    Dim _Flag_Taahol As Integer
                    If Me.CmbTaahol.SelectedIndex = -1 OrElse IsDBNull(Me.CmbTaahol.SelectedValue) Then
                        _Flag_Taahol = 0
                    Else
                        _Flag_Taahol = 1
                    End If
                    If _Flag_Taahol And Not IsNothing(Me.CmbTaahol.SelectedValue) Then
                        _info._Taahol = CmbTaahol.SelectedValue
                    End If
                    _info._Update_Taahol = ClsGlobal._Updated._Yes

                    Dim _Flag_Maghta As Integer
                    If Me.CmbMaghta.SelectedIndex = -1 OrElse IsDBNull(Me.CmbMaghta.SelectedValue) Then
                        _Flag_Maghta = 0
                    Else
                        _Flag_Maghta = 1
                    End If
                    If _Flag_Maghta And Not IsNothing(Me.CmbMaghta.SelectedValue) Then
                        _info._Maghta = CmbMaghta.SelectedValue
                    End If
                    _info._Update_Maghta = ClsGlobal._Updated._Yes

                    Dim _Flag_ReshtehShoghli As Integer
                    If Me.CmbReshtehShoghli.SelectedIndex = -1 OrElse IsDBNull(Me.CmbReshtehShoghli.SelectedValue) Then
                        _Flag_ReshtehShoghli = 0
                    Else
                        _Flag_ReshtehShoghli = 1
                    End If
                    If _Flag_ReshtehShoghli And Not IsNothing(Me.CmbReshtehShoghli.SelectedValue) Then
                        _info._Reshteh_Shoghli = CmbReshtehShoghli.SelectedValue
                    End If
                    _info._Update_Reshteh_Shoghli = ClsGlobal._Updated._Yes

                    Dim _Flag_TypeEstestekhdam As Integer
                    If Me.CmbTypeEstestekhdam.SelectedIndex = -1 OrElse IsDBNull(Me.CmbTypeEstestekhdam.SelectedValue) Then
                        _Flag_TypeEstestekhdam = 0
                    Else
                        _Flag_TypeEstestekhdam = 1
                    End If
                    If _Flag_TypeEstestekhdam And Not IsNothing(Me.CmbTypeEstestekhdam.SelectedValue) Then
                        _info._TypeEstekhdam = CmbTypeEstestekhdam.SelectedValue
                    End If
                    _info._Update_TypeEstekhdam = ClsGlobal._Updated._Yes

                    ' An _Id_Prs of -1 leaves _Id_TbPrs at its default.
                    If _Id_Prs <> -1 Then
                        _info._Id_TbPrs = _Id_Prs
                    End If

                    ' Because the id returned by the insert is stored back into _Nserial_Hokm,
                    ' pressing OK again after an item save fails updates this record and does not
                    ' insert a second one.
                    If _Nserial_Hokm = -1 Then
                        _info._Id_TbHokms = _Nserial_Hokm
                        Dim _Access As New ClsTbHokmsAccess
                        _Nserial_Hokm = _Access._Insert(_info, ClsGlobal._TypeDataBase.None, "")
                    Else
                        _info._Id_TbHokms = _Nserial_Hokm
                        Dim _Access As New ClsTbHokmsAccess
                        _Access._Update(_info)
                    End If
                    ' If the insert also returned -1, no items are written, an error message is
                    ' shown and the form stays open.
                    If _Nserial_Hokm <> -1 Then
                        Dim _Access_Del As New ClsTbItemHokmAccess
                        ' All existing items of this TbHokms record are deleted before every grid
                        ' row is reinserted. If the delete returns False, no rows are inserted and
                        ' the dialog stays open with no message.
                        Dim _Flag As Boolean = _Access_Del._Delete_All(_Nserial_Hokm)

                        Dim row As Integer = 0
                        ' The loop stops at the first item insert that returns -1. Items already
                        ' inserted remain, and the form stays open.
                        While row < Me.GrdinfoHokm.RecordCount And _Flag = True
                            Dim _Access_Item As New ClsTbItemHokmAccess
                            Dim _Nserial_Temp_Item As Long
                            Dim _Info_Item_hokm As New ClsTbItemHokm.InfoTable
                            ' A DBNull cell leaves that item field at its default.
                            If Not IsDBNull(GrdinfoHokm.GetRow(row).Cells("CodePardakht").Value) Then
                                _Info_Item_hokm._CodePardakht = CLng(GrdinfoHokm.GetRow(row).Cells("CodePardakht").Value)
                            End If
                            If Not IsDBNull(GrdinfoHokm.GetRow(row).Cells("FiNew").Value) Then
                                _Info_Item_hokm._FiNew = CLng(GrdinfoHokm.GetRow(row).Cells("FiNew").Value)
                            End If
                            _Info_Item_hokm._ID_TbHokm = _Nserial_Hokm
                            _Nserial_Temp_Item = _Access_Item._Insert(_Info_Item_hokm, ClsGlobal._TypeDataBase.None, "")
                            If _Nserial_Temp_Item = -1 Then
                                _Flag = False
                            End If
                            row += 1
                        End While
                        ' The dialog closes with OK only when the delete and every item insert
                        ' have succeeded.
                        If _Flag = True Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    Else
                        MsgBox("خطا در ثبت اطلاعات", MsgBoxStyle.Critical, "خطا")

                    End If

                End If
            Else
                ' Outside stage two, nothing is saved; only the stage is set to Two.
                _Var_Stage = _Stage.Two
            End If

        End If


    End Sub
#End Region
#Region "Form Load"
    Private Sub FrmBedhiOKosor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' _Color_Fill runs only when the global _BedehiKosor_Simple flag is set.
        If ClsGlobal._BedehiKosor_Simple Then
            _Color_Fill()
        End If

        ' The form opens at stage one: the button offers the next stage and OK is hidden, matching
        ' the state BtnStage_Click returns to when it steps back.
        BtnStage.Text = "مرحله بعد"
        Me.BtnOk.Visible = False

        ' An _Nserial of -1 means no header exists yet, so a draft header is inserted with status
        ' _Pish and the current date.
        If _Nserial = -1 Then
            Dim _info As New ClsTbHBedehiKosorData.infoTable
            _info._ID_TBPrs = _Id_Prs
            ' CInt throws an OverflowException if _Nserial_Hokm is outside the Int32 range.
            _info._ID_TbHokms = CInt(_Nserial_Hokm)
            _info._Dt_HBedehiKosor = ClsGlobal._CurrentDate
            _info._Status = ClsGlobal._StateHokm._Pish
            _info._Type_Bedhi = _Var_TypeBedehiKosor
            _info._DtEjra_TbHBedehiKosor = TxtEjraHokm.Text
            Dim _Access As New ClsTbHBedehiKosorAccess
            ' The new header id is stored in _Nserial, which _LoadData_Detail and BtnOk_Click use
            ' afterwards.
            _Nserial = _Access._Insert(_info, ClsGlobal._TypeDataBase.None, "")
            ' On failure, the form shows a message and closes, and Exit Sub skips _Calc_Bedehi and
            ' _LoadData.
            If _Nserial = -1 Then
                MsgBox("خطا در فرم پیش نویس بدهی و كسور", MsgBoxStyle.Critical, "خطا")
                Me.Close()
                Exit Sub
            Else
                ' Each row currently in GrdInfo is copied into a detail record linked to the new
                ' header, and DBNull cells leave their fields at default. With zero rows, the loop
                ' is skipped.
                For row As Integer = 0 To Me.GrdInfo.RecordCount - 1
                    Dim _info_D As New ClsTbDBedehiKosorData.infoTable
                    _info_D._Dt_Register = ClsGlobal._CurrentDate
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("Dt_Sodor_Govahi").Value) Then
                        _info_D._Dt_Sodor_Govahi = GrdInfo.GetRow(row).Cells("Dt_Sodor_Govahi").Value
                    End If
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("DtEnd").Value) Then
                        _info_D._DtEnd = GrdInfo.GetRow(row).Cells("DtEnd").Value
                    End If
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("DtStart").Value) Then
                        _info_D._DtStart = GrdInfo.GetRow(row).Cells("DtStart").Value
                    End If
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("mah_TbDBedehiKosor").Value) Then
                        _info_D._mah_TbDBedehiKosor = GrdInfo.GetRow(row).Cells("mah_TbDBedehiKosor").Value
                    End If
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("roz_TbDBedehiKosor").Value) Then
                        _info_D._roz_TbDBedehiKosor = GrdInfo.GetRow(row).Cells("roz_TbDBedehiKosor").Value
                    End If
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("sal_TbDBedehiKosor").Value) Then
                        _info_D._sal_TbDBedehiKosor = GrdInfo.GetRow(row).Cells("sal_TbDBedehiKosor").Value
                    End If
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("Sn_Govahi").Value) Then
                        _info_D._Sn_Govahi = GrdInfo.GetRow(row).Cells("Sn_Govahi").Value
                    End If
                    If Not IsDBNull(GrdInfo.GetRow(row).Cells("Type").Value) Then
                        _info_D._Type = GrdInfo.GetRow(row).Cells("Type").Value
                    End If
                    _info_D._ID_TbHBedehiKosor = _Nserial
                    Dim _Access_D As New ClsTbDBedehiKosorAccess
                    Dim _Nserial_Temp = _Access_D._Insert(_info_D, ClsGlobal._TypeDataBase.None, "")
                    If _Nserial_Temp = -1 Then

                    End If
                Next
                ' The grid is reloaded from the stored detail rows under the new header; that
                ' search falls back to _Nserial_Temp when it finds none.
                Me._LoadData_Detail()
            End If
        Else
            ' For an existing header, only its type and its TbHokms link are sent to the update,
            ' keyed by _Nserial.
            Dim _Hbedehikosor As New ClsTbHBedehiKosorData.infoTable
            _Hbedehikosor._Type_Bedhi = _Var_TypeBedehiKosor
            _Hbedehikosor._ID_TbHBedehiKosor = _Nserial
            _Hbedehikosor._ID_TbHokms = CInt(_Nserial_Hokm)
            Dim _Access As New ClsTbHBedehiKosorAccess
            Dim _Flag As Boolean = _Access._Update(_Hbedehikosor, ClsGlobal._TypeDataBase.None, "")
            If Not _Flag Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            End If
        End If
        ' _Calc_Bedehi runs in both branches, after the header has been inserted or updated.
        _Calc_Bedehi()

        ' _formLoad is set to True before _LoadData runs, so that call sees it already True.
        _formLoad = True
        _LoadData()


    End Sub
#End Region

End Class
