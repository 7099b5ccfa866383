' Edits one detail record under the header in _Nserial_HBedehiKosor: type, rule, dates, a
' year/month/day span and certificate data, plus, for _Erfaghi_Estesnaii, a grid of dated day
' counts totalled in NumRoz. The public fields need values before _Intialize filters the combos
' and before Load sets _Form_Loaded and calls _ArrangeForm, which then runs again on each type
' change. Grid rows are checked in UpdatingCell, stored at once in RecordUpdated and reloaded by
' _LoadData_DBedehiKosor, so Cancel deletes them for a new record. The shared _Validation gathers
' errors and warnings and, for a standalone call, shows them in FrmKhata before OK saves.
Imports misarel.ClsGlobal
Public Class FrmInsertDBedehiKosor
    ''' <summary>
    ''' Set to True each time BtnCalc opens the period calculation dialog.
    ''' </summary>
    Dim _Calc As Boolean = False
    ''' <summary>
    ''' Upper date bound of the record: copied into TxtDtEnd for _Erfaghi_Estesnaii, used as the end
    ''' of the grid search and of NumRoz's range, and passed to _Validation. Several branches cut it
    ''' with Substring(0,4), (5,2) and (8,2), so once those branches run it must hold at least ten
    ''' characters laid out as year/month/day; with the empty default those Substring calls throw.
    ''' </summary>
    Public _DtEjra As String = String.Empty
    ''' <summary>
    ''' Key of the header the detail rows belong to. It is passed to the grid search and to
    ''' FrmCalcPeriod, and it is stored in every row saved from the grid. It stays -1 until it is
    ''' set.
    ''' </summary>
    Public _Nserial_HBedehiKosor As Int64 = -1
    ''' <summary>
    ''' Key of the detail record being edited; -1 marks a new one. _Fill_info copies it into the
    ''' info it returns, and Cancel removes saved grid rows only while it is still -1.
    ''' </summary>
    Public _Nserial_DBedehiKosor As Int64 = -1
    ''' <summary>
    ''' Passed on to FrmCalcPeriod.
    ''' </summary>
    Public _Nserial_prs As Int64 = -1
    ''' <summary>
    ''' Chooses the filter _Intialize applies to both combos; None leaves the choice to that
    ''' method's optional type argument.
    ''' </summary>
    Public _Var_TypeBedehiKosor As _TypeBedehiKosor = _TypeBedehiKosor.None
    ''' <summary>
    ''' Last type applied to the layout. Nothing here is the enum's zero value; Load falls back to
    ''' _HagholTadris for it, and the type combo's change handler overwrites it.
    ''' </summary>
    Public _Var_TypeGovahiBedehiKosor As _TypeGovahiBedehiKosor = Nothing
    ''' <summary>
    ''' When True, the date-based rule choice picks rule 4 instead of 3 for starts from year 1375
    ''' on, and _Validation adds a warning when _Last_Hokm is chosen for such a start.
    ''' </summary>
    Public _Is_Date_BedehiKosor_By_Pervios As Boolean = False
    ''' <summary>
    ''' Start bound for the grid search and the NumRoz range. _LoadData_DBedehiKosor overwrites it
    ''' with the first loaded row's start date when that date is not DBNull.
    ''' </summary>
    Public _DtStart As String = String.Empty
    ''' <summary>
    ''' Stays False until Load, so selection changes raised before then, such as those from binding
    ''' and preselecting in _Intialize, do not run _ArrangeForm on a form whose fields are only
    ''' partly set.
    ''' </summary>
    Public _Form_Loaded As Boolean = False
    ''' <summary>
    ''' Deletes the stored record behind every row now in the grid, sending -1 for rows whose key is
    ''' DBNull. The grid is not reloaded, so the rows stay on screen. OK calls it when rows exist
    ''' but another type is selected, and Cancel calls it to drop rows saved while a new record was
    ''' open.
    ''' </summary>
    Sub _Clear_Item_Estesnaei()

        For Each Grow As Janus.Windows.GridEX.GridEXRow In GrdInfo_Estesnaei.GetRows()
            Dim Delete As New ClsTbFiBedehiKosorAccess
            Delete._Delete(IIf(IsDBNull(Grow.Cells("ID_TbDBedehiKosor").Value), _
                               -1, Grow.Cells("ID_TbDBedehiKosor").Value))
        Next
    End Sub

    ''' <summary>
    ''' Switches the layout for a type and preselects the rule combo CmbFor_TypeBedehi. VB names
    ''' ignore case, so the parameter hides the field _Var_TypeGovahiBedehiKosor in this method, and
    ''' the field is neither read nor changed here. Comparing with Nothing compares with the enum's
    ''' zero value; that value disables every input and OK.
    ''' </summary>
    Sub _ArrangeForm(ByVal _Var_TypeGovahiBedehiKosor As _TypeGovahiBedehiKosor)
        If _Var_TypeGovahiBedehiKosor = Nothing Then
            TxtDtEnd.Enabled = False
            TxtDtStart.Enabled = False
            numSal.Enabled = False
            NumMah.Enabled = False
            NumRoz.Enabled = False
            CmbFor_TypeBedehi.Enabled = False
            BtnOk.Enabled = False
            GrdInfo_Estesnaei.Enabled = False
        Else
            CmbFor_TypeBedehi.Enabled = False
            BtnOk.Enabled = True
            ' Hidden for every type by default; only the _HagholTadris_22_5 case below shows it
            ' again.
            BtnCalc.Visible = False
            ' _Erfaghi_Estesnaii takes its dates from the fields and uses one day total summed
            ' from the grid. Year and month inputs are therefore hidden and every input group is
            ' disabled, and the days are entered per grid row.
            If _Var_TypeGovahiBedehiKosor = _TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then
                GrdInfo_Estesnaei.Enabled = True
                ' This is read before the grid's Visible flag is set at the end of this method, so
                ' it tells whether the grid is about to appear. The form grows by the grid's
                ' height only on that change, and only when the grid would not fit below the rule
                ' combo. Later calls made while the grid is already shown do not grow the form
                ' again.
                Dim Visible As Boolean = IIf(GrdInfo_Estesnaei.Visible = False, True, False)
                If Visible And CmbFor_TypeBedehi.Location.Y + GrdInfo_Estesnaei.Size.Height > Size.Height Then
                    Me.Size = New System.Drawing.Size(Me.Width, Me.Height + GrdInfo_Estesnaei.Height)
                End If
                CmbFor_TypeBedehi.SelectedValue = 3 'بر اساس حکم آخرین حکم قبل از اجرای مصوبه مجلس
                CmbFor_TypeBedehi.Enabled = False


                TxtDtEnd.Text = _DtEjra
                TxtDtEnd.Enabled = False

                TxtDtStart.Text = _DtStart
                TxtDtStart.Enabled = False


                ' Days-only entry: the range is widened, the box is made wider and placed against
                ' LblSal, and the month and year boxes are hidden. The loading call below resets
                ' Maximum from the date span.
                NumRoz.Maximum = 3000
                GrpPeriod.Text = "تعداد روز های ارفاقی استحقاقی"
                GrpGovahi.Enabled = False
                CmbFor_TypeBedehi.Enabled = False
                LblSal.Text = "مدت:"
                NumRoz.Size = New Size(96, 21)
                NumRoz.Location = New System.Drawing.Point(LblSal.Location.X - NumRoz.Width, NumRoz.Location.Y)
                NumRoz.Enabled = False

                NumMah.Enabled = False
                NumMah.Visible = False
                LblMah.Visible = False

                numSal.Enabled = False
                numSal.Visible = False


                LblRoz.Visible = False
                GrpGovahi.Enabled = False
                GrpPeriod.Enabled = False
                ' Loads the stored rows or seeds placeholder rows. When stored rows exist, NumRoz
                ' becomes the sum of their days. In both cases NumRoz.Maximum is reset from
                ' _DtStart and _DtEjra.
                _LoadData_DBedehiKosor(GrdInfo_Estesnaei, _Nserial_HBedehiKosor, _DtEjra, _DtStart)
            Else
                ' Every other type restores the year/month/day layout, caps days at 29, enables
                ' the date boxes and groups, and moves the day box back beside LblRoz.
                GrdInfo_Estesnaei.Enabled = True
                TxtDtEnd.Enabled = True
                TxtDtStart.Enabled = True
                LblSal.Text = "سال :"
                GrpPeriod.Text = "مدت قابل قبول"
                NumRoz.Maximum = 29
                NumRoz.Size = New Size(48, 21)
                NumRoz.Location = New System.Drawing.Point(LblRoz.Location.X - NumRoz.Width, NumRoz.Location.Y)
                NumRoz.Enabled = True

                NumMah.Enabled = True
                NumMah.Visible = True
                LblMah.Visible = True

                numSal.Enabled = True
                numSal.Visible = True

                numSal.Visible = True
                LblRoz.Visible = True

                GrpGovahi.Enabled = True
                GrpPeriod.Enabled = True
                ' Shrinks the form by the grid's height when the rule combo's top lies more than
                ' that height above the form's bottom edge. This reverses the growth made when the
                ' grid was shown.
                If CmbFor_TypeBedehi.Location.Y < Me.Size.Height - GrdInfo_Estesnaei.Size.Height Then
                    Me.Size = New System.Drawing.Size(Me.Width, Me.Height - GrdInfo_Estesnaei.Height)
                End If
            End If
            ' Preselects the rule combo for each type and sets whether the user may change it. The
            ' values 1, 2, 3 and 4 are Id_Domain values of the rule domain bound in _Intialize.
            Select Case _Var_TypeGovahiBedehiKosor
                Case _TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                    CmbFor_TypeBedehi.SelectedValue = 3 'بر اساس حکم آخرین حکم قبل از اجرای مصوبه مجلس
                    CmbFor_TypeBedehi.Enabled = False
                    ' For this type only the New command stays usable; Edit and Delete are
                    ' switched off.
                    btnNew.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
                    BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False

                    TxtDtStart.Text = _DtStart
                    TxtDtEnd.Text = _DtEjra
                    _LoadData_DBedehiKosor(GrdInfo_Estesnaei, _Nserial_HBedehiKosor, _DtEjra, _DtStart)

                    CmbTypeBedehi.Enabled = False
                Case _TypeGovahiBedehiKosor._HagholTadris_22_5
                    BtnCalc.Visible = True
                Case _TypeGovahiBedehiKosor._Nezam
                    ' VB's And binds tighter than Or, so each line is one alternative of "before
                    ' 1403/05/03". For example, 1403/05/02 gives year 1403, month 5 and day 2 < 3,
                    ' so rule 1 is chosen; 1403/05/03 falls to the ElseIf, which leaves the combo
                    ' as it was. Or does not short-circuit, so every Substring runs and _DtEjra
                    ' needs ten characters.
                    If CDbl(_DtEjra.Substring(0, 4)) < 1403 Or _
                       CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) < 5 Or _
                       CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) = 5 And CDbl(_DtEjra.Substring(8, 2)) < 3 Then
                        CmbFor_TypeBedehi.SelectedValue = 1 'بر اساس حکم اولین حکم قبل از اجرای مصوبه مجلس
                    ElseIf CDbl(_DtEjra.Substring(0, 4)) > 1403 Or _
                           CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) > 5 Or _
                           CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) = 5 And CDbl(_DtEjra.Substring(8, 2)) >= 3 Then
                    End If
                    CmbFor_TypeBedehi.Enabled = False
                Case _TypeGovahiBedehiKosor._Jebhe_27, _
                    _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_9_LastHokm, _
                    _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm, _
                    _TypeGovahiBedehiKosor._Erfaghi_Jebhe_27, _
                    _TypeGovahiBedehiKosor._BedoneHoghogh, _
                    _TypeGovahiBedehiKosor._Peimani_22_5, _
                    _TypeGovahiBedehiKosor._Esarat, _
                    _TypeGovahiBedehiKosor._Erfaghi_Esarat
                    CmbFor_TypeBedehi.SelectedValue = 3 'بر اساس حکم آخرین حکم قبل از اجرای مصوبه مجلس
                    CmbFor_TypeBedehi.Enabled = False
                Case _TypeGovahiBedehiKosor._HagholTadris, _
                _TypeGovahiBedehiKosor._Tahsil, _
                _TypeGovahiBedehiKosor._Gharardadi, _
                _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm, _
                    _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_9_FirstHokm, _
                    _TypeGovahiBedehiKosor._Jebhe
                    CmbFor_TypeBedehi.SelectedValue = 1 'بر اساس حکم اولین حکم قبل از اجرای مصوبه مجلس
                    CmbFor_TypeBedehi.Enabled = False
                ' Only _Change_Peimani gets rule 2; this case and Case Else are the ones that
                ' leave the combo open to the user.
                Case _TypeGovahiBedehiKosor._Change_Peimani
                    CmbFor_TypeBedehi.SelectedValue = 2 'بر اساس حکم آخرین حکم
                    CmbFor_TypeBedehi.Enabled = True
                ' The rule depends on the start date in TxtDtStart. A valid date before year 1375
                ' forces rule 1; otherwise _Is_Date_BedehiKosor_By_Pervios chooses between 4 and
                ' 3. An invalid or empty start leaves the combo unchanged, and
                ' TxtDtStart_Validated repeats this choice when a date is edited.
                Case _TypeGovahiBedehiKosor._Nehzat
                    If Validate_Date(TxtDtStart.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
                        If CInt(TxtDtStart.Text.Substring(0, 4)) < 1375 Then
                            CmbFor_TypeBedehi.SelectedValue = 1
                            CmbFor_TypeBedehi.Enabled = False
                        Else
                            If _Is_Date_BedehiKosor_By_Pervios Then
                                CmbFor_TypeBedehi.SelectedValue = 4 'بر اساس حکمی که آخرین حکم قبل از این حکم بوده است
                            Else
                                CmbFor_TypeBedehi.SelectedValue = 3 'اثر دادن آخرین حکم قبل از اجرای آخرین مصوبه مجلس در خصوص تامین مالی صندوق
                            End If
                        End If
                    End If
                Case Else
                    CmbFor_TypeBedehi.SelectedValue = 3  'اثر دادن آخرین حکم قبل از اجرای آخرین مصوبه مجلس در خصوص تامین مالی صندوق
                    CmbFor_TypeBedehi.Enabled = True
            End Select
            ' Shown only for _Erfaghi_Estesnaii. It is set last so that the size check above still
            ' sees the previous visibility.
            GrdInfo_Estesnaei.Visible = _Var_TypeGovahiBedehiKosor = _TypeGovahiBedehiKosor._Erfaghi_Estesnaii
        End If

    End Sub
    ''' <summary>
    ''' Binds the type combo and the rule combo to domain tables and narrows each with a RowFilter
    ''' chosen from _Var_TypeBedehiKosor, or, when that is None, from the optional argument. VB
    ''' names ignore case, so the argument hides the field of the same spelling, and that field is
    ''' left untouched. A combo whose filter leaves exactly one row becomes read-only with that row
    ''' selected.
    ''' </summary>
    Sub _Intialize(Optional ByVal _var_TypeGovahiBedehiKosor As _TypeGovahiBedehiKosor = Nothing)
        Dim dvTypeBedehiKosor As New DataView
        ' A ClsDomain is assigned as each view's table, and both combos use Id_Domain as value and
        ' Name_Domain as text.
        dvTypeBedehiKosor.Table = New ClsDomain(_Enum._TypeGovahiBedehiKosor, False)

        Dim dvCmbTypeBedehi As New DataView
        dvCmbTypeBedehi.Table = New ClsDomain(_Enum._Selected_Hokm_For_Bedehi, False)
        ' The rule combo is bound before its filter is set below; the DataView applies a later
        ' RowFilter to what the bound combo shows.
        CmbFor_TypeBedehi.DataSource = dvCmbTypeBedehi
        CmbFor_TypeBedehi.ValueMember = "Id_Domain"
        CmbFor_TypeBedehi.DisplayMember = "Name_Domain"

        Select Case _Var_TypeBedehiKosor
            Case _TypeBedehiKosor.Erfaghi_Estesnaii
                dvTypeBedehiKosor.RowFilter = "Id_Domain=" & _TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm
                ' Caps the day total at what Calc_Per_Bazneshastegi returns for the _DtStart to
                ' _DtEjra span, so both fields must be set before this runs.
                NumRoz.Maximum = Calc_Per_Bazneshastegi(_DtStart, _DtEjra, 0, 0, 0, False)
            Case _TypeBedehiKosor.Erfaghi_Esarat
                dvTypeBedehiKosor.RowFilter = "Id_Domain=" & 20
                dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm
            ' Allows _Nehzat plus the domain ids 18, 16, 17 and 15, and three rules. Neither combo
            ' ends with one row, so neither is locked by the single-row rule below.
            Case _TypeBedehiKosor.GhirRasmi_Nehzat_After_1402
                dvTypeBedehiKosor.RowFilter = "Id_Domain=" & _TypeGovahiBedehiKosor._Nehzat & _
                                                " or Id_Domain=" & 18 & _
                                                " or Id_Domain=" & 16 & _
                                                " or Id_Domain=" & 17 & _
                                                " or Id_Domain=" & 15

                dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm & _
                                                " or Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request & _
                                                " or Id_Domain=" & _Selected_Hokm_For_Bedehi._First

            Case _TypeBedehiKosor.Hagh_Tadris_ParehVaght
                dvTypeBedehiKosor.RowFilter = "Id_Domain=" & 11
                dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm
                CmbFor_TypeBedehi.Enabled = False
            Case _TypeBedehiKosor.Erfaghi_Razmande
                dvTypeBedehiKosor.RowFilter = "Id_Domain=" & 13
                dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm
                CmbFor_TypeBedehi.Enabled = False
            ' The type combo is left unfiltered here; only the rule combo is narrowed.
            Case _TypeBedehiKosor.GhirRasmi_Sarbazi_After_14030501
                dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm
            ' With no _Var_TypeBedehiKosor the optional argument decides. A zero argument leaves
            ' both views unfiltered. _Nezam narrows only the rule combo, comparing _DtEjra with
            ' 1403/05/03 as _ArrangeForm does. Any other non-zero type hides _Erfaghi_Estesnaii
            ' and the ids 13, 19 and 21 from the type list.
            Case _TypeBedehiKosor.None
                If _var_TypeGovahiBedehiKosor = _TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then
                    dvTypeBedehiKosor.RowFilter = "Id_Domain=" & _TypeGovahiBedehiKosor._Erfaghi_Estesnaii
                ElseIf _var_TypeGovahiBedehiKosor = _TypeGovahiBedehiKosor._Jebhe_27 Then
                    dvTypeBedehiKosor.RowFilter = "Id_Domain=" & 13
                ElseIf _var_TypeGovahiBedehiKosor = _TypeGovahiBedehiKosor._Nezam Then
                    If CDbl(_DtEjra.Substring(0, 4)) < 1403 Or _
                                 CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) < 5 Or _
                                 CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) = 5 And CDbl(_DtEjra.Substring(8, 2)) < 3 Then
                        dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._First
                    ElseIf CDbl(_DtEjra.Substring(0, 4)) > 1403 Or _
                           CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) > 5 Or _
                           CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) = 5 And CDbl(_DtEjra.Substring(8, 2)) >= 3 Then
                        dvCmbTypeBedehi.RowFilter = "Id_Domain=" & _Selected_Hokm_For_Bedehi._Last_Hokm 'اثر دادن آخرین حکم قبل از اجرای آخرین مصوبه مجلس در خصوص تامین مالی صندوق
                    End If
                ElseIf _var_TypeGovahiBedehiKosor <> Nothing Then
                    dvTypeBedehiKosor.RowFilter = "Id_Domain<>" & _TypeGovahiBedehiKosor._Erfaghi_Estesnaii & _
                                                    " and Id_Domain<>" & 13 & _
                                                    " and Id_Domain<>" & 19 & _
                                                    " and Id_Domain<>" & 21
                End If
        End Select
        CmbTypeBedehi.DataSource = dvTypeBedehiKosor
        CmbTypeBedehi.ValueMember = "Id_Domain"
        CmbTypeBedehi.DisplayMember = "Name_Domain"
        ' Exactly one remaining row makes the combo read-only and selects that row. While
        ' _Form_Loaded is still False, the resulting SelectedValueChanged does not rearrange the
        ' form.
        CmbTypeBedehi.ReadOnly = IIf(dvTypeBedehiKosor.Count = 1, True, False)
        If dvTypeBedehiKosor.Count = 1 Then
            CmbTypeBedehi.SelectedValue = CInt(dvTypeBedehiKosor(0)("Id_Domain"))
        End If

        CmbFor_TypeBedehi.ReadOnly = IIf(dvCmbTypeBedehi.Count = 1, True, False)
        If dvCmbTypeBedehi.Count = 1 Then
            CmbFor_TypeBedehi.SelectedValue = CInt(dvCmbTypeBedehi(0)("Id_Domain"))
        End If

        ' BtnCalc starts hidden, and _ArrangeForm shows it for _HagholTadris_22_5. On a local
        ' database it stays disabled even when shown.
        BtnCalc.Visible = False
        If _Current_DataBase = _TypeDataBase.Local Then
            BtnCalc.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Copies the form's current inputs into a new info record for _Validation. A DBNull selection
    ''' in either combo becomes 0, which _Validation reports as a missing type. Every _Update_ flag
    ''' is set to _Updated._Yes, so all columns are marked as changed.
    ''' </summary>
    Function _Fill_info() As ClsTbDBedehiKosorData.infoTable
        Dim _Var_info As New ClsTbDBedehiKosorData.infoTable
        _Var_info._Dt_Register = _CurrentDate
        _Var_info._Dt_Sodor_Govahi = TxtDtGovahi.Text
        _Var_info._DtEnd = TxtDtEnd.Text
        _Var_info._DtStart = TxtDtStart.Text
        _Var_info._For_TypeBedehi_TbDBedehiKosor = IIf(IsDBNull(CmbFor_TypeBedehi.SelectedValue), _
                                                  0, CmbFor_TypeBedehi.SelectedValue)
        _Var_info._ID_TbDBedehiKosor = _Nserial_DBedehiKosor
        _Var_info._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
        _Var_info._ID_TbUser = _CurrentUser

        _Var_info._mah_TbDBedehiKosor = NumMah.Value
        _Var_info._roz_TbDBedehiKosor = NumRoz.Value
        _Var_info._sal_TbDBedehiKosor = numSal.Value

        _Var_info._Sn_Govahi = TxtSnGovahi.Text
        _Var_info._Type = IIf(IsDBNull(CmbTypeBedehi.SelectedValue), _
                                                  0, CmbTypeBedehi.SelectedValue)
        _Var_info._Update_Dt_Register = _Updated._Yes
        _Var_info._Update_Dt_Sodor_Govahi = _Updated._Yes
        _Var_info._Update_DtEnd = _Updated._Yes
        _Var_info._Update_DtStart = _Updated._Yes
        _Var_info._Update_For_TypeBedehi_TbDBedehiKosor = _Updated._Yes
        _Var_info._Update_ID_Log_TbDBedehiKosor = _Updated._Yes
        _Var_info._Update_mah_TbDBedehiKosor = _Updated._Yes
        _Var_info._Update_roz_TbDBedehiKosor = _Updated._Yes
        _Var_info._Update_sal_TbDBedehiKosor = _Updated._Yes
        _Var_info._Update_Sharhe = _Updated._Yes
        _Var_info._Update_Sn_Govahi = _Updated._Yes
        _Var_info._Update_Type = _Updated._Yes

        Return _Var_info
    End Function
    ''' <summary>
    ''' Checks one info record and adds a row for each problem to an error table with columns Radif,
    ''' Field, Msg and Type. Type 2 is an error and 1 a warning, and any error makes the result
    ''' False. With _index at -1 it also shows the messages in FrmKhata and lets the user accept
    ''' warnings; with a row index it only reports and leaves display to the caller. _Var_DtEjra
    ''' defaults to empty, but the date checks cut it with Substring, so callers pass the real
    ''' value.
    ''' </summary>
    Shared Function _Validation(ByVal _Var_info As ClsTbDBedehiKosorData.infoTable, _
                               Optional ByVal _Var_Table As DataTable = Nothing, _
                               Optional ByVal _index As Integer = -1, _
                               Optional ByVal _Var_FrmInsertDBedehiKosor As FrmInsertDBedehiKosor = Nothing, _
                               Optional ByVal _Var_Err As ErrorProvider = Nothing, _
                               Optional ByVal _Var_Grdinfo As Janus.Windows.GridEX.GridEX = Nothing, _
                               Optional ByVal _Var_DtEjra As String = "") As Boolean

        ' A form is created when none is passed, only so that its label captions can name the
        ' failing field.
        If IsNothing(_Var_FrmInsertDBedehiKosor) Then _Var_FrmInsertDBedehiKosor = New FrmInsertDBedehiKosor
        ' Without a table from the caller, messages are collected in a local one, and the caller
        ' sees only the returned Boolean.
        If IsNothing(_Var_Table) Then
            _Var_Table = New DataTable("tberror")
            _Var_Table.Columns.Add("Radif")
            _Var_Table.Columns.Add("Field")
            _Var_Table.Columns.Add("Msg")
            _Var_Table.Columns.Add("Type")
        End If
        Dim bool As Boolean = True
        Dim ValidValue As ValidationResult = ValidationResult.Valid

        ' Types 19 and 21 skip every date check. All other types need a valid start, a valid end,
        ' a start not after the end, and an end no later than _Var_DtEjra.
        If _Var_info._Type <> 19 And _
           _Var_info._Type <> 21 Then

            ValidValue = Validate_Date(_Var_info._DtEnd, "", _TypeHokm_Bazneshastehi580._Shaghel)
            If ValidValue <> ValidationResult.Valid Then
                Dim Row As DataRow = _Var_Table.NewRow()
                ' Radif is 0 for a standalone check and the 1-based grid position otherwise. Field
                ' is the label's caption minus its last two characters.
                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtEnd.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtEnd.Text.Length - 2, 2)
                Row("Msg") = Get_Msg_Validation(ValidValue, "", "")
                Row("Type") = 2 'خطا
                _Var_Table.Rows.Add(Row)
                bool = False
            End If
            ValidValue = Validate_Date(_Var_info._DtStart, "", _TypeHokm_Bazneshastehi580._Shaghel)
            If ValidValue <> ValidationResult.Valid Then
                Dim Row As DataRow = _Var_Table.NewRow()
                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtStart.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtStart.Text.Length - 2, 2)
                Row("Msg") = Get_Msg_Validation(ValidValue, "", "")
                Row("Type") = 2 'خطا
                _Var_Table.Rows.Add(Row)
                bool = False
            End If
            ValidValue = Compare_Date(_Var_info._DtStart, _Var_info._DtEnd)
            If ValidValue <> ValidationResult.Valid Then
                Dim Row As DataRow = _Var_Table.NewRow()
                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtStart.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtStart.Text.Length - 2, 2)
                Row("Msg") = "تاریخ شروع " & Get_Msg_Validation(ValidValue, "", "") & " از تاریخ پایان باشد "
                Row("Type") = 2 'خطا
                _Var_Table.Rows.Add(Row)
                bool = False
            End If
            ' Runs only when the three date checks passed, so these Substring calls see valid
            ' dates. Each date becomes year*10000 + month*100 + day, so a single number comparison
            ' orders them. For example, 1403/05/04 gives 14030504, which is above 14030503 for an
            ' execution date of 1403/05/03 and raises the error.
            If bool Then
                If CDbl(_Var_info._DtEnd.Substring(0, 4)) * 10000 + CDbl(_Var_info._DtEnd.Substring(5, 2)) * 100 + CDbl(_Var_info._DtEnd.Substring(8, 2)) > CDbl(_Var_DtEjra.Substring(0, 4)) * 10000 + CDbl(_Var_DtEjra.Substring(5, 2)) * 100 + CDbl(_Var_DtEjra.Substring(8, 2)) Then
                    Dim Row As DataRow = _Var_Table.NewRow()
                    Row("Radif") = IIf(_index = -1, 0, _index + 1)
                    Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtStart.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtStart.Text.Length - 2, 2)
                    Row("Msg") = "تاریخ پایان به تاریخ " & _Var_info._DtEnd & " نباید بزرگ تر از تاریخ اجرای بدهی کسور به تاریخ " & _Var_DtEjra & " باشد "
                    Row("Type") = 2 'خطا
                    _Var_Table.Rows.Add(Row)
                    bool = False

                End If
            End If
        End If
        ' A type of 0, which _Fill_info produces from an empty type selection, is always an error.
        If _Var_info._Type = 0 Then
            Dim Row As DataRow = _Var_Table.NewRow()
            Row("Radif") = IIf(_index = -1, 0, _index + 1)
            Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtStart.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtStart.Text.Length - 2, 2)
            Row("Msg") = "نوع سابقه حتماً باید دارای مقدار باشد"
            Row("Type") = 2 'خطا
            _Var_Table.Rows.Add(Row)
            bool = False
        End If
        ' The type-specific checks run only when nothing has failed so far.
        If bool Then

            Select Case _Var_info._Type
                Case _TypeGovahiBedehiKosor._Nezam, _TypeGovahiBedehiKosor._Nehzat
                    ' For _Nezam and _Nehzat, at least one of year, month and day must be
                    ' non-zero.
                    If _Var_info._sal_TbDBedehiKosor = 0 And _Var_info._mah_TbDBedehiKosor = 0 And _Var_info._roz_TbDBedehiKosor = 0 Then
                        Dim Row As DataRow = _Var_Table.NewRow()
                        Row("Radif") = IIf(_index = -1, 0, _index + 1)
                        Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtStart.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtStart.Text.Length - 2, 2)
                        Row("Msg") = "مقادیر روز و ماه و سال نمی توانند همزمان صفر باشند"
                        Row("Type") = 2 'خطا
                        _Var_Table.Rows.Add(Row)
                        bool = False
                    End If
                    ' For _Nehzat, a span that starts before 1375 may not end after 1375/01/01.
                    ' For example, 1370/03/01 to 1376/01/01 fails on the year, 1370/03/01 to
                    ' 1375/02/10 fails on the month, and 1370/03/01 to 1375/01/01 passes; the rest
                    ' of the span has to go in a separate record.
                    If _Var_info._Type = _TypeGovahiBedehiKosor._Nehzat And CInt(_Var_info._DtStart.Substring(0, 4)) < 1375 And (CInt(_Var_info._DtEnd.Substring(0, 4)) > 1375 Or (CInt(_Var_info._DtEnd.Substring(0, 4)) = 1375 And (CInt(_Var_info._DtEnd.Substring(5, 2)) <> 1 Or CInt(_Var_info._DtEnd.Substring(8, 2)) <> 1))) Then
                        Dim Row As DataRow = _Var_Table.NewRow()
                        Row("Radif") = IIf(_index = -1, 0, _index + 1)
                        Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtStart.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtStart.Text.Length - 2, 2)
                        Row("Msg") = "با توجه به نحوه محاسبه بدهی کسور سابقه نهضت شما باید تاریخ پایان را 1375/01/01 ثبت نمایید" & vbNewLine.ToString & "فاصله 1375/01/01  تا " & _Var_info._DtEnd & " را باید در ردیف جداگانه دیگری ثبت نمایید"
                        Row("Type") = 2 'خطا
                        _Var_Table.Rows.Add(Row)
                        bool = False
                    End If
                    ' A missing rule is an error. Otherwise, while nothing has failed, the chosen
                    ' rule is matched against the type and dates.
                    If _Var_info._For_TypeBedehi_TbDBedehiKosor = 0 Then
                        Dim Row As DataRow = _Var_Table.NewRow()
                        Row("Radif") = IIf(_index = -1, 0, _index + 1)
                        Row("Field") = _Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Length - 2, 2)
                        Row("Msg") = "حتماً نوع حکم مبنای محاسبه بدهی کسور باید انتخاب شود"
                        Row("Type") = 2 'خطا
                        _Var_Table.Rows.Add(Row)
                        bool = False
                    ElseIf bool Then
                        ' For _Nehzat, a start year before 1375 needs rule _First, and a start
                        ' from 1375 on needs _Last_Hokm or _Last_Hokm_Berfore_Request. The third
                        ' branch is reached only when one of those two is chosen: with the passed
                        ' form's _Is_Date_BedehiKosor_By_Pervios set, a choice of _Last_Hokm adds
                        ' a Type 1 warning without clearing bool. A form created locally has the
                        ' flag False, so it never produces this warning.
                        If _Var_info._Type = _TypeGovahiBedehiKosor._Nehzat Then
                            If CDbl(_Var_info._DtStart.Substring(0, 4)) < 1375 And _
                               Not (_Var_info._For_TypeBedehi_TbDBedehiKosor = _Selected_Hokm_For_Bedehi._First) Then
                                Dim Row As DataRow = _Var_Table.NewRow()
                                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                                Row("Field") = _Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Length - 2, 2)
                                Row("Msg") = "حتماً نوع حکم مبنای محاسبه بدهی کسور " & GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi._First) & " انتخاب شود"
                                Row("Type") = 2 'خطا
                                _Var_Table.Rows.Add(Row)
                                bool = False
                            ElseIf (CDbl(_Var_info._DtStart.Substring(0, 4)) >= 1375 And _
                               Not (_Var_info._For_TypeBedehi_TbDBedehiKosor = _Selected_Hokm_For_Bedehi._Last_Hokm) And _
                               Not (_Var_info._For_TypeBedehi_TbDBedehiKosor = _Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request)) Then
                                Dim Row As DataRow = _Var_Table.NewRow()
                                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                                Row("Field") = _Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Length - 2, 2)
                                Row("Msg") = "حتماً نوع حکم مبنای محاسبه بدهی کسور " & GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi._Last_Hokm) & " یا " & GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request) & " انتخاب شود"
                                Row("Type") = 2 'خطا
                                _Var_Table.Rows.Add(Row)
                                bool = False
                            ElseIf CDbl(_Var_info._DtStart.Substring(0, 4)) >= 1375 And _Var_FrmInsertDBedehiKosor._Is_Date_BedehiKosor_By_Pervios And _
                               Not (_Var_info._For_TypeBedehi_TbDBedehiKosor = _Selected_Hokm_For_Bedehi._Last_Hokm_Berfore_Request) Then
                                Dim Row As DataRow = _Var_Table.NewRow()
                                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                                Row("Field") = _Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Length - 2, 2)
                                Row("Msg") = "نوع حکم مبنای محاسبه بدهی کسور می تواند بر حسب  " & GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi._Last_Hokm) & " انتخاب شود"
                                Row("Type") = 1 'هشدار
                                _Var_Table.Rows.Add(Row)
                            End If
                        ElseIf _Var_info._Type = _TypeGovahiBedehiKosor._Nezam Then
                            ' For _Nezam the rule depends on _Var_DtEjra, not on the record's own
                            ' dates. Before 1403/05/03 the rule must be _First, and from that day
                            ' on it must be _Last_Hokm, which matches what _Intialize offers.
                            If (CDbl(_Var_DtEjra.Substring(0, 4)) < 1403 Or _
                                 CDbl(_Var_DtEjra.Substring(0, 4)) = 1403 And CDbl(_Var_DtEjra.Substring(5, 2)) < 5 Or _
                                 CDbl(_Var_DtEjra.Substring(0, 4)) = 1403 And CDbl(_Var_DtEjra.Substring(5, 2)) = 5 And CDbl(_Var_DtEjra.Substring(8, 2)) < 3) And _
                           Not (_Var_info._For_TypeBedehi_TbDBedehiKosor = _Selected_Hokm_For_Bedehi._First) Then
                                Dim Row As DataRow = _Var_Table.NewRow()
                                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                                Row("Field") = _Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Length - 2, 2)
                                Row("Msg") = "حتماً نوع حکم مبنای محاسبه بدهی کسور " & GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi._First) & " انتخاب شود"
                                Row("Type") = 2 'خطا
                                _Var_Table.Rows.Add(Row)
                                bool = False
                            ElseIf (CDbl(_Var_DtEjra.Substring(0, 4)) > 1403 Or _
                           CDbl(_Var_DtEjra.Substring(0, 4)) = 1403 And CDbl(_Var_DtEjra.Substring(5, 2)) > 5 Or _
                           CDbl(_Var_DtEjra.Substring(0, 4)) = 1403 And CDbl(_Var_DtEjra.Substring(5, 2)) = 5 And CDbl(_Var_DtEjra.Substring(8, 2)) >= 3) And _
                           Not (_Var_info._For_TypeBedehi_TbDBedehiKosor = _Selected_Hokm_For_Bedehi._Last_Hokm) Then
                                Dim Row As DataRow = _Var_Table.NewRow()
                                Row("Radif") = IIf(_index = -1, 0, _index + 1)
                                Row("Field") = _Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblTypeBedehi.Text.Length - 2, 2)
                                Row("Msg") = "حتماً نوع حکم مبنای محاسبه بدهی کسور " & GetString_Selected_Hokm_For_Bedehi(_Selected_Hokm_For_Bedehi._Last_Hokm) & " انتخاب شود"
                                Row("Type") = 2 'خطا
                                _Var_Table.Rows.Add(Row)
                                bool = False
                            End If

                        End If
                    End If
                    ' The certificate date may be empty; only a date that is filled in but invalid
                    ' is an error. The certificate serial must not be blank.
                    ValidValue = Validate_Date(_Var_info._Dt_Sodor_Govahi, "", _TypeHokm_Bazneshastehi580._Shaghel)
                    If Not (ValidValue = ValidationResult.Valid) And Not (ValidValue = ValidationResult.IsNull) Then
                        Dim Row As DataRow = _Var_Table.NewRow()
                        Row("Radif") = IIf(_index = -1, 0, _index + 1)
                        Row("Field") = _Var_FrmInsertDBedehiKosor.LblDtGovahi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblDtGovahi.Text.Length - 2, 2)
                        Row("Msg") = Get_Msg_Validation(ValidValue, "", "")
                        Row("Type") = 2 'خطا
                        _Var_Table.Rows.Add(Row)
                        bool = False
                    End If
                    If _Var_info._Sn_Govahi.Trim() = String.Empty Then
                        Dim Row As DataRow = _Var_Table.NewRow()
                        Row("Radif") = IIf(_index = -1, 0, _index + 1)
                        Row("Field") = _Var_FrmInsertDBedehiKosor.LblSnGovahi.Text.Remove(_Var_FrmInsertDBedehiKosor.LblSnGovahi.Text.Length - 2, 2)
                        Row("Msg") = Get_Msg_Validation(ValidationResult.IsNull, "", "")
                        Row("Type") = 2 'خطا
                        _Var_Table.Rows.Add(Row)
                        bool = False
                    End If
                ' _Erfaghi_Estesnaii caps the days at 20 percent, rounded up, of what
                ' Calc_Per_Bazneshastegi returns for the span. For example, a result of 366 allows
                ' ceil(73.2) = 74 days, so 75 fails. Without a grid only the record itself is
                ' checked; with a grid every grid row is checked instead.
                Case _TypeGovahiBedehiKosor._Erfaghi_Estesnaii

                    If IsNothing(_Var_Grdinfo) Then
                        If bool Then
                            Dim Aval As Int32 = 0
                            Dim Mah As Int32 = 0
                            Dim Sal As Int32 = 0
                            Dim SalEblagh As Int32 = Calc_Per_Bazneshastegi(_Var_info._DtStart, _Var_info._DtEnd, Aval, Mah, Sal, False)
                            If _Var_info._roz_TbDBedehiKosor > Math.Ceiling(SalEblagh * 0.2) Then
                                If Not IsNothing(_Var_Table) Then
                                    Dim Row As DataRow = _Var_Table.NewRow()
                                    Row("Radif") = IIf(_index = -1, 0, _index + 1)
                                    Row("Field") = FrmInsertDBedehiKosor.LblDtEnd.Text.Remove(FrmInsertDBedehiKosor.LblDtEnd.Text.Length - 2, 2)
                                    Row("Msg") = " حداکثر مدت ارفاقی از " & _Var_info._DtStart & " تا " & _Var_info._DtEnd & " می تواند " & Math.Ceiling(SalEblagh * 0.2) & " باشد. "
                                    Row("Type") = 2 'خطا
                                    _Var_Table.Rows.Add(Row)
                                End If
                                bool = False
                            End If
                        End If
                    Else
                        ' Each grid row is validated with its own position, so its messages carry
                        ' a 1-based row number. bool turns false if any row fails, so an earlier
                        ' failure is kept when later rows pass.
                        For Each GR As Janus.Windows.GridEX.GridEXRow In _Var_Grdinfo.GetRows()
                            Dim ItemBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                            ' DBNull cells become -1, so the row can still be checked and its
                            ' problems reported.
                            ItemBedehiKosor._ID_TbDBedehiKosor = IIf(IsDBNull(GR.Cells("ID_TbDBedehiKosor").Value), -1, GR.Cells("ID_TbDBedehiKosor").Value)
                            ItemBedehiKosor._DtStart = IIf(IsDBNull(GR.Cells("DtStart").Value), -1, GR.Cells("DtStart").Value)
                            ItemBedehiKosor._DtEnd = IIf(IsDBNull(GR.Cells("DtEnd").Value), -1, GR.Cells("DtEnd").Value)
                            ItemBedehiKosor._roz_TbDBedehiKosor = IIf(IsDBNull(GR.Cells("roz_TbDBedehiKosor").Value), -1, GR.Cells("roz_TbDBedehiKosor").Value)
                            ItemBedehiKosor._ID_TbHBedehiKosor = IIf(IsDBNull(GR.Cells("ID_TbHBedehiKosor").Value), -1, GR.Cells("ID_TbHBedehiKosor").Value)
                            ItemBedehiKosor._Type = IIf(IsDBNull(GR.Cells("Type").Value), -1, GR.Cells("Type").Value)
                            ' The nested call gets no grid, so the row goes through the standalone
                            ' checks, and it gets a row index, so it shows no dialog. Its result
                            ' says whether the shared table holds any error so far. After one
                            ' failing row, later rows therefore also return False and skip the cap
                            ' check below.
                            Dim RowValid As Boolean = _Validation(ItemBedehiKosor, _Var_Table, GR.Position, _Var_FrmInsertDBedehiKosor, _Var_Err, Nothing, _Var_DtEjra)
                            If RowValid Then
                                Dim Aval As Int32 = 0
                                Dim Mah As Int32 = 0
                                Dim Sal As Int32 = 0
                                Dim SalEblagh As Int32 = Calc_Per_Bazneshastegi(ItemBedehiKosor._DtStart, ItemBedehiKosor._DtEnd, Aval, Mah, Sal, False)
                                If ItemBedehiKosor._roz_TbDBedehiKosor > Math.Ceiling(SalEblagh * 0.2) Then
                                    If Not IsNothing(_Var_Table) Then
                                        Dim Row As DataRow = _Var_Table.NewRow()
                                        Row("Radif") = GR.Position + 1
                                        Row("Field") = FrmInsertDBedehiKosor.LblDtEnd.Text.Remove(FrmInsertDBedehiKosor.LblDtEnd.Text.Length - 2, 2)
                                        Row("Msg") = " حداکثر مدت ارفاقی از " & ItemBedehiKosor._DtStart & " تا " & ItemBedehiKosor._DtEnd & " می تواند " & Math.Ceiling(SalEblagh * 0.2) & " باشد. "
                                        Row("Type") = 2 'خطا
                                        _Var_Table.Rows.Add(Row)
                                    End If
                                    RowValid = False
                                End If

                            End If
                            If Not RowValid Then bool = False

                        Next
                    End If
            End Select
        End If
        ' FrmKhata is created and disposed on every call, but it is shown only for a standalone
        ' call that produced messages; its Code, Name, Family and CMeli columns are hidden first.
        Dim _Var_frmKhata As New FrmKhata
        _Var_frmKhata.Grdinfo.RootTable.Columns("Code").Visible = False
        _Var_frmKhata.Grdinfo.RootTable.Columns("Name").Visible = False
        _Var_frmKhata.Grdinfo.RootTable.Columns("Family").Visible = False
        _Var_frmKhata.Grdinfo.RootTable.Columns("CMeli").Visible = False
        Dim Row_Select As Integer
        Dim dv As New DataView
        ' For a standalone call with messages, Continue is offered only when no error exists, and
        ' the dialog caption tells a warnings-only table apart from one that also has errors.
        If _Var_Table.Rows.Count > 0 And _index = -1 Then
            dv.Table = _Var_Table
            dv.RowFilter = "Type=" & "2"
            _Var_frmKhata.BtnContinue.Visible = IIf(dv.Count = 0, True, False)
            _Var_frmKhata.Text = IIf(dv.Count = 0, "نمایش هشدارها", "نمایش هشدارها و خطاها")
            _Var_frmKhata.Grdinfo.DataSource = _Var_Table
            _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Clear()
            If _index = -1 Then
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 3
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_Var_frmKhata.Grdinfo.RootTable.Columns("Field"), 0, 0)
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_Var_frmKhata.Grdinfo.RootTable.Columns("Msg"), 0, 1)
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_Var_frmKhata.Grdinfo.RootTable.Columns("Type"), 0, 2)
            Else
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 4
                _Var_frmKhata.Grdinfo.RootTable.Columns("Radif").RowSpan = 2
                _Var_frmKhata.Grdinfo.RootTable.Columns("Radif").Width = 200
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_Var_frmKhata.Grdinfo.RootTable.Columns("Radif"), 0, 0)
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_Var_frmKhata.Grdinfo.RootTable.Columns("Field"), 0, 1)
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_Var_frmKhata.Grdinfo.RootTable.Columns("Msg"), 0, 2)
                _Var_frmKhata.Grdinfo.RootTable.ColumnSets(0).Add(_Var_frmKhata.Grdinfo.RootTable.Columns("Type"), 0, 3)
            End If
            _Var_frmKhata.Grdinfo.RootTable.Columns("Field").RowSpan = 2
            _Var_frmKhata.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
            _Var_frmKhata.Grdinfo.RootTable.Columns("Type").RowSpan = 2
            _Var_frmKhata.Grdinfo.RootTable.Columns("Msg").Width = 1000
            _Var_frmKhata.Grdinfo.RootTable.Columns("Field").Width = 200
            _Var_frmKhata.Grdinfo.RootTable.Columns("Type").Width = 200
            ' dv still holds the Type 2 filter here. Without errors the dialog appears only if
            ' warnings exist, and any result other than Cancel accepts them and returns True. With
            ' errors the dialog shows only a close button and the result is False.
            If dv.Count = 0 Then
                dv.Table = _Var_Table
                dv.RowFilter = "Type=" & "1"
                If dv.Count Then
                    Row_Select = _Var_frmKhata.ShowDialog()
                    If Not Row_Select = Windows.Forms.DialogResult.Cancel Then
                        bool = True
                    Else
                        bool = False
                    End If
                End If

            ElseIf Not IsNothing(_Var_FrmInsertDBedehiKosor) Then
                _Var_frmKhata.BtnContinue.Visible = False
                _Var_frmKhata.BtnCancel.Text = "بستن"
                bool = False
                Row_Select = _Var_frmKhata.ShowDialog()
            End If
        ElseIf _Var_Table.Rows.Count > 0 Then
            ' For a call with a row index no dialog is shown. The result is whether the table has
            ' no Type 2 row, counting rows added by earlier calls that share the same table.
            dv.Table = _Var_Table
            dv.RowFilter = "Type=" & "2"
            bool = If(dv.Count = 0, True, False)
        End If
        _Var_frmKhata.Dispose()
        Return bool
    End Function
    ''' <summary>
    ''' Fills the grid with a header's detail rows within a date span. When none are stored, it
    ''' seeds three unsaved rows that split the span at 1388/01/01 and 1391/11/12, with keys -1, -2
    ''' and -3 so that saving treats them as inserts. When rows are stored, NumRoz becomes the sum
    ''' of their days.
    ''' </summary>
    Sub _LoadData_DBedehiKosor(ByRef _Var_Grdinfo_Detail As Janus.Windows.GridEX.GridEX, _
                               ByVal _var_serial As Int64, _
                                ByVal _Var_DtEjra As String, _
                                ByVal _Var_DtStart As String)

        Dim Fill As New ClsTbDBedehiKosor_EstesnaeiView.infoTable
        Fill._ID_TbHBedehiKosor = _var_serial


        Fill._End_Date = _Var_DtEjra
        Fill._Start_Date = _Var_DtStart
        Dim Search_View As New ClsTbDBedehiKosorAccess

        Dim Dt As ClsTbDBedehiKosor_EstesnaeiView = Search_View._SearchView_Estesnaei(Fill, Nothing)
        If Dt.Rows.Count = 0 Then
            Dim Row As DataRow = Dt.NewRow()
            ' An empty start becomes 0 and an empty end becomes 1499/01/01, so the first and last
            ' seeded rows always have both dates filled.
            Row("DtStart") = IIf(_Var_DtStart = String.Empty, 0, _Var_DtStart)
            Row("DtEnd") = "1388/01/01"
            Row("ID_TbDBedehiKosor") = -1
            Row("ID_TbHBedehiKosor") = -1
            Dt.Rows.Add(Row)

            Row = Dt.NewRow
            Row("DtStart") = "1388/01/01"
            Row("DtEnd") = "1391/11/12"
            Row("ID_TbDBedehiKosor") = -2
            Row("ID_TbHBedehiKosor") = -1
            Dt.Rows.Add(Row)

            Row = Dt.NewRow
            Row("DtStart") = "1391/11/12"
            Row("DtEnd") = IIf(_Var_DtEjra = String.Empty, "1499/01/01", _Var_DtEjra)
            Row("ID_TbDBedehiKosor") = -3
            Row("ID_TbHBedehiKosor") = -1
            Dt.Rows.Add(Row)
        Else
            ' NumRoz is rebuilt from zero so it matches the stored rows, and a DBNull day count
            ' adds 0. A NumericUpDown rejects a Value above its Maximum, so the running sum has to
            ' fit the range set at this point.
            NumRoz.Value = 0
            For Each Row As DataRow In Dt.Rows
                NumRoz.Value += CLng(IIf(IsDBNull(Row("roz_TbDBedehiKosor")), 0, Row("roz_TbDBedehiKosor")))
            Next
        End If


        _Var_Grdinfo_Detail.DataSource = Dt
        If Dt.Rows.Count Then
            ' The first row's start date becomes the new _DtStart, keeping the old value when that
            ' date is DBNull, and the day cap is recomputed for _DtStart to _DtEjra.
            _DtStart = IIf(IsDBNull(Dt.Rows(0)("DtStart")), _DtStart, Dt.Rows(0)("DtStart"))
            NumRoz.Maximum = Calc_Per_Bazneshastegi(_DtStart, _DtEjra, 0, 0, 0, False)
        End If

    End Sub

    ''' <summary>
    ''' Runs after either date box is validated. It first picks the rule again when the type combo
    ''' holds 3, using the same start-year rule as the _Nehzat case in _ArrangeForm. Then, if both
    ''' dates are valid, in order and at least one box is enabled, it fills year, month and day from
    ''' the span.
    ''' </summary>
    Private Sub TxtDtStart_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDtStart.Validated, TxtDtEnd.Validated

        Dim ValidValue As ValidationResult = ValidationResult.Valid
        If Validate_Date(TxtDtStart.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid AndAlso Not IsNothing(CmbTypeBedehi.SelectedValue) AndAlso CmbTypeBedehi.SelectedValue = 3 Then

            ' A start year before 1375 selects rule 1; a later start selects 4 or 3 depending on
            ' _Is_Date_BedehiKosor_By_Pervios.
            If CDbl(TxtDtStart.Text.Substring(0, 4)) < 1375 Then
                CmbFor_TypeBedehi.SelectedValue = 1
            Else
                If _Is_Date_BedehiKosor_By_Pervios Then
                    CmbFor_TypeBedehi.SelectedValue = 4 'بر اساس حکمی که آخرین حکم قبل از این حکم بوده است
                Else
                    CmbFor_TypeBedehi.SelectedValue = 3 'اثر دادن آخرین حکم قبل از اجرای آخرین مصوبه مجلس در خصوص تامین مالی صندوق
                End If
            End If
        End If
        ' And evaluates every operand, so both Validate_Date calls always run, while AndAlso skips
        ' Compare_Date when an earlier part is False. When both boxes are disabled, as in the
        ' _Erfaghi_Estesnaii layout, the spin boxes are left alone.
        If Validate_Date(TxtDtStart.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And _
          Validate_Date(TxtDtEnd.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And _
           (TxtDtStart.Enabled Or TxtDtEnd.Enabled) AndAlso _
             Compare_Date(TxtDtStart.Text, TxtDtEnd.Text) = ValidationResult.Valid Then

            ' The date parts are cut at fixed positions and converted to Integer implicitly, which
            ' is why this runs only after both dates have passed validation.
            Dim Sal_Start As Integer = TxtDtStart.Text.Substring(0, 4)
            Dim Mah_Start As Integer = TxtDtStart.Text.Substring(5, 2)
            Dim Roz_Start As Integer = TxtDtStart.Text.Substring(8, 2)
            Dim Sal_End As Integer = TxtDtEnd.Text.Substring(0, 4)
            Dim Mah_End As Integer = TxtDtEnd.Text.Substring(5, 2)
            Dim Roz_End As Integer = TxtDtEnd.Text.Substring(8, 2)

            ' After this call the year, month and day are read back from the _End variables, and
            ' those values fill the spin boxes.
            _Subract_Sabeghe_Bazneshastegi(Sal_End, Mah_End, Roz_End, Sal_Start, Mah_Start, Roz_Start, False)

            ' Each part is capped at its spin box's Maximum with a message, because a
            ' NumericUpDown rejects a larger Value. With the 29-day cap of the normal layout, 35
            ' days would be shown as 29.
            If Sal_End > numSal.Maximum Then
                numSal.Value = numSal.Maximum
                MsgBox("مقدار سال بیش از حد مجاز است", MsgBoxStyle.Critical, "")
            Else
                numSal.Value = Sal_End
            End If

            If Mah_End > NumMah.Maximum Then
                NumMah.Value = NumMah.Maximum
                MsgBox("مقدار ماه بیش از حد مجاز است", MsgBoxStyle.Critical, "")
            Else
                NumMah.Value = Mah_End
            End If

            If Roz_End > NumRoz.Maximum Then
                NumRoz.Value = NumRoz.Maximum
                MsgBox("مقدار روز بیش از حد مجاز است", MsgBoxStyle.Critical, "")
            Else
                NumRoz.Value = Roz_End
            End If


        End If
    End Sub

    ''' <summary>
    ''' Ignored until Load; after that each new type rearranges the form. _ArrangeForm receives the
    ''' value as an argument, so storing it in the field afterwards does not change the layout.
    ''' </summary>
    Private Sub CmbTypeBedehi_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTypeBedehi.SelectedValueChanged
        If _Form_Loaded Then
            _ArrangeForm(CmbTypeBedehi.SelectedValue)
            _Var_TypeGovahiBedehiKosor = CmbTypeBedehi.SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' Opens FrmCalcPeriod for the header and person. On OK it copies one of the dialog's two
    ''' year/month/day result sets into the spin boxes: the Eblagh set when RdoEblagh is checked,
    ''' otherwise the Hesab set. CInt throws on non-numeric text, and each value must fit its spin
    ''' box's range.
    ''' </summary>
    Private Sub BtnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCalc.Click
        _Calc = True
        Dim frm As New FrmCalcPeriod
        frm._Nserial_HBedehiKosor = _Nserial_HBedehiKosor
        frm._Nserial_prs = _Nserial_prs
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If frm.RdoEblagh.Checked Then
                numSal.Value = CInt(frm.TxtSalEblagh.Text)
                NumMah.Value = CInt(frm.TxtMahEblagh.Text)
                NumRoz.Value = CInt(frm.TxtRozEblagh.Text)

            Else
                numSal.Value = CInt(frm.TxtSalHesab.Text)
                NumMah.Value = CInt(frm.TxtMahHesab.Text)
                NumRoz.Value = CInt(frm.TxtRozHesab.Text)

            End If
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Runs after the grid removes records. The current row's stored record is deleted, and on
    ''' success the grid is reloaded from storage, which also recomputes NumRoz while stored rows
    ''' remain. A DBNull key means nothing is stored, so nothing is deleted.
    ''' </summary>
    Private Sub GrdInfo_Estesnaei_RecordsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo_Estesnaei.RecordsDeleted
        If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
            Dim Model As New ClsTbDBedehiKosorAccess
            If Model._Delete(GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
                _LoadData_DBedehiKosor(GrdInfo_Estesnaei, _Nserial_HBedehiKosor, _DtEjra, _DtStart)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks a grid edit before the cell takes it. The guards require a current record row and the
    ''' grid as the active control, so values set while focus is elsewhere are not checked. Every
    ''' refusal sets e.Cancel and puts e.InitialValue back into e.Value.
    ''' </summary>
    Private Sub GrdInfo_Estesnaei_UpdatingCell(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.UpdatingCellEventArgs) Handles GrdInfo_Estesnaei.UpdatingCell
        If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow) And Not IsNothing(GrdInfo_Estesnaei.CurrentRow) And Me.ActiveControl.Name = GrdInfo_Estesnaei.Name AndAlso GrdInfo_Estesnaei.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            ' Keeps the split dates of the three seeded rows joined: row 0's end and row 1's start
            ' hold 1388/01/01, and row 1's end and row 2's start hold 1391/11/12. For example,
            ' changing row 1's DtStart from 1388/01/01 to 1388/02/01 is refused. Cells holding
            ' other values can be edited freely.
            If (e.Column.Key = "DtStart" Or e.Column.Key = "DtEnd") AndAlso _
               ((e.Column.Key = "DtStart" And ((GrdInfo_Estesnaei.CurrentRow.Position = 1 And e.InitialValue = "1388/01/01" And e.Value <> "1388/01/01") Or _
                                               (GrdInfo_Estesnaei.CurrentRow.Position = 2 And e.InitialValue = "1391/11/12" And e.Value <> "1391/11/12"))) Or _
                (e.Column.Key = "DtEnd" And ((GrdInfo_Estesnaei.CurrentRow.Position = 0 And e.InitialValue = "1388/01/01" And e.Value <> "1388/01/01") Or _
                                             (GrdInfo_Estesnaei.CurrentRow.Position = 1 And e.InitialValue = "1391/11/12" And e.Value <> "1391/11/12")))) Then

                MsgBox(GrdInfo_Estesnaei.RootTable.Columns(e.Column.Key).Caption & " این ردیف قابل ویرایش نمی باشد", MsgBoxStyle.Critical, "خطا")
                e.Cancel = True
                e.Value = e.InitialValue
                Exit Sub
            End If
            ' The record to check is built from the row's cells and the two combos. Below, the
            ' edited column takes e.Value, so the new value is the one validated.
            Dim infoItem As New ClsTbDBedehiKosorData.infoTable
            infoItem._Type = CmbTypeBedehi.SelectedValue
            infoItem._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
            If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("DtStart").Value) Then infoItem._DtStart = GrdInfo_Estesnaei.CurrentRow.Cells("DtStart").Value
            If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("DtEnd").Value) Then infoItem._DtEnd = GrdInfo_Estesnaei.CurrentRow.Cells("DtEnd").Value
            If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then infoItem._ID_TbDBedehiKosor = GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value
            If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("roz_TbDBedehiKosor").Value) Then infoItem._roz_TbDBedehiKosor = GrdInfo_Estesnaei.CurrentRow.Cells("roz_TbDBedehiKosor").Value
            If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then infoItem._ID_TbDBedehiKosor = GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value
            infoItem._Type = CmbTypeBedehi.SelectedValue
            infoItem._For_TypeBedehi_TbDBedehiKosor = CmbFor_TypeBedehi.SelectedValue

            If e.Column.Key = "DtStart" Then
                Dim Valid As ValidationResult = Validate_Date(e.Value, "", _TypeHokm_Bazneshastehi580._Shaghel)
                If Not Valid = ValidationResult.Valid Then
                    MsgBox("مقدار تاریخ شروع نامعتبر می باشد", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                    e.Value = e.InitialValue
                Else
                    infoItem._DtStart = CStr(e.Value)
                End If
            ElseIf e.Column.Key = "DtEnd" Then
                Dim Valid As ValidationResult = Validate_Date(e.Value, "", _TypeHokm_Bazneshastehi580._Shaghel)
                If Not Valid = ValidationResult.Valid Then
                    MsgBox("مقدار تاریخ پایان نامعتبر می باشد", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                    e.Value = e.InitialValue
                Else
                    infoItem._DtEnd = CStr(e.Value)
                End If

            ElseIf e.Column.Key = "roz_TbDBedehiKosor" Then
                ' Day counts must be numeric; text is refused before the total in NumRoz is
                ' touched.
                If Not IsNumeric(e.Value) Then

                    MsgBox("مقدار مدت ، باید مقداری عددی باشد", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                    e.Value = e.InitialValue
                Else
                    infoItem._roz_TbDBedehiKosor = e.Value

                    ' NumRoz holds the total of all rows, so it changes by this row's difference:
                    ' a total of 40, an old value of 10 and a new value of 25 give 55. A result at
                    ' or above Maximum is set to Maximum instead, and a DBNull old value counts as
                    ' 0.
                    Dim RozInitial As Object = IIf(IsDBNull(e.InitialValue), 0, e.InitialValue)
                    If (NumRoz.Value - RozInitial + e.Value) < NumRoz.Maximum Then

                        NumRoz.Value = NumRoz.Value - RozInitial + e.Value
                    Else
                        NumRoz.Value = NumRoz.Maximum
                    End If
                End If
            End If

            Dim _Var_frmKhata As New FrmKhata
            Dim _Var_Table As New DataTable("tberror")
            _Var_Table.Columns.Add("Radif")
            _Var_Table.Columns.Add("Field")
            _Var_Table.Columns.Add("Msg")
            _Var_Table.Columns.Add("Type")
            ' An edit refused above ends here without running _Validation.
            If e.Cancel Then
                _Var_frmKhata.Dispose()
                Exit Sub
            End If
            ' Passing the row's position as the index makes _Validation report without its own
            ' dialog, so the messages are shown here. With errors the dialog always appears and
            ' the edit is cancelled. With only warnings it appears with Continue, and any result
            ' other than OK cancels the edit.
            If Not _Validation(infoItem, _Var_Table, GrdInfo_Estesnaei.CurrentRow.Position, Me, Nothing, Nothing, _DtEjra) Then
                If Not e.Cancel Then
                    Dim dv As New DataView
                    dv.Table = _Var_Table
                    _Var_frmKhata.Grdinfo.DataSource = _Var_Table
                    dv.RowFilter = "Type=" & "2"
                    _Var_frmKhata.BtnContinue.Visible = If(dv.Count = 0, True, False)
                    If _Var_frmKhata.BtnContinue.Visible Then
                        dv.RowFilter = "Type=" & "1"
                        _Var_frmKhata.BtnContinue.Visible = If(dv.Count = 0, False, True)
                        If _Var_frmKhata.BtnContinue.Visible Then
                            If _Var_frmKhata.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                                e.Cancel = True
                                e.Value = e.InitialValue
                            End If
                        End If
                    Else
                        _Var_frmKhata.ShowDialog()
                        e.Cancel = True
                        e.Value = e.InitialValue
                    End If


                End If
            End If
            _Var_frmKhata.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Saves a committed grid row at once. The row is rebuilt from its cells and validated quietly
    ''' with a fresh table. It is then inserted when its key is 0 or less, as for the seeded -1, -2
    ''' and -3 rows, and updated otherwise. The reload afterwards brings back the stored keys and
    ''' the day total; a failed check leaves the row unsaved.
    ''' </summary>
    Private Sub GrdInfo_Estesnaei_RecordUpdated(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfo_Estesnaei.RecordUpdated
        Dim infoItem As New ClsTbDBedehiKosorData.infoTable
        infoItem._Type = CmbTypeBedehi.SelectedValue
        infoItem._For_TypeBedehi_TbDBedehiKosor = CmbFor_TypeBedehi.SelectedValue
        infoItem._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
        If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("DtStart").Value) Then infoItem._DtStart = GrdInfo_Estesnaei.CurrentRow.Cells("DtStart").Value
        If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("DtEnd").Value) Then infoItem._DtEnd = GrdInfo_Estesnaei.CurrentRow.Cells("DtEnd").Value
        If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then infoItem._ID_TbDBedehiKosor = GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value
        If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("roz_TbDBedehiKosor").Value) Then infoItem._roz_TbDBedehiKosor = GrdInfo_Estesnaei.CurrentRow.Cells("roz_TbDBedehiKosor").Value
        If Not _Validation(infoItem, , GrdInfo_Estesnaei.CurrentRow.Position, Me, Nothing, Nothing, _DtEjra) Then
            Exit Sub
        End If
        If infoItem._ID_TbDBedehiKosor <= 0 Then
            Dim Insert As New ClsTbDBedehiKosorAccess
            Insert._Insert(infoItem, _TypeDataBase.None, "")
        Else
            Dim Update As New ClsTbDBedehiKosorAccess
            Update._Update(infoItem)
        End If
        _LoadData_DBedehiKosor(GrdInfo_Estesnaei, _Nserial_HBedehiKosor, _DtEjra, _DtStart)

    End Sub

    ''' <summary>
    ''' Deletes the stored record behind the current record row and reloads the grid when the delete
    ''' succeeds. A DBNull key or a row that is not a record does nothing.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow) And Not IsNothing(GrdInfo_Estesnaei.CurrentRow) AndAlso GrdInfo_Estesnaei.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            If Not IsDBNull(GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
                Dim Model As New ClsTbDBedehiKosorAccess
                If Model._Delete(GrdInfo_Estesnaei.CurrentRow.Cells("ID_TbDBedehiKosor").Value) Then
                    _LoadData_DBedehiKosor(GrdInfo_Estesnaei, _Nserial_HBedehiKosor, _DtEjra, _DtStart)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the form's inputs as a standalone call, so problems appear in FrmKhata and
    ''' accepted warnings count as valid. On success, grid rows are either removed from storage,
    ''' when rows exist but another type is selected, or each one is saved, and then the form closes
    ''' with OK.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation(_Fill_info, , , Me, Err, , _DtEjra) Then
            ' Not binds looser than =, so each test reads "the grid is not empty".
            If Not GrdInfo_Estesnaei.RecordCount = 0 And CmbTypeBedehi.SelectedValue <> _TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then
                _Clear_Item_Estesnaei()
            ElseIf Not GrdInfo_Estesnaei.RecordCount = 0 And CmbTypeBedehi.SelectedValue = _TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then
                ' Each row is saved again with the current combos' type and rule, so rows already
                ' written by RecordUpdated are updated to the final selection.
                For Each GrItem As Janus.Windows.GridEX.GridEXRow In GrdInfo_Estesnaei.GetRows()
                    Dim infoItem As New ClsTbDBedehiKosorData.infoTable
                    infoItem._Type = CmbTypeBedehi.SelectedValue
                    infoItem._For_TypeBedehi_TbDBedehiKosor = CmbFor_TypeBedehi.SelectedValue
                    infoItem._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                    If Not IsDBNull(GrItem.Cells("DtStart").Value) Then infoItem._DtStart = GrItem.Cells("DtStart").Value
                    If Not IsDBNull(GrItem.Cells("DtEnd").Value) Then infoItem._DtEnd = GrItem.Cells("DtEnd").Value
                    If Not IsDBNull(GrItem.Cells("ID_TbDBedehiKosor").Value) Then infoItem._ID_TbDBedehiKosor = GrItem.Cells("ID_TbDBedehiKosor").Value
                    If Not IsDBNull(GrItem.Cells("roz_TbDBedehiKosor").Value) Then infoItem._roz_TbDBedehiKosor = GrItem.Cells("roz_TbDBedehiKosor").Value
                    ' Rows with ID 0 or less are inserted; every other ID goes to update.
                    If infoItem._ID_TbDBedehiKosor <= 0 Then
                        Dim Insert As New ClsTbDBedehiKosorAccess
                        Insert._Insert(infoItem, _TypeDataBase.None, "")
                    Else
                        Dim Update As New ClsTbDBedehiKosorAccess
                        Update._Update(infoItem)
                    End If
                Next
            End If
            ' Setting DialogResult before Close makes ShowDialog return OK to the caller.
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Grid rows are written to storage as soon as they are committed, so cancelling a new
    ''' _Erfaghi_Estesnaii record deletes them again. An existing record, whose key is not -1, keeps
    ''' its rows.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        If Not IsNothing(CmbTypeBedehi.SelectedValue) And _Nserial_DBedehiKosor = -1 AndAlso CmbTypeBedehi.SelectedValue = _TypeGovahiBedehiKosor._Erfaghi_Estesnaii Then
            _Clear_Item_Estesnaei()

        End If
    End Sub


    ''' <summary>
    ''' Turns on the type-change handler, then lays out the form for the stored type. A zero type
    ''' falls back to _HagholTadris, whose layout keeps the year/month/day inputs.
    ''' </summary>
    Private Sub FrmInsertDBedehiKosor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _Form_Loaded = True
        _ArrangeForm(IIf(CInt(_Var_TypeGovahiBedehiKosor) = Nothing, _TypeGovahiBedehiKosor._HagholTadris, _Var_TypeGovahiBedehiKosor))

    End Sub
End Class
