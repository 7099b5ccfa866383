' Fills a personnel form with two derived pieces of data: a service-length total summed from the
' person's stored rows and shown in three numeric controls, and the person's dependents list,
' which can be rebuilt from an external source or a card-reader staging table before the grid is
' rebound. Both methods key their queries on the form's _Nserial, and the first also on
' _Nserial_TbH580 and _Var_Type_For_Form. _LoadData_Takafol reads or writes dependents only when
' the gender and marital-status combos both have a selection, but it always rebinds GrdinfoTakafol
' and sets the edit and delete buttons to match.
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

#Region "Calc Years Month And Days from _Fromdate580 and _Todate580"
    ''' <summary>
    ''' Sums years, months and days across every matching row, passes the totals to
    ''' ClsGlobal.Sum_Sanavat, then copies each total into NumSanavat, NumMah or NumRoz only when it
    ''' fits that control's range.
    ''' </summary>
    Public Sub _Calc_sanavat()
        Dim _Info_TbOne As New ClsTbOne.InfoTable
        _Info_TbOne._ID_TbH580 = Me._Nserial_TbH580
        _Info_TbOne._Id_TbPrs = Me._Nserial
        _Info_TbOne._Selection = ClsGlobal._Selection._By_Header
        _Info_TbOne._Type_For_Form_TbOne = Me._Var_Type_For_Form

        Dim _dt As ClsTbOne = New ClsTbOneAccess()._Search(_Info_TbOne, Nothing, ClsGlobal._TypeDataBase.None, "")
        Dim _sum_years As Integer = 0
        Dim _sum_mounth As Integer = 0
        Dim _sum_days As Integer = 0
        Dim obj As Object

        For Each obj In _dt.Rows
            ' A null cell adds nothing, so a row with only some parts filled still counts toward
            ' the other totals.
            If Not IsDBNull(obj("Years_TbOne")) Then _sum_years += obj("Years_TbOne")
            If Not IsDBNull(obj("Month_TbOne")) Then _sum_mounth += obj("Month_TbOne")
            If Not IsDBNull(obj("Days_TbOne")) Then _sum_days += obj("Days_TbOne")
        Next
        ClsGlobal.Sum_Sanavat(_sum_years, _sum_mounth, _sum_days, 1)
        ' Years over the maximum are clamped to it and zero the month and day controls, while
        ' years below the minimum leave all three controls as they were. For example, with Maximum
        ' 30 and a total of 32 years 5 months, the controls show 30, 0, 0.
        If _sum_years <= Me.NumSanavat.Maximum And _sum_years >= Me.NumSanavat.Minimum Then
            Me.NumSanavat.Value = _sum_years
        ElseIf _sum_years > Me.NumSanavat.Maximum Then
            Me.NumSanavat.Value = Me.NumSanavat.Maximum
            Me.NumMah.Value = 0
            Me.NumRoz.Value = 0
        End If
        ' Months and days are written only while years are within range, so after a clamp they
        ' stay at zero. A value outside its own control's range leaves the previous value in
        ' place.
        If _sum_years <= Me.NumSanavat.Maximum And _sum_mounth <= Me.NumMah.Maximum And _sum_mounth >= Me.NumMah.Minimum Then
            Me.NumMah.Value = _sum_mounth
        End If
        If _sum_years <= Me.NumSanavat.Maximum And _sum_days <= Me.NumRoz.Maximum And _sum_days >= Me.NumRoz.Minimum Then
            Me.NumRoz.Value = _sum_days
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shows the person's dependents. With _Reset True, or when none are stored yet, it fetches
    ''' candidate rows from outside. Only with _Reset does it delete the stored rows and write the
    ''' fetched ones back.
    ''' </summary>
    Sub _LoadData_Takafol(Optional ByVal _Reset As Boolean = False)
        ' Both combos are read later when deciding which rows to drop. Without a selection,
        ' loading and rebuilding are skipped and only the grid is refreshed.
        If Not CmbJensiat.SelectedIndex = -1 And Not CmbTaahol.SelectedIndex = -1 Then
            Dim _Info_TbTakafol As New ClsTbTakafolData.InfoTable
            _Info_TbTakafol._selection = ClsGlobal._Selection_Log._No_Logged
            _Info_TbTakafol._Id_TbPrs = Me._Nserial
            Dim _dt_TbTakafol As ClsTbTakafolData = New ClsTbTakafolAccess()._Search(_Info_TbTakafol, False, Nothing, ClsGlobal._TypeDataBase.None, "")
            '------------------------------*   Load From Local  *---------------------------------------
            Dim _dt_Temp_Takafol As New TakafolsData
            ' Both sources use the same conditions apart from the connection flag, and the
            ' card-reader source is read only when the external one gave no rows.
            If ClsGlobal._IsConnectPajohesh And (_dt_TbTakafol.Rows.Count = 0 Or _Reset) And (Me._Form_State = ClsGlobal._state._insert Or Me._Form_State = ClsGlobal._state._Edit) Then 'Load From Pajohesh
                Dim _Info_Prs_Acc As New TakafolsData.InfoTable
                _Info_Prs_Acc._EmpID = TxtCode.Text
                ' The external lookup uses the employee code typed in TxtCode, not _Nserial.
                _dt_Temp_Takafol = New TakafolsAccess().Search_TakafolsData(_Info_Prs_Acc)
            End If
            If (_dt_TbTakafol.Rows.Count = 0 Or _Reset) And (Me._Form_State = ClsGlobal._state._insert Or Me._Form_State = ClsGlobal._state._Edit) And _dt_Temp_Takafol.Rows.Count = 0 Then 'Load From Temp ,trasfer By CardReader
                Dim _InfoTemp As New ClsTbTempTakafolData.InfoTable
                _InfoTemp._CodePrs_TbTempTakafol = TxtCode.Text
                ' The database-type argument is None when the current database is Network or
                ' Local_SqlExperss, and FromTemp for any other current database.
                _dt_Temp_Takafol = New ClsTbTempTakafolAccess()._SearchView(_InfoTemp, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), Nothing, ClsGlobal._TypeDataBase.None, "")
            End If
            '------------------------------*   Load From Local  *---------------------------------------
            If _Reset Then
                ' Every stored dependent is deleted before the import, so a reset with no
                ' qualifying rows leaves the person with none.
                Call New ClsTbTakafolAccess()._Delete_Prs(Me._Nserial)
                ' The column is added so that rows missing a status flag can be marked in it
                ' below.
                If IsNothing(_dt_Temp_Takafol.Columns("Caption")) Then
                    _dt_Temp_Takafol.Columns.Add("Caption")
                End If
                Dim _Count_Add As Integer = 0
                For Each _dr As DataRow In _dt_Temp_Takafol.Rows
                    If Not IsDBNull(_dr("DeadAlive")) And Not IsDBNull(_dr("Lawful")) Then
                        ' Only rows whose two flags are both "true" (any case) or both "1" are
                        ' written. Rows with other non-null values are skipped without a mark.
                        If ((_dr("DeadAlive").ToString.ToLower = "True".ToLower And _dr("Lawful").ToString.ToLower = "True".ToLower) Or (_dr("DeadAlive").ToString = "1" And _dr("Lawful").ToString = "1")) Then
                            _Info_TbTakafol = New ClsTbTakafolData.InfoTable
                            If Not IsDBNull(_dr("NationalCode")) Then _Info_TbTakafol._Code_TbTakafol = _dr("NationalCode")
                            If Not IsDBNull(_dr("BirthDate")) AndAlso IsNumeric(_dr("BirthDate")) Then ' Fill Data.dt_char2 ro be _DtBorn_TbTakafol
                                Dim _str1 As String = String.Empty
                                ' Six digits become yy/mm/dd and eight become yyyy/mm/dd; for
                                ' example, 20010203 gives 2001/02/03. The result is kept only if
                                ' Validate_Date accepts it.
                                If _dr("BirthDate").ToString.Length = 6 Then
                                    _str1 = _dr("BirthDate").ToString.Substring(0, 2) + "/" + _dr("BirthDate").ToString.Substring(2, 2) + "/" + _dr("BirthDate").ToString.Substring(4, 2)
                                ElseIf _dr("BirthDate").ToString.Length = 8 Then
                                    _str1 = _dr("BirthDate").ToString.Substring(0, 4) + "/" + _dr("BirthDate").ToString.Substring(4, 2) + "/" + _dr("BirthDate").ToString.Substring(6, 2)
                                End If
                                If ClsGlobal.Validate_Date(_str1, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                                    _Info_TbTakafol._DtBorn_TbTakafol = _str1
                                End If

                            End If
                            If Not IsDBNull(_dr("LastName")) Then _Info_TbTakafol._Family_TbTakafol = _dr("LastName")
                            If Not IsDBNull(_dr("Gender")) Then _Info_TbTakafol._Jensiat_TbTakafol = _dr("Gender")
                            If Not IsDBNull(_dr("Name")) Then _Info_TbTakafol._Name_TbTakafol = _dr("Name")
                            If Not IsDBNull(_dr("RelationShip")) Then _Info_TbTakafol._Nesbat_TbTakafol = _dr("RelationShip")
                            If Not IsDBNull(_dr("FatherName")) Then
                                _Info_TbTakafol._NFather_TbTakafol = _dr("FatherName")
                            ElseIf _Info_TbTakafol._Nesbat_TbTakafol = 2 Or _Info_TbTakafol._Nesbat_TbTakafol = 14 Then 'Baraye Pedar o ghabol_Ghanooni Feld Nam Pedar Name peyda Mishavad
                                ' Falls back to the employee's own name from TxtName.
                                _Info_TbTakafol._NFather_TbTakafol = Me.TxtName.Text
                            End If
                            ' An eight-character value is rebuilt here with ClsGlobal._Dt_Seplator
                            ' and replaces the earlier result without going through Validate_Date.
                            If Not IsDBNull(_dr("BirthDate")) AndAlso CStr(_dr("BirthDate")).Length = 8 Then 'Baraye Tarikh Tavalod 
                                _Info_TbTakafol._DtBorn_TbTakafol = CStr(_dr("BirthDate")).Substring(0, 4) + ClsGlobal._Dt_Seplator + CStr(_dr("BirthDate")).Substring(4, 2) + ClsGlobal._Dt_Seplator + CStr(_dr("BirthDate")).Substring(6, 2)
                            End If
                            If Not IsDBNull(_dr("OccupationState")) Then 'Vazeyat Shoghl rFkhte Shavad
                                ' A null or zero occupation state is stored as 5, and any other
                                ' value is copied as is.
                                If _dr("OccupationState") = 0 Then
                                    _Info_TbTakafol._OccupationState_TbTakafol = 5 ' dr Form 2 Avalan "Qesmate Dovom Meyzan Tahsilat " baraye Takafol set Shavad 
                                Else
                                    _Info_TbTakafol._OccupationState_TbTakafol = _dr("OccupationState")
                                End If
                            Else
                                _Info_TbTakafol._OccupationState_TbTakafol = 5 ' dr Form 2 Avalan "Qesmate Dovom Meyzan Tahsilat " baraye Takafol set Shavad 
                            End If
                            If Not IsDBNull(_dr("MarriageStatus")) Then _Info_TbTakafol._Status_Taahol_TbTakafol = _dr("MarriageStatus")
                            _Info_TbTakafol._DateModified_TbTakafol = ClsGlobal._CurrentDate
                            _Info_TbTakafol._ID_TbUser = ClsGlobal._CurrentUser
                            _Info_TbTakafol._Id_TbPrs = Me._Nserial
                            ' The empty branch drops relationship code 2 when the form's person is
                            ' a woman whose marital status is not Motakafel. Every other
                            ' qualifying row is updated or inserted.
                            If Me.CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan And Me.CmbTaahol.SelectedValue <> ClsGlobal._Taahol.Motakafel And _Info_TbTakafol._Nesbat_TbTakafol = 2 Then '2:Fese'

                            ElseIf _Info_TbTakafol._ID_TbTakafol <> 0 Then 'Update
                                ' _Count_Add counts only successful writes, and an insert
                                ' returning -1 is treated as a failure.
                                If New ClsTbTakafolAccess()._Update(_Info_TbTakafol) Then _Count_Add += 1
                            Else 'insert
                                If Not New ClsTbTakafolAccess()._Insert(_Info_TbTakafol, ClsGlobal._TypeDataBase.None, "") = -1 Then _Count_Add += 1
                            End If
                        End If
                    Else
                        ' Rows with a null DeadAlive or Lawful flag are not imported and get this
                        ' text in Caption instead.
                        _dr("Caption") = "نامعتبر"
                    End If

                Next
            End If

        End If
        '-------------------------------------------------------------

        Dim _Info_TbPrsTakafolView As New ClsTbPrsTakafolView.InfoTable
        _Info_TbPrsTakafolView._Selection = ClsGlobal._Selection_Log._No_Logged
        _Info_TbPrsTakafolView._Id_TbPrs = Me._Nserial
        ' The grid is rebound whether or not the import ran, so it reflects any rows just written.
        Me.GrdinfoTakafol.DataSource = New ClsTbTakafolAccess()._Search_PrsTakafolView(_Info_TbPrsTakafolView, False, Nothing, ClsPrintAllFormView._Selected._For_View_in_Form580)
        ' Edit and delete are enabled only when the grid has at least one record.
        If Me.GrdinfoTakafol.RecordCount = 0 Then
            Me.BtnEditTakafol.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.BtnDeleteTakafol.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Else
            Me.BtnEditTakafol.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.BtnDeleteTakafol.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End If
    End Sub

End Class
