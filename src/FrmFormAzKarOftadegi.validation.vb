' Checks the disability form's fields, shows the findings in an error dialog, and handles the
' form's load, save-on-close and confirm button. On load, a draft header record is inserted when
' the form has no record id yet, so later steps work against a stored id. The confirm button
' validates the form and then updates that record. The closing handler is skipped once the confirm
' button has closed the form; otherwise it asks whether to save, then inserts or updates, or on
' "No" may delete the record. Validation rows of type 2 block saving, while rows of type 1 are
' warnings the user can accept and continue past.
Partial Public Class FrmFormAzKarOftadegi
    Inherits System.Windows.Forms.Form

#Region "variable"

#End Region

    ''' <summary>
    ''' Collects one row per problem in a local table and returns whether the caller may go on
    ''' saving or closing. Every failed check sets the result to False. The final value is then
    ''' decided by the dialog step at the end: any type 2 row forces False, and warnings alone let
    ''' the user's choice in the dialog decide. If no row was added at all, the dialog is never
    ''' shown and True is returned.
    ''' </summary>
    Function _validation() As Boolean
        Dim FrmKhata As FrmKhata
        FrmKhata = New FrmKhata

        ' These grid columns are hidden before binding and again after binding further down.
        FrmKhata.Grdinfo.RootTable.Columns("Code").Visible = False
        FrmKhata.Grdinfo.RootTable.Columns("Name").Visible = False
        FrmKhata.Grdinfo.RootTable.Columns("Family").Visible = False
        FrmKhata.Grdinfo.RootTable.Columns("CMeli").Visible = False

        Dim _Row As DataRow
        Dim _Tbl As DataTable
        _Tbl = New DataTable
        ' Columns are added without a type, so they hold text. The Radif column is laid out in the
        ' dialog grid but no check here fills it.
        _Tbl.Columns.Add("Radif")
        _Tbl.Columns.Add("Msg")
        _Tbl.Columns.Add("Type")
        _Tbl.Columns.Add("Field")
        _Row = _Tbl.NewRow

        Dim _Rslt As Boolean = True


        ' Issue date and number are only required while the form state is _OK. The checks below
        ' run in every state.
        If _Form_State = ClsGlobal._state._OK Then

            ' An empty date is reported as missing; only a non-empty one is passed to
            ' Validate_Date. Each date field gets at most one row this way.
            If TxtDt.Text = String.Empty Then
                _Rslt = False
                _Row = _Tbl.NewRow
                _Row("Type") = 2
                _Row("Msg") = "تاریخ صدور نمی تواند فاقد مقدار باشد"
                _Row("Field") = "تاریخ صدور"
                _Tbl.Rows.Add(_Row)
                _Rslt = False
            ElseIf ClsGlobal.Validate_Date(TxtDt.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
                _Rslt = False
                _Row = _Tbl.NewRow
                _Row("Type") = 2
                _Row("Msg") = "تاریخ صدور فاقد اعتبار می باشد"
                _Row("Field") = "تاریخ صدور"
                _Tbl.Rows.Add(_Row)
                _Rslt = False
            End If

            If TxtSn.Text = String.Empty Then
                _Rslt = False
                _Row = _Tbl.NewRow
                _Row("Type") = 2
                _Row("Msg") = "شماره نمی تواند فاقد مقدار باشد"
                _Row("Field") = "جدول سوابق خدمت"
                _Tbl.Rows.Add(_Row)
                _Rslt = False
            End If
        End If

        If TxtDtBimari.Text = String.Empty Then
            _Rslt = False
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "تاریخ شروع بیماری نمی تواند فاقد مقدار باشد"
            _Row("Field") = "تاریخ شروع بیماری"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf ClsGlobal.Validate_Date(TxtDtBimari.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            _Rslt = False
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "تاریخ شروع بیماری فاقد اعتبار می باشد"
            _Row("Field") = "تاریخ شروع بیماری"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        ' Identity fields count as missing when they hold only whitespace, because of Trim.
        If TxtCmeli.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "کد ملی پرسنل را وارد نمایید"
            _Row("Field") = "کد ملی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtCode.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نام پرسنل را وارد نمایید"
            _Row("Field") = "نام"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtFamily.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نام خانوادگی پرسنل را وارد نمایید"
            _Row("Field") = "نام خانوادگی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtNFather.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نام پدر پرسنل را وارد نمایید"
            _Row("Field") = "نام پدر"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtShSh.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "شماره شناسنامه پرسنل را وارد نمایید"
            _Row("Field") = "شماره شناسنامه"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtMBorn.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "محل تولد پرسنل را وارد نمایید"
            _Row("Field") = "محل تولد"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtDtBorn.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "تاریخ تولد پرسنل را وارد نمایید"
            _Row("Field") = ""
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf ClsGlobal.Validate_Date(TxtDtBorn.Text.Trim, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            _Rslt = False
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "تاریخ تولد پرسنل فاقد اعتبار می باشد"
            _Row("Field") = "تاریخ تولد"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        ' One of the two marital radio buttons must be chosen. Married with zero children is only
        ' a type 1 warning, so the user can still continue.
        If Not RdoMotahel.Checked And Not RdoMojarrad.Checked Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "وضعیت تاهل را تعیین نمایید"
            _Row("Field") = ""
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf RdoMotahel.Checked And NumTedadOlad.Value = 0 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 1
            _Row("Msg") = "تعداد فرزند را بررسی نمایید"
            _Row("Field") = ""
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtAddress.Text.Trim = String.Empty Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "آدرس محل سکونت فعلی پرسنل را وارد نمایید"
            _Row("Field") = "آدرس محل سکونت فعلی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        ' A post counts as missing when nothing is selected or the selected value is Nothing or
        ' zero. A selected value that is not numeric gets its own "invalid" message. The IsNumeric
        ' test comes before the comparison with 0, so a non-numeric value never reaches the
        ' numeric compare.
        If CmbCodePost.SelectedIndex = -1 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "عنوان پست سازمانی پرسنل را وارد نمایید"
            _Row("Field") = "عنوان پست سازمانی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf IsNothing(CmbCodePost.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "عنوان پست سازمانی پرسنل را وارد نمایید"
            _Row("Field") = "عنوان پست سازمانی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf Not IsNumeric(CmbCodePost.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "عنوان پست سازمانی پرسنل نامعتبر می باشد"
            _Row("Field") = "عنوان پست سازمانی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf CmbCodePost.SelectedValue = 0 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "عنوان پست سازمانی پرسنل را وارد نمایید"
            _Row("Field") = "عنوان پست سازمانی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        ' Service length fails only when years, months and days are all zero; for example 0 years,
        ' 0 months and 5 days passes.
        If NumYear.Value = 0 And NumMonth.Value = 0 And NumDay.Value = 0 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "جمع سنوات خدمت پرسنل را وارد نمایید"
            _Row("Field") = "جمع سنوات خدمت"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If TxtHoghogh.Value = 0 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "میزان حقوق و فوق العاده های مندرج در آخرین حکم کارگزینی پرسنل را وارد نمایید"
            _Row("Field") = "میزان حقوق و فوق العاده "
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        If Not Rdo79.Checked And Not Rdo80.Checked Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "ماده مورد استفاده را تعیین نمایید"
            _Row("Field") = "ماده مورد استفاده"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        ' Same chain as the post combo, except that a selected value of 0 is allowed if
        ' TxtTypeBimari holds text. For example, value 0 with a text box of only spaces is
        ' reported as missing.
        If CmbTypeBimari.SelectedIndex = -1 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نوع بیماری منجر به از کار افتادگی پرسنل را وارد نمایید"
            _Row("Field") = "نوع بیماری منجر به از کار افتادگی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf IsNothing(CmbTypeBimari.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نوع بیماری منجر به از کار افتادگی پرسنل را وارد نمایید"
            _Row("Field") = "نوع بیماری منجر به از کار افتادگی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf Not IsNumeric(CmbTypeBimari.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نوع بیماری منجر به از کار افتادگی پرسنل نامعتبر می باشد"
            _Row("Field") = "نوع بیماری منجر به از کار افتادگی"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf CmbTypeBimari.SelectedValue = 0 Then
            If TxtTypeBimari.Text.Trim = String.Empty Then
                _Row = _Tbl.NewRow
                _Row("Type") = 2
                _Row("Msg") = "نوع بیماری منجر به از کار افتادگی پرسنل را وارد نمایید"
                _Row("Field") = "نوع بیماری منجر به از کار افتادگی"
                _Tbl.Rows.Add(_Row)
                _Rslt = False
            End If
        End If

        ' A value of 0 means the opinion is typed into TxtNazarShora, and that text box must not
        ' be blank.
        If CmbNazarShora.SelectedIndex = -1 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "متن نظریه کمیسیون یا شورای پزشکی استان پرسنل را وارد نمایید"
            _Row("Field") = "متن نظریه کمیسیون یا شورای پزشکی استان"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf IsNothing(CmbNazarShora.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "متن نظریه کمیسیون یا شورای پزشکی استان پرسنل را وارد نمایید"
            _Row("Field") = "متن نظریه کمیسیون یا شورای پزشکی استان"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf Not IsNumeric(CmbNazarShora.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "متن نظریه کمیسیون یا شورای پزشکی استان پرسنل نامعتبر می باشد"
            _Row("Field") = "متن نظریه کمیسیون یا شورای پزشکی استان"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf CmbNazarShora.SelectedValue = 0 Then
            If TxtNazarShora.Text.Trim = String.Empty Then
                _Row = _Tbl.NewRow
                _Row("Type") = 2
                _Row("Msg") = "متن نظریه کمیسیون یا شورای پزشکی استان پرسنل را وارد نمایید"
                _Row("Field") = "متن نظریه کمیسیون یا شورای پزشکی استان"
                _Tbl.Rows.Add(_Row)
                _Rslt = False
            End If
        End If

        ' Same rule for the workplace opinion: value 0 requires text in TxtNazarMahalKhedmat.
        If CmbNazarMahalKhedmat.SelectedIndex = -1 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند را وارد نمایید"
            _Row("Field") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf IsNothing(CmbNazarMahalKhedmat.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند را وارد نمایید"
            _Row("Field") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf Not IsNumeric(CmbNazarMahalKhedmat.SelectedValue) Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند نامعتبر می باشد"
            _Row("Field") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند"
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        ElseIf CmbNazarMahalKhedmat.SelectedValue = 0 Then
            If TxtNazarMahalKhedmat.Text.Trim = String.Empty Then
                _Row = _Tbl.NewRow
                _Row("Type") = 2
                _Row("Msg") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند را وارد نمایید"
                _Row("Field") = "نظریه واحد محل خدمت در مورد از کار افتادگی کارمند"
                _Tbl.Rows.Add(_Row)
                _Rslt = False
            End If
        End If

        ' Sick-leave days are required only when Rdo79 is chosen; with Rdo80 a zero value passes.
        If NumEstelagi.Value = 0 And Rdo79.Checked Then
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "جهت برخورداری ماده 79 مقدار مرخصی استعلاجی را وارد نمایید"
            _Row("Field") = ""
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If
        ' The two leave checks below add type 1 warnings only. They still set the result to False,
        ' but the dialog step below overrides that if the user presses continue.
        If NumEstehghaghi.Value = 0 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 1
            _Row("Msg") = "چنانچه کارمند از مرخصی استحقاقی جهت بیماری استفاده نموده است آن را وارد نمایید"
            _Row("Field") = ""
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If
        If NumBedonHoghogh.Value = 0 Then
            _Row = _Tbl.NewRow
            _Row("Type") = 1
            _Row("Msg") = "چنانچه کارمند از مرخصی بدون حقوق جهت بیماری استفاده نموده است آن را وارد نمایید"
            _Row("Field") = ""
            _Tbl.Rows.Add(_Row)
            _Rslt = False
        End If

        ' This checks only that the grid has a bound data source, not how many rows it holds.
        If IsNothing(GrdInfo_Hokm.DataSource) Then
            _Rslt = False
            _Row = _Tbl.NewRow
            _Row("Type") = 2
            _Row("Msg") = "جدول اطلاعات آخرین حکم نمی تواند فاقد ردیف باشد"
            _Row("Field") = "جدول اطلاعات آخرین حکم"
            _Tbl.Rows.Add(_Row)
        End If
        FrmKhata.StartPosition = FormStartPosition.CenterScreen

        ' Binding the table creates the grid columns, so the hiding and layout that follow must
        ' come after this line.
        FrmKhata.Grdinfo.DataSource = _Tbl
        FrmKhata.BtnCancel.Text = "بستن"
        FrmKhata.Grdinfo.RootTable.Columns("Code").Visible = False
        FrmKhata.Grdinfo.RootTable.Columns("Name").Visible = False
        FrmKhata.Grdinfo.RootTable.Columns("Family").Visible = False
        FrmKhata.Grdinfo.RootTable.Columns("CMeli").Visible = False

        ' Column set 0 is rebuilt as one line of four cells in the order Radif, Field, Msg, Type,
        ' each spanning two rows.
        FrmKhata.Grdinfo.RootTable.ColumnSets(0).Clear()
        FrmKhata.Grdinfo.RootTable.ColumnSets(0).ColumnCount = 4
        FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(FrmKhata.Grdinfo.RootTable.Columns("Radif"), 0, 0)
        FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(FrmKhata.Grdinfo.RootTable.Columns("Field"), 0, 1)
        FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(FrmKhata.Grdinfo.RootTable.Columns("Msg"), 0, 2)
        FrmKhata.Grdinfo.RootTable.ColumnSets(0).Add(FrmKhata.Grdinfo.RootTable.Columns("Type"), 0, 3)
        FrmKhata.Grdinfo.RootTable.Columns("Radif").RowSpan = 2
        FrmKhata.Grdinfo.RootTable.Columns("Msg").RowSpan = 2
        FrmKhata.Grdinfo.RootTable.Columns("Field").RowSpan = 2
        FrmKhata.Grdinfo.RootTable.Columns("Type").RowSpan = 2


        FrmKhata.Grdinfo.RootTable.Columns("Radif").Width = 200
        FrmKhata.Grdinfo.RootTable.Columns("Msg").Width = 1000
        FrmKhata.Grdinfo.RootTable.Columns("Field").Width = 200
        FrmKhata.Grdinfo.RootTable.Columns("Type").Width = 200


        ' The view is used only to count rows; the dialog itself shows the full table.
        Dim _DataView As DataView
        _DataView = New DataView
        _Tbl.TableName = "ObjTable"
        _DataView.Table = _Tbl

        ' The first pass counts blocking rows of type 2. If there are none, the filter is cleared
        ' to count warnings. For example, one row of type 1 alone opens a "warning" dialog whose
        ' continue button returns OK.
        _DataView.RowFilter = "Type=" & 2
        If _DataView.Count = 0 Then
            _DataView.RowFilter = String.Empty
            If _DataView.Count <> 0 Then
                FrmKhata.Text = "نمایش هشدار"
                FrmKhata.BtnContinue.DialogResult = Windows.Forms.DialogResult.OK
                ' The result comes from the user's choice: continue returns True, closing the
                ' dialog returns False.
                If FrmKhata.ShowDialog = Windows.Forms.DialogResult.OK Then
                    _Rslt = True
                Else
                    _Rslt = False
                End If
            End If
        Else
            ' Any blocking row hides the continue button, so the dialog can only be closed, and
            ' the method returns False whatever the user does.
            FrmKhata.BtnContinue.Visible = False
            FrmKhata.BtnCancel.Text = "بستن"
            _Rslt = False
            FrmKhata.ShowDialog()

        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is released here on
        ' every path.
        FrmKhata.Dispose()
        Return _Rslt

    End Function

    ''' <summary>
    ''' Prompts only when the window is closed some other way than through BtnNext, which sets
    ''' _Closed_Btn first. It also prompts only in insert or edit state, or when no record id exists
    ''' yet.
    ''' </summary>
    Private Sub FrmFormAzKarOftadegi_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If _Closed_Btn = False And (_Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit Or _Nserial_TbHFormAzKarOftadegi = -1) Then
            Dim _Rslt As Boolean
            Dim _Result As DialogResult
            _Result = MessageBox.Show("آیا مایل به ذخیره اطلاعات می باشید؟", "ذخیره", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)

            ' "Yes" saves without calling _validation. A record id of -1 means no row exists yet,
            ' so the record is inserted as a draft with status _Pish; otherwise the stored row is
            ' updated.
            If _Result = Windows.Forms.DialogResult.Yes Then
                Dim _info As New ClsTbHFormAzKarOftadegiData.InfoTable
                _info = _Fill_infoClsTbHFormAzKarOftadegiData(Me)
                If _Nserial_TbHFormAzKarOftadegi = -1 Then
                    _info._Status_TbHFormAzKarOftadegi = ClsGlobal._StateHokm._Pish
                    _Nserial_TbHFormAzKarOftadegi = New ClsTbHFormAzKarOftadegiAccess()._Insert(_info, ClsGlobal._TypeDataBase.None, "")
                    ' _Insert returns the new id, and -1 signals failure.
                    _Rslt = If(_Nserial_TbHFormAzKarOftadegi = -1, False, True)
                Else
                    _info._ID_TbHFormAzKarOftadegi = _Nserial_TbHFormAzKarOftadegi
                    _Rslt = New ClsTbHFormAzKarOftadegiAccess()._Update(_info)
                End If
                ' A failed save cancels the close, so the user stays on the form with their
                ' entries.
                If Not _Rslt Then
                    MsgBox("عدم امکان ثبت اطلاعات فرم", MsgBoxStyle.Critical, "")
                    e.Cancel = True
                End If

            ElseIf _Result = Windows.Forms.DialogResult.No Then
                ' "No" deletes the header and all its item rows only when both ids are set and the
                ' current one differs from _Nserial_TbHFormAzKarOftadegi_Old. When the two are
                ' equal, nothing is deleted.
                If _Nserial_TbHFormAzKarOftadegi <> -1 And _Nserial_TbHFormAzKarOftadegi_Old <> -1 And _Nserial_TbHFormAzKarOftadegi <> _Nserial_TbHFormAzKarOftadegi_Old Then
                    Call New ClsTbHFormAzKarOftadegiAccess()._Delete(_Nserial_TbHFormAzKarOftadegi)
                    Call New ClsTbItemHokmFormAzKarOftadegiAccess()._Delete_All_TbHFormAzKarOftadegi(_Nserial_TbHFormAzKarOftadegi)
                End If
            Else
                ' "Cancel" keeps the form open.
                e.Cancel = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' A draft header is inserted at once when no id exists, stamped with the personnel id, the
    ''' current date, status _Pish and _DtEjra. This gives _LoadData_Hokm and the later update a
    ''' real record id.
    ''' </summary>
    Private Sub FrmHFormAzKarOftadegi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _Nserial_TbHFormAzKarOftadegi = -1 Then
            Dim _InfoTbHFormAzKarOftadegi As New ClsTbHFormAzKarOftadegiData.InfoTable
            _InfoTbHFormAzKarOftadegi = _Fill_infoClsTbHFormAzKarOftadegiData(Me)
            _InfoTbHFormAzKarOftadegi._ID_TbPrs = _Nserial_Prs
            _InfoTbHFormAzKarOftadegi._DtRegister_TbHFormAzKarOftadegi = ClsGlobal._CurrentDate
            _InfoTbHFormAzKarOftadegi._Status_TbHFormAzKarOftadegi = ClsGlobal._StateHokm._Pish
            _InfoTbHFormAzKarOftadegi._DtEjra_TbHFormAzKarOftadegi = _DtEjra
            _Nserial_TbHFormAzKarOftadegi = New ClsTbHFormAzKarOftadegiAccess()._Insert(_InfoTbHFormAzKarOftadegi, ClsGlobal._TypeDataBase.None, "")

            ' If the insert fails, the form closes. The id is still -1 at this point, so the
            ' closing handler will prompt again.
            If _Nserial_TbHFormAzKarOftadegi = -1 Then
                MsgBox("خطا در فرم پیش نویس بدهی و كسور", MsgBoxStyle.Critical, "خطا")
                Me.Close()
                Exit Sub
            End If
        End If

        ' Runs for both new and existing records, always with the id that is now set. _Loaded_Form
        ' is raised only after this load has finished.
        _LoadData_Hokm(_Nserial_TbHFormAzKarOftadegi, _Nserial_Prs)
        _Loaded_Form = True
    End Sub
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        ' In the _OK state the button only validates and closes with OK; nothing is written to the
        ' database here.
        If _Form_State = ClsGlobal._state._OK Then
            If _validation() Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                _Closed_Btn = True
                Me.Close()
            End If
        ElseIf _Form_State = ClsGlobal._state._Edit Or _Form_State = ClsGlobal._state._insert Then
            ' Insert and edit states both call _Update, not _Insert, because Load has already
            ' created the row. The filled info is assumed to carry that row's id.
            If _validation() Then
                Dim _info As New ClsTbHFormAzKarOftadegiData.InfoTable
                _info = _Fill_infoClsTbHFormAzKarOftadegiData(Me)
                Dim _Rslt As Boolean
                Dim _ClsTbHFormAzKarOftadegiAccess As New ClsTbHFormAzKarOftadegiAccess()
                _Rslt = _ClsTbHFormAzKarOftadegiAccess._Update(_info)

                If _Rslt = True Then
                    MsgBox("ثبت اطلاعات فرم پیش نویس با موفقیت انجام شد", MsgBoxStyle.Information, "")
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    ' Setting _Closed_Btn before Close keeps the closing handler from asking
                    ' whether to save again.
                    _Closed_Btn = True
                    Me.Close()
                Else
                    ' When the update fails, the form stays open and _Closed_Btn stays False, so a
                    ' later close still asks whether to save.
                    MsgBox("عدم امکان ثبت اطلاعات فرم", MsgBoxStyle.Critical, "")
                End If

            End If
        End If

    End Sub
End Class
