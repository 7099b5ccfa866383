''' <summary>
''' A form that shows or edits debt amounts computed from the value in TxtMabna and a period count
''' in numPer. Changing numPer recalculates the two share boxes and their total. Pressing BtnOk runs
''' _validation, and the form closes with OK only if the date fields and the period limit pass.
''' _Intialize reads _State_Form and, for _None or _OK, switches the form into a read-only view.
''' </summary>
Public Class FrmInsertBedehiKosor_Estesnaei
    Public _Nserial_TbFiBedehiKosor As Int64 = -1
    Public _Nserial_TbHBedehiKosor As Int64 = -1
    Public _Nserial_TbDBedehiKosor As Int64 = -1

    Public _State_Form As ClsGlobal._state = ClsGlobal._state._None
    Public _var_TypeGovahiBedehiKosor As ClsGlobal._TypeGovahiBedehiKosor = Nothing
    Public Sub _Intialize()
        ' Only these two states lock the inputs, hide BtnOk and turn BtnCancel into a plain close
        ' button. Any other state leaves the controls as the designer set them.
        If _State_Form = ClsGlobal._state._None Or _State_Form = ClsGlobal._state._OK Then
            TxtMabna.Enabled = False
            numPer.Enabled = False
            TxtBedehiMostakhdem.Enabled = False
            NumTedadGhest.Enabled = False
            TxtBedehiKarfarma.Enabled = False
            TxtSum.Enabled = False
            TxtDtStart.Enabled = False
            TxtDtEnd.Enabled = False
            BtnOk.Visible = False
            BtnCancel.Text = "بستن"
            BtnCancel.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when every check passes. Marks go on Err. When a FrmKhata is passed, each
    ''' failure also becomes a row in an error table that is shown in that dialog.
    ''' </summary>
    Public Function _validation(Optional ByVal _Var_FrmKhata As FrmKhata = Nothing) As Boolean
        Err.Clear()
        Dim _Dt As DataTable = New DataTable("tberror")
        _Dt = Nothing
        ' The error table exists only when a dialog is supplied, so the later row adds and the
        ' final display are skipped otherwise.
        If Not IsNothing(_Var_FrmKhata) Then
            _Var_FrmKhata.Grdinfo.RootTable.Columns("Code").Visible = False
            _Var_FrmKhata.Grdinfo.RootTable.Columns("Name").Visible = False
            _Var_FrmKhata.Grdinfo.RootTable.Columns("Family").Visible = False
            _Var_FrmKhata.Grdinfo.RootTable.Columns("CMeli").Visible = False
            _Dt = New DataTable("tberror")
            _Dt.Columns.Add("Radif")
            _Dt.Columns.Add("Field")
            _Dt.Columns.Add("Msg")
            _Dt.Columns.Add("Type")
        End If
        ' Starts True. Each failing check sets it False but does not return, so every error is
        ' collected in one pass.
        Dim _shart As Boolean = 1 = 1

        'تاریخ پایان سنوات
        Dim _Result As ClsGlobal.ValidationResult = ClsGlobal.Validate_Date(TxtDtEnd.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _Result <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtEnd, ClsGlobal.Get_Msg_Validation(_Result, "", ""))
            If Not IsNothing(_Dt) Then
                Dim dr As DataRow = _Dt.NewRow()
                ' The field label is stored without its last character.
                dr("Field") = LblDtEnd.Text.Remove(LblDtEnd.Text.Length - 1, 1)
                dr("Msg") = ClsGlobal.Get_Msg_Validation(_Result, "", "")
                dr("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                _Dt.Rows.Add(dr)
            End If
            _shart = False
        End If

        _Result = ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel)
        If _Result <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtStart, ClsGlobal.Get_Msg_Validation(_Result, "", ""))
            If Not IsNothing(_Dt) Then
                Dim dr As DataRow = _Dt.NewRow()
                dr("Field") = LblDtStart.Text.Remove(LblDtStart.Text.Length - 1, 1)
                dr("Msg") = ClsGlobal.Get_Msg_Validation(_Result, "", "")
                dr("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                _Dt.Rows.Add(dr)
            End If
            _shart = False
        End If

        ' The order check runs even when either date failed on its own.
        _Result = ClsGlobal.Compare_Date(TxtDtStart.Text, TxtDtEnd.Text)
        If _Result <> ClsGlobal.ValidationResult.Valid Then
            Err.SetError(TxtDtEnd, "تاریخ شروع " & ClsGlobal.Get_Msg_Validation(_Result, "", "") & " از تاریخ پایان باشد ")
            If Not IsNothing(_Dt) Then
                Dim dr As DataRow = _Dt.NewRow()
                dr("Field") = LblDtStart.Text.Remove(LblDtStart.Text.Length - 1, 1)
                dr("Msg") = "تاریخ شروع " & ClsGlobal.Get_Msg_Validation(_Result, "", "") & " از تاریخ پایان باشد "
                dr("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                _Dt.Rows.Add(dr)
            End If
            _shart = False
        End If
        ' The period limit is checked only after all date checks have passed, because
        ' Calc_Per_Bazneshastegi works from both dates.
        If _shart = True Then
            Dim _Sal As Integer = 0
            Dim _Mah As Integer = 0
            Dim _Roz As Integer = 0
            Dim _Per As Integer = ClsGlobal.Calc_Per_Bazneshastegi(TxtDtStart.Text, TxtDtEnd.Text, _Sal, _Mah, _Roz, False)
            ' The limit is 20 percent of the computed period, rounded up. For example, _Per = 37
            ' gives 7.4, so the limit is 8, and a numPer of 9 fails.
            If numPer.Value > Math.Ceiling(_Per * 0.2R) Then
                Err.SetError(numPer, " حداکثر مدت ارفاقی از " & _
                                     TxtDtStart.Text & " تا " & TxtDtEnd.Text & " می تواند " & Math.Ceiling(_Per * 0.2R) & " باشد. ")
                If Not IsNothing(_Dt) Then
                    Dim dr As DataRow = _Dt.NewRow()
                    dr("Field") = LblDtEnd.Text.Remove(LblDtEnd.Text.Length - 1, 1)
                    dr("Msg") = " حداکثر مدت ارفاقی از " & _
                                     TxtDtStart.Text & " تا " & TxtDtEnd.Text & " می تواند " & Math.Ceiling(_Per * 0.2R) & " باشد. "
                    dr("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata)
                    _Dt.Rows.Add(dr)
                End If

                _shart = False
            End If
        End If

        ' The dialog opens only when rows were added. BtnContinue is hidden there, so the user can
        ' only close it.
        If Not IsNothing(_Dt) Then
            If Not _Dt.Rows.Count = 0 Then
                _Var_FrmKhata.Grdinfo.DataSource = _Dt
                _Var_FrmKhata.BtnContinue.Visible = False
                _Var_FrmKhata.ShowDialog()
            End If
        End If
        Return _shart

    End Function

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Called without a FrmKhata, so failures show only as Err marks, and the form stays open.
        If _validation() Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub numPer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numPer.ValueChanged
        ' Empty TxtMabna counts as 0. The amount is TxtMabna / 30 × 0.135 × numPer, passed through
        ' CLng. For example, TxtMabna = 30000 and numPer = 10 give 1000 × 0.135 × 10 = 1350.
        TxtBedehiKarfarma.Text = CLng(CDbl(IIf(TxtMabna.Text = String.Empty, 0, TxtMabna.Text)) / 30.0R * 0.135R * numPer.Value)
        ' Same formula with 0.09. The same example gives 1000 × 0.09 × 10 = 900.
        TxtBedehiMostakhdem.Text = CLng(CDbl(IIf(TxtMabna.Text = String.Empty, 0, TxtMabna.Text)) / 30.0R * 0.09R * numPer.Value)
        ' Adds the two already-rounded amounts rather than rounding a combined figure, so the
        ' example gives 1350 + 900 = 2250.
        TxtSum.Text = CLng(IIf(TxtBedehiKarfarma.Text = String.Empty, 0, TxtBedehiKarfarma.Text)) + CLng(IIf(TxtBedehiMostakhdem.Text = String.Empty, 0, TxtBedehiMostakhdem.Text))
    End Sub
End Class
