' Runs a two-step wizard that records an end-of-service bonus and leave reserve for one person,
' stored as a single header row in the TbHPadashPaianKhedmatVaZakhireMorkhasi table. On load, a
' draft row is inserted first if there is no record ID yet, and the service totals are loaded. In
' insert or edit state, BtnNext on the first tab (TbpSanavat) saves the service-length totals and
' switches to the second tab (TbpPadashPaianKhedmat). On the second tab, BtnNext saves the amounts
' and closes the form, while BtnBefore goes back to the first tab. The record ID, the person ID
' and _Form_State are shared by every handler, and the save on the second tab updates the row
' created or loaded here.
Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out which header row the form works on, then loads its data. The draft row must exist
    ''' before loading, because both loaders and both save steps use
    ''' _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi as their key.
    ''' </summary>
    Private Sub FrmPadashPaianKhedmatVaZakhireMorkhasi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A serial of -1 means the caller passed no existing record. A draft header row is
        ' inserted, and its new ID replaces the -1, so later updates have a row to target.
        If _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi = -1 Then
            ' Only the person, dates, status, type and execution date are filled in. All the
            ' totals and amounts stay at the InfoTable defaults until the two save steps write
            ' them.
            Dim InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
            InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbPrs = _Nserial_Prs
            InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi = _CurrentDate
            ' The new row starts with _StateHokm._Pish. Both save steps in BtnNext set this same
            ' status again.
            InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = _StateHokm._Pish
            InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Var_TypePadashPaianKhedmat
            If _Var_TypePadashPaianKhedmat <> Nothing Then
                InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Var_TypePadashPaianKhedmat
            End If
            InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi = _DtEjra
            ' _Insert returns the new row's ID. This code treats -1 as a failed insert.
            _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi = New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess()._Insert(InfoNew_TbHPadashPaianKhedmatVaZakhireMorkhasi, _TypeDataBase.None, "")
            ' When the insert fails, the form shows an error and closes itself, and Exit Sub skips
            ' the loaders. Without the exit, they would run with an ID of -1, and _Loaded_Form
            ' would still be set.
            If _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi = -1 Then
                MsgBox("خطا در فرم پیش نویس بدهی و كسور", MsgBoxStyle.Critical, "خطا")
                Me.Close()
                Exit Sub
            End If
        End If

        ' Loads the service-history data for the chosen record. It runs after the insert so that a
        ' new draft already has a real ID.
        _LoadData_Savabegh(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, False)
        ' In _None or _OK state, the orders grid is filled right away. In insert or edit state it
        ' is filled only after the first step saves, when BtnNext moves to the second tab.
        If _Form_State = _state._None Or _Form_State = _state._OK Then
            _LoadData_Hokm(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, _Nserial_Prs)
        End If
        ' Set last, so it is True only when loading has finished. The failed-insert path returns
        ' before reaching this line.
        _Loaded_Form = True
    End Sub

    ''' <summary>
    ''' Moves the wizard forward according to _Form_State. In any state not listed below, such as
    ''' _None, the click does nothing.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        Select Case _Form_State
            ' In _OK state nothing is saved. The form only checks _validation and then closes with
            ' DialogResult.OK.
            Case _state._OK
                If _validation() = True Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

            ' In insert or edit state, the selected tab decides which step runs. The first tab
            ' saves service-length totals, and the second saves the amounts and closes.
            Case _state._insert, _state._Edit
                If _validation() = True Then
                    ' A fresh InfoTable is built on each click. Each value it carries comes with a
                    ' matching _Update_ flag set to _Updated._Yes, and both steps pass it to
                    ' _Update for the same record ID.
                    Dim Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                    If TbMain.SelectedTab.Name = TbpSanavat.Name Then
                        ' If the grid has no data source, no sums are copied from it. The step
                        ' still saves, and still moves on to the second tab.
                        If Not IsNothing(GrdInfoCalcSavabegh.DataSource) Then
                            Dim DtView As DataView = New DataView()
                            ' The grid's DataSource is assigned to DataView.Table, so it must hold
                            ' a DataTable. Each RowFilter below then narrows this one view to a
                            ' single calculation type.
                            DtView.Table = GrdInfoCalcSavabegh.DataSource
                            ' Each calculation type has its own row: 1 holds the overall totals, 2
                            ' the totals approved by rules (Ghavanin), 3 by the software options,
                            ' and 4 by the personnel officer (Misarel). A type is copied only
                            ' when exactly one row matches. With zero or several rows, its fields
                            ' are not assigned here. A DBNull year, month or day is stored as 0.
                            DtView.RowFilter = "Type_Calc_PadashPaianKhedmat=" & 1

                            ' For example, a grid with one row whose Type_Calc_PadashPaianKhedmat
                            ' is 1, with year 10, month DBNull and day 3, stores 10, 0 and 3 in
                            ' the overall totals.
                            If DtView.Count = 1 Then
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Year)), 0, DtView(0).Item(_Year))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Month)), 0, DtView(0).Item(_Month))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Day)), 0, DtView(0).Item(_Day))

                            End If

                            DtView.RowFilter = "Type_Calc_PadashPaianKhedmat=" & 2
                            If DtView.Count = 1 Then
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Year)), 0, DtView(0).Item(_Year))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Month)), 0, DtView(0).Item(_Month))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Day)), 0, DtView(0).Item(_Day))
                            End If

                            DtView.RowFilter = "Type_Calc_PadashPaianKhedmat=" & 3
                            If DtView.Count = 1 Then
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Year)), 0, DtView(0).Item(_Year))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Month)), 0, DtView(0).Item(_Month))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Day)), 0, DtView(0).Item(_Day))
                            End If

                            ' These type-4 values are the only ones the rest of this step reads.
                            ' If there is no single type-4 row, the Misarel fields keep their
                            ' InfoTable defaults, and those defaults flow into the final inputs
                            ' and the label below.
                            DtView.RowFilter = "Type_Calc_PadashPaianKhedmat=" & 4
                            If DtView.Count = 1 Then
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Year)), 0, DtView(0).Item(_Year))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Month)), 0, DtView(0).Item(_Month))
                                Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(DtView(0).Item(_Day)), 0, DtView(0).Item(_Day))
                            End If
                        End If


                        ' Only the type-4 (Misarel) totals go forward. They fill the form-level
                        ' fields, the final year, month and day inputs, and the summary label that
                        ' the second step shows.
                        SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
                        SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
                        SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                        NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
                        NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi
                        NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi

                        ' Builds the service text from the nonzero Misarel parts only. " و " is
                        ' added between parts, but only when something came before. For example,
                        ' 12 years, 0 months and 5 days gives "12 سال و 5 روز". If all three are
                        ' zero, only the suffix is added.
                        Dim Str_Sanavat As String = String.Empty

                        If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                            Str_Sanavat += SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & " سال"
                        End If

                        If SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                            Str_Sanavat += IIf(Str_Sanavat <> String.Empty, " و ", String.Empty)
                            Str_Sanavat += SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & " ماه"
                        End If

                        If SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
                            Str_Sanavat += IIf(Str_Sanavat <> String.Empty, " و ", String.Empty)
                            Str_Sanavat += SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi & " روز"
                        End If

                        Str_Sanavat += " سابقه جهت احتساب پاداش پایان خدمت می باشد"
                        ' The summary text shown on the second tab is built from the fixed prefix
                        ' and the service text above.
                        Me.LblSumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = "بر حسب اطلاعات مورد تایید کارگزین دارای" & Str_Sanavat

                        ' Header fields are refreshed on every save of this step. The registration
                        ' date, region and user are replaced with the current session values.
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi = _DtEjra
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi = _CurrentDate
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_Mantaghe_TbHPadashPaianKhedmatVaZakhireMorkhasi = _CurrentMantaghe
                        ' The record ID chosen in Load is the key for _Update, so this step always
                        ' changes the row created or loaded there.
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbPrs = _Nserial_Prs
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi = _CurrentUser
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = _StateHokm._Pish
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Var_TypePadashPaianKhedmat
                        ' All twelve sum fields are flagged as updated here. This includes any
                        ' type whose row count was not exactly one, so those fields are sent with
                        ' their InfoTable defaults.
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumDayAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumDayOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumDayOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumMonthAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumMonthOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumMonthOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumYearAll_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumYearOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumYearOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Dim Access_TbHPadashPaianKhedmatVaZakhireMorkhasi As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess
                        ' The tabs switch only after a successful update. On failure, an error is
                        ' shown and the user stays on the first tab, with the final inputs and
                        ' label already changed above.
                        If Access_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update(Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi) Then
                            ' Hides the first tab and shows the second. It also makes BtnBefore
                            ' and the receive-order button visible, and relabels the reload button
                            ' for the orders table. BtnBefore_Click reverses these changes.
                            BtnBefore.Visible = True
                            TbpSanavat.TabVisible = False
                            TbpPadashPaianKhedmat.TabVisible = True
                            TbpPadashPaianKhedmat.Selected = True
                            BtnReceiveHokm1.Visible = Janus.Windows.UI.InheritableBoolean.True
                            BtnReload1.Text = "دریافت مجدد حکم از جدول حکم های دریافت شده"
                            ' The orders grid for this record is loaded now. The second step reads
                            ' its total row, so the grid has to be filled before the user clicks
                            ' BtnNext again.
                            _LoadData_Hokm(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, _Nserial_Prs)

                        Else
                            MsgBox("عدم امکان ثبت اطلاعات فرم", MsgBoxStyle.Critical, "")
                        End If
                    ElseIf TbMain.SelectedTab.Name = TbpPadashPaianKhedmat.Name Then
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbPrs = _Nserial_Prs
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = _StateHokm._Pish
                        ' The bank, account number, bonus amounts, final day counts and hours, and
                        ' the three coefficients are read straight from the second tab's controls.
                        ' Each one is flagged as updated.
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi = CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.SelectedValue
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = TxtZakhirMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = TxtPadashPaianKhedmat.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_PadashPaianKhedmat_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = TxtPadashPaianKhedmatFinal.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi = TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        ' The final year, month and day inputs were first filled by the first step
                        ' from the Misarel totals. Any changes the user made on the second tab are
                        ' what get saved.
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes


                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Type_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Var_TypePadashPaianKhedmat
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_Zarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_Zarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_Zarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        ' The orders grid's total row supplies four sums, one per column. They
                        ' follow the same four kinds used for the service totals: overall, by
                        ' rules, by software options and by Misarel.
                        Dim GrdRow_Hokm As Janus.Windows.GridEX.GridEXRow = GrdInfo_Hokm.GetTotalRow

                        ' A DBNull total, for example from a grid with no order rows, is stored as
                        ' 0.
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdRow_Hokm.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, GrdRow_Hokm.Cells("FiNew_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumHokm_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdRow_Hokm.Cells("Fi_Ghanon").Value), 0, GrdRow_Hokm.Cells("Fi_Ghanon").Value)
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumHokmOk_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes


                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdRow_Hokm.Cells("Fi_Options").Value), 0, GrdRow_Hokm.Cells("Fi_Options").Value)
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumHokmOk_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = IIf(IsDBNull(GrdRow_Hokm.Cells("Fi_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value), 0, GrdRow_Hokm.Cells("Fi_IsMisarel_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").Value)
                        Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update_SumHokmOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Updated._Yes

                        Dim Access_TbHPadashPaianKhedmatVaZakhireMorkhasi As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess
                        ' On success, a confirmation is shown and the form closes with
                        ' DialogResult.OK. On failure, an error is shown and the form stays open
                        ' on the second tab with its inputs kept.
                        If Access_TbHPadashPaianKhedmatVaZakhireMorkhasi._Update(Infoupdate_TbHPadashPaianKhedmatVaZakhireMorkhasi) = True Then
                            MsgBox("ثبت اطلاعات فرم پیش نویس با موفقیت انجام شد", MsgBoxStyle.Information, "")
                            Me.DialogResult = System.Windows.Forms.DialogResult.OK
                            Me.Close()

                        Else
                            MsgBox("عدم امکان ثبت اطلاعات فرم", MsgBoxStyle.Critical, "")
                        End If

                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Moves the wizard back one step. Nothing is saved, and values already saved by the first step
    ''' stay in the database.
    ''' </summary>
    Private Sub BtnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBefore.Click
        Select Case _Form_State
            Case _state._OK
                ' In _OK state, this button acts as Cancel and closes the form.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()

            Case _state._insert, _state._Edit
                ' The first tab is the first step, so there is nothing to go back to.
                If TbMain.SelectedTab.Name = TbpSanavat.Name Then
                    Exit Sub
                ElseIf TbMain.SelectedTab.Name = TbpPadashPaianKhedmat.Name Then
                    ' Undoes the tab switch made by BtnNext: the first tab is shown again, and the
                    ' receive-order button is hidden. Clicking BtnNext again re-saves the first
                    ' step and reloads the orders grid.
                    TbpPadashPaianKhedmat.TabVisible = False
                    TbpSanavat.TabVisible = True
                    TbpSanavat.Selected = True
                    BtnReceiveHokm1.Visible = Janus.Windows.UI.InheritableBoolean.False
                    ' Gives the reload button back its first-step label, which refers to service
                    ' history. BtnNext swaps this label when it moves to the second tab.
                    BtnReload1.Text = "دریافت مجدد سوابق خدمت از آخرین فرم دو 580"

                End If


        End Select
    End Sub

End Class
