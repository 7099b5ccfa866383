Imports System.Data
Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 0 when there are no service records and -1 when the records need separate forms,
    ''' with the reason in _str_msg. Otherwise it returns 9 or 22.5 as the calculation basis. The
    ''' ruling to use, first, last or change, is returned through _var_Type_Hokm.
    ''' </summary>
    Public Function _Fi_Type(ByVal _Var_ClsTbDBedehiKosorData As ClsTbDBedehiKosorData, ByRef _var_Type_Hokm As _Selected_Hokm_For_Bedehi, _
                            ByRef _str_msg As String) As Double

        ' بازگشتی : در صورت صدور یک یا چند حکم از روی جدول سوابق غیر رسمی ، بر اساس شرایط جاری 
        '   زیر رقم به عنوان مبنای محاسبه ی فی برگردانده می شود
        'شرایط
        ' 1-شامل سوابق نظام وظیفه باشد     : فی را به عنوان مبنای محاسبه در نظر می گیریم
        ' 2-اضافه و خسارت                      : فی را به عنوان مبنای محاسبه در نظر می گیریم
        ' 3-ذیل 3 سال به احکام گذشته         : کسور را به عنوان مبنای محاسبه در نظر می گیریم
        ' 4-استثنائاً تسویه تامین اجتماعی کارمندان
        '-   فی تا 9 حکم آخر را به عنوان مبنای محاسبه در نظر می گیریم 
        '-   مبنای محاسبه ی اقساطی فی به روی 22.5 درصد محاسبه می گردد
        'و در صورت تضاد در سایر موارد مستقل از حکم آخر - حکم اول حکم آخر خواهد بود -
        '          مبنای محاسبه را به عنوان متوقف شده برگردان کن
        '  5-در خصوص کارمندانی که در حال بازنشستگی هستند و متقاضی برخورداری از امتیاز پیس از 
        '   بازنشستگی می باشند مبنای محاسبه را به 22.5 درصد تغییر و تغییر حکم را فراخوانی کن

        ' بازگشتی منفی : قابلیت صدور فرم های با مبنای محاسبه متفاوت را دارا می باشند
        ' بازگشتی 9                 : مبنای محاسبه 9درصد می باشند
        ' بازگشتی 22.5            : مبنای محاسبه 22.5درصد می باشند

        If IsNothing(_Var_ClsTbDBedehiKosorData) Then _Var_ClsTbDBedehiKosorData = New ClsTbDBedehiKosorData
        ' A missing table is replaced by an empty one, so both Nothing and an empty table return
        ' 0. A return of 0 makes _Load_LastHokm skip the date checks and the calculation.
        If _Var_ClsTbDBedehiKosorData.Rows.Count = 0 Then
            Return 0
        End If

        Dim _test_9 As Boolean = False
        Dim _test_22_5 As Boolean = False
        Dim _test_First_Of_9 As Boolean = False
        Dim _test_Finaly_of_9 As Boolean = False
        Dim _Row As Janus.Windows.GridEX.GridEXRow
        ' The cases are read from the rows of GrdInfo. The argument only decides, through its row
        ' count, whether 0 is returned first. _var_Type_Hokm is overwritten on each matching row,
        ' so the last matching row decides its value.
        For Each _Row In GrdInfo.GetRows
            Select Case _Row.Cells("Type").Value
                Case _TypeGovahiBedehiKosor._Nezam
                    ' _DtEjra must hold at least seven characters in the form yyyy/mm..., or
                    ' Substring throws. An execution date before month 5 of 1403 uses the first
                    ' ruling at 9%. A date from then on uses the last ruling at 22.5%. For
                    ' example, "1403/04/20" gives first and 9, and "1403/05/01" gives last and
                    ' 22.5.
                    If CDbl(_DtEjra.Substring(0, 4)) < 1403 Or (CDbl(_DtEjra.Substring(0, 4)) = 1403 And CDbl(_DtEjra.Substring(5, 2)) < 5) Then
                        _var_Type_Hokm = _Selected_Hokm_For_Bedehi._First
                        _test_9 = True
                        _test_First_Of_9 = True
                    Else
                        _var_Type_Hokm = _Selected_Hokm_For_Bedehi._Last_Hokm
                        _test_22_5 = True
                        _test_Finaly_of_9 = True
                    End If

                Case _TypeGovahiBedehiKosor._Gharardadi, _
                    _TypeGovahiBedehiKosor._HagholTadris, _
                    _TypeGovahiBedehiKosor._Peimni, _
                    _TypeGovahiBedehiKosor._Sayer, _
                    _TypeGovahiBedehiKosor._Tahsil, _
                    _TypeGovahiBedehiKosor._Jebhe

                    _var_Type_Hokm = _Selected_Hokm_For_Bedehi._First
                    _test_9 = True
                    _test_First_Of_9 = True

                Case _TypeGovahiBedehiKosor._Nehzat, _
                    _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_9_LastHokm

                    _var_Type_Hokm = _Selected_Hokm_For_Bedehi._Last_Hokm
                    _test_9 = True
                    _test_Finaly_of_9 = True

                Case _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_9_FirstHokm
                    _var_Type_Hokm = _Selected_Hokm_For_Bedehi._First
                    _test_9 = True
                    _test_First_Of_9 = True

                Case _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_FirstHokm
                    _var_Type_Hokm = _Selected_Hokm_For_Bedehi._First
                    _test_22_5 = True
                    _test_First_Of_9 = True

                Case _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm
                    _var_Type_Hokm = _Selected_Hokm_For_Bedehi._Last_Hokm
                    _test_22_5 = True
                    _test_Finaly_of_9 = True

                Case _TypeGovahiBedehiKosor._BedoneHoghogh, _
                        _TypeGovahiBedehiKosor._HagholTadris_22_5, _
                        _TypeGovahiBedehiKosor._Peimani_22_5, _
                        _TypeGovahiBedehiKosor._Jebhe_27, _
                        _TypeGovahiBedehiKosor._Erfaghi_Estesnaii, _
                        _TypeGovahiBedehiKosor._Estesna_AdamEnteghal_Tamin_22_5_LastHokm

                    _var_Type_Hokm = _Selected_Hokm_For_Bedehi._Last_Hokm
                    _test_22_5 = True
                    _test_Finaly_of_9 = True

                Case _TypeGovahiBedehiKosor._Change_Peimani
                    _var_Type_Hokm = _Selected_Hokm_For_Bedehi._Change
                    _test_22_5 = True
                    _test_Finaly_of_9 = True
            End Select
        Next

        ' The 9 versus 22.5 conflict is tested before the first versus last conflict, so when both
        ' exist only the basis message is returned. Either conflict returns -1 with the reason in
        ' _str_msg.
        If (_test_22_5 And _test_9) Then
            _str_msg = "در جدول سوابق غیر رسمی ، سوابقی وجود دارند که مبنای محاسبه آن ها با هم متفاوت است . لذا نیاز به صدور فرم های جداگانه دارند"
            Return -1
        ElseIf (_test_First_Of_9 And _test_Finaly_of_9) Then
            _str_msg = "در جدول سوابق غیر رسمی ، سوابقی وجود دارند که مبنای محاسبه آن ها با احکام متفاوت است . لذا نیاز به صدور فرم های جداگانه دارند"
            Return -1
        End If

        ' Rows whose Type matches no Case leave both flags false, so such a grid still yields 22.5
        ' here.
        If _test_9 Then
            Return 9
        Else
            Return 22.5
        End If

    End Function


    ''' <summary>
    ''' Picks the ruling that matches the basis, shows its fields, and saves it with its pay items
    ''' under _Nserial. It then warns about date mismatches and runs the debt calculation.
    ''' </summary>
    Public Sub _Load_LastHokm()

        Dim _Type_Calculator As Double
        Dim _str_msg As String = String.Empty

        _Type_Calculator = _Fi_Type(GrdInfo.DataSource, _var_Type_Hokm_Calc, _str_msg)
        ' فی -  کسور
        'بازگشتی منفی : قابلیت صدور فرم های با مبنای محاسبه متفاوت را دارا می باشند
        'بازگشتی 9                 : مبنای محاسبه 9درصد می باشند
        'بازگشتی 22.5            : مبنای محاسبه 22.5درصد می باشند

        Dim _Tb_HokmView As New HokmRowKeshvarisView
        Dim _Inf_Tb_HokmView As New HokmRowKeshvarisView.InfoTable
        _Inf_Tb_HokmView._selection = HokmRowKeshvarisView.Selection._BedehiKosor_All

        If _BedehiKosor_IsConnectPajohesh Then
            _Inf_Tb_HokmView._EmpID = TxtCode.Text
            _Tb_HokmView = New HokmRowKeshvarisAccess()._SearchView_For_Connect_To_Personelli(_Inf_Tb_HokmView)
        End If


        ' _Tb_HokmView starts as an empty view. When the personnel lookup is off or finds nothing,
        ' the ruling rows come from the imported tables for _Id_Prs instead.
        If IsNothing(_Tb_HokmView) OrElse (Not IsNothing(_Tb_HokmView) AndAlso _Tb_HokmView.Rows.Count = 0) Then
            Dim _Inf_All_Tb_HokmView As New ClsTbInputHeaderAllHokmView_ForBedhiKosor.InfoTable
            _Inf_All_Tb_HokmView._ID_TbPrs = _Id_Prs
            _Tb_HokmView = New ClsTbInputDetailAllHokmAccess()._Search_ClsTbInputDetailAllHokm_For_BedehiKosor(_Inf_All_Tb_HokmView, _TypeDataBase.None, "", Nothing)

            Dim _result As DialogResult
            _result = DialogResult.OK
            ' The import dialog is offered at most once per form instance. _Show_FormInsert is
            ' also set when rows already exist, so later calls never prompt. The imported tables
            ' are searched again after the dialog closes.
            If _Tb_HokmView.Rows.Count = 0 And Not _Show_FormInsert Then
                Dim _Form As New FrmInsertDataExcel
                _Form._Type_Recall = FrmInsertDataExcel.Recall.Recalled
                _Form._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll
                _result = _Form.ShowDialog
                _Form.Dispose()
                _Show_FormInsert = True

                _Tb_HokmView = New ClsTbInputDetailAllHokmAccess()._Search_ClsTbInputDetailAllHokm_For_BedehiKosor(_Inf_All_Tb_HokmView, _TypeDataBase.None, "", Nothing)
            Else
                _Show_FormInsert = True
            End If
        End If


        Dim _Dv As New DataView
        _Dv.Table = _Tb_HokmView
        ' Only rows tagged with the ruling type chosen by _Fi_Type are kept. If none are tagged,
        ' the filter falls back to rows tagged 3, and with none of those the ruling is neither
        ' saved nor calculated.
        _Dv.RowFilter = "Selected_Hokm_For_Bedehi=" & CInt(_var_Type_Hokm_Calc)
        If _Dv.Count = 0 Then
            _Dv.RowFilter = "Selected_Hokm_For_Bedehi=" & 3
        End If

        If _Dv.Count <> 0 Then

            ' A column an imported decree left empty holds empty text: it is read as missing.
            For Each _Col As DataColumn In _Tb_HokmView.Columns
                If TypeOf _Dv(0)(_Col.ColumnName) Is String AndAlso _Dv(0)(_Col.ColumnName) = String.Empty Then _Dv(0).Row(_Col) = DBNull.Value
            Next

            Dim _Inf_TbHokms As New ClsTbHokms.InfoTable

            If Not IsDBNull(_Dv(0)("IssueDate")) Then

                ' A six-character IssueDate is read as yy mm dd and an eight-character one as yyyy
                ' mm dd. For example, "14020315" becomes "1402", separator, "03", separator, "15".
                ' Any other length leaves _DtSodor unset.
                If _Dv(0)("IssueDate").ToString.Length = 6 Then
                    _Inf_TbHokms._DtSodor = _Dv(0)("IssueDate").ToString.Substring(0, 2) & _Dt_Seplator & _Dv(0)("IssueDate").ToString.Substring(2, 2) & _Dt_Seplator & _Dv(0)("IssueDate").ToString.Substring(4, 2)
                ElseIf _Dv(0)("IssueDate").ToString.Length = 8 Then
                    _Inf_TbHokms._DtSodor = _Dv(0)("IssueDate").ToString.Substring(0, 4) & _Dt_Seplator & _Dv(0)("IssueDate").ToString.Substring(4, 2) & _Dt_Seplator & _Dv(0)("IssueDate").ToString.Substring(6, 2)
                End If

                TxtSodorHokm.Text = _Inf_TbHokms._DtSodor
            End If
            ' Each _Update_ flag is set to Yes whether or not its column held a value, so the
            ' field is included in the update even when it was left at its default.
            _Inf_TbHokms._Update_DtSodor = _Updated._Yes

            If Not IsDBNull(_Dv(0)("HokmNo")) Then
                _Inf_TbHokms._SnHokm = _Dv(0)("HokmNo")
                TxtSnHokm.Text = _Inf_TbHokms._SnHokm
            End If
            _Inf_TbHokms._Update_SnHokm = _Updated._Yes

            If Not IsDBNull(_Dv(0)("Tabageh")) Then
                _Inf_TbHokms._Goroh = _Dv(0)("Tabageh")
                NumGoroh.Value = _Inf_TbHokms._Goroh
            End If
            _Inf_TbHokms._Update_Goroh = _Updated._Yes

            If Not IsDBNull(_Dv(0)("EducationDocCode")) Then
                ' A numeric code is used directly. Text is looked up by its display name after
                ' _FixFarsi_Hokm, and it is accepted only when exactly one domain row matches.
                If IsNumeric(_Dv(0)("EducationDocCode")) Then
                    _Inf_TbHokms._Madrak = _Dv(0)("EducationDocCode")
                Else
                    Dim _Dv_Madrak As New DataView
                    _Dv_Madrak.Table = New ClsDomain(_Enum._Madrak_View, False)
                    _Dv_Madrak.RowFilter = "Name_Domain='" & _FixFarsi_Hokm(_Dv(0)("EducationDocCode")) & "'"
                    If _Dv_Madrak.Count = 1 Then
                        _Inf_TbHokms._Madrak = _Dv_Madrak(0)("Id_Domain")
                    End If
                End If

                CmbMadrak.SelectedValue = _Inf_TbHokms._Madrak
            End If
            _Inf_TbHokms._Update_Madrak = _Updated._Yes

            If Not IsDBNull(_Dv(0)("EducationMajorDescription")) Then
                _Inf_TbHokms._Reshte_Madrak = _Dv(0)("EducationMajorDescription")
                TxtReshteMadrak.Text = _Inf_TbHokms._Reshte_Madrak
            End If
            _Inf_TbHokms._Update_Reshte_Madrak = _Updated._Yes

            If Not IsDBNull(_Dv(0)("EmployeeServiceType")) Then
                _Inf_TbHokms._TypeEstekhdam = _Dv(0)("EmployeeServiceType")
                CmbTypeEstestekhdam.SelectedValue = _Inf_TbHokms._TypeEstekhdam
            End If
            _Inf_TbHokms._Update_TypeEstekhdam = _Updated._Yes

            If Not IsDBNull(_Dv(0)("RotbehShoghli")) Then

                If Not IsDBNull(_Dv(0)("StartDate")) Then

                    If _Dv(0)("StartDate").ToString.Length = 6 Then
                        'اگر|| قبل از کسر حقوق متناظر با طبقه ی همین فرد پس از تغییر بخشنامه طبقه بندی
                        'و در زمان جدید هیچ کارمندبا این طبقه وجود نداشته باشد آن گاه باید قبل از ایجاد
                        'تغییر بخشنامه طبقه بندی ،  پس از تغییر بخشنامه ، طبقه بندی قبل در پرینت ها
                        'دیده میشده است

                        'قانون استخدام 1388/03/01
                        'طبقه بندی 10 فعلی قبل از 1388 طبقه قانون 1369 قدیم
                        'مشمول بند ب ماده 29  بودند در قانون جدید با طبقه ی  جدید برابری میکنند
                        'اما فرد کارمند در لیست کارمندانش خروجی خانه ها را مشمول طبقه ی 11 سال 1369 قرار می داد
                        'اما همین فرد همان ماده بند ب مشاغل 8 و ایف میشد طبقه قدیمش  طبقه ی دوازده نبودن دوباره   سال 1369 میشد
                        'ماده واحده اش هم نبودن و بعد از قانون جدید هم بند ب فرهنگیان ماده 49 میشدن که با دوازده میشد همون
                        'بند ب ماده 29 که با سال 1369 قانون 1369 فعال که طبقه ی 12 شده
                        'و ترم قدیمی 11 به همون طبقه ی 12 تبدیل شده
                        If CDbl("13" & _Dv(0)("StartDate").ToString.Substring(0, 2)) < 1388 Then
                            ' For start dates before 1388, only occupational ranks from 9 to 13
                            ' are shown. Outside that range the combo keeps its previous value,
                            ' and that value is what gets stored at 303.
                            If _Dv(0)("RotbehShoghli") > 8 And _Dv(0)("RotbehShoghli") < 14 Then
                                CmbRotbe.SelectedValue = _Dv(0)("RotbehShoghli")
                            End If
                        Else
                            CmbRotbe.SelectedValue = _Dv(0)("RotbehShoghli")
                        End If
                    ElseIf _Dv(0)("StartDate").ToString.Length = 8 Then
                        'اگر|| قبل از کسر حقوق متناظر با طبقه ی همین فرد پس از تغییر بخشنامه طبقه بندی
                        'و در زمان جدید هیچ کارمندبا این طبقه وجود نداشته باشد آن گاه باید قبل از ایجاد
                        'تغییر بخشنامه طبقه بندی ،  پس از تغییر بخشنامه ، طبقه بندی قبل در پرینت ها
                        'دیده میشده است

                        'قانون استخدام 1388/03/01
                        'طبقه بندی 10 فعلی قبل از 1388 طبقه قانون 1369 قدیم
                        'مشمول بند ب ماده 29  بودند در قانون جدید با طبقه ی  جدید برابری میکنند
                        'اما فرد کارمند در لیست کارمندانش خروجی خانه ها را مشمول طبقه ی 11 سال 1369 قرار می داد
                        'اما همین فرد همان ماده بند ب مشاغل 8 و ایف میشد طبقه قدیمش  طبقه ی دوازده نبودن دوباره   سال 1369 میشد
                        'ماده واحده اش هم نبودن و بعد از قانون جدید هم بند ب فرهنگیان ماده 49 میشدن که با دوازده میشد همون
                        'بند ب ماده 29 که با سال 1369 قانون 1369 فعال که طبقه ی 12 شده
                        'و ترم قدیمی 11 به همون طبقه ی 12 تبدیل شده

                        If CDbl(_Dv(0)("StartDate").ToString.Substring(0, 4)) < 1388 Then
                            If _Dv(0)("RotbehShoghli") > 8 And _Dv(0)("RotbehShoghli") < 14 Then
                                CmbRotbe.SelectedValue = _Dv(0)("RotbehShoghli")
                            End If
                        Else
                            CmbRotbe.SelectedValue = _Dv(0)("RotbehShoghli")
                        End If
                    End If
                End If
                _Inf_TbHokms._Rotbe = CmbRotbe.SelectedValue

            End If
            _Inf_TbHokms._Update_Rotbe = _Updated._Yes


            If Not IsDBNull(_Dv(0)("RasteType")) Then
                CmbRasteh.SelectedValue = _Dv(0)("RasteType")
                _Inf_TbHokms._RASTEH = CmbRasteh.SelectedValue
            End If
            _Inf_TbHokms._Update_RASTEH = _Updated._Yes

            If Not IsDBNull(_Dv(0)("MarriageStatus")) Then
                CmbTaahol.SelectedValue = _Dv(0)("MarriageStatus")
                _Inf_TbHokms._Taahol = CmbTaahol.SelectedValue
            End If
            _Inf_TbHokms._Update_Taahol = _Updated._Yes

            If Not IsDBNull(_Dv(0)("Course")) Then
                CmbMaghta.SelectedValue = _Dv(0)("Course")
                _Inf_TbHokms._Maghta = CmbMaghta.SelectedValue
            End If
            _Inf_TbHokms._Update_Maghta = _Updated._Yes

            If Not IsDBNull(_Dv(0)("RotbehShoghliHerfe")) Then
                ' Stored professional ranks above 9 are shifted down by 9, so 12 becomes 3. A rank
                ' of 9 or below is shown as 0.
                If _Dv(0)("RotbehShoghliHerfe") > 9 Then
                    CmbRotbeHerfei.SelectedValue = _Dv(0)("RotbehShoghliHerfe") - 9
                Else
                    CmbRotbeHerfei.SelectedValue = 0
                End If
                _Inf_TbHokms._RotbeHerfei = CmbRotbeHerfei.SelectedValue
            End If
            _Inf_TbHokms._Update_RotbeHerfei = _Updated._Yes

            If Not IsDBNull(_Dv(0)("SazPostDescription")) Then
                TxtPost.Text = _FixFarsi_Hokm(_Dv(0)("SazPostDescription")).Trim
                _Inf_TbHokms._Post = TxtPost.Text
            End If
            _Inf_TbHokms._Update_Post = _Updated._Yes


            If Not IsDBNull(_Dv(0)("MainJobBranchCode")) Then
                Dim _Tb_ReshteShoghli As New ClsTbReshteShoghliData.InfoTable
                _Tb_ReshteShoghli._Code_TbReshteShoghli = _Dv(0)("MainJobBranchCode")
                Dim _Dv_Reshte As ClsTbReshteShoghliData = New ClsTbReshteShoghliAccess()._Search_ClsTbReshteShoghliData(_Tb_ReshteShoghli, _TypeDataBase.None, "")
                ' Only a single exact match on the branch code selects a combo item. Otherwise the
                ' description text is shown and whatever SelectedValue results is stored.
                If _Dv_Reshte.Rows.Count = 1 Then
                    CmbReshtehShoghli.SelectedValue = _Dv_Reshte.Rows(0)("ID_TbReshteShoghli")
                Else
                    CmbReshtehShoghli.Text = _FixFarsi_Hokm(_Dv(0)("MainJobBranchDescription")).Trim
                End If

                _Inf_TbHokms._Reshteh_Shoghli = CmbReshtehShoghli.SelectedValue
            End If

            ' The base pay field is always saved as 0 for this ruling type.
            _Inf_TbHokms._Paye = 0
            _Inf_TbHokms._Update_Paye = _Updated._Yes


            _Inf_TbHokms._Id_TbHokms = _Save_Hokm(_Inf_TbHokms, _Dv, _Id_Prs, _Nserial, _Nserial_Temp)
            If _Inf_TbHokms._Id_TbHokms <> -1 Then _Nserial_Hokm = _Inf_TbHokms._Id_TbHokms

        End If

        _Calculator_Hokm = False

        If _Type_Calculator <> 0 Then
            If _Dv.Count <> 0 Then

                Dim _Dt_Sabeghe As String = _Dv(0)("StartDate").ToString

                ' The start-date check against the first formal ruling applies only to the 9%
                ' basis when the last ruling is not in use.
                If _Type_Calculator = 9 And _var_Type_Hokm_Calc <> _Selected_Hokm_For_Bedehi._Last_Hokm Then
                    If Not IsDBNull(_Tb_HokmView.Rows(0)("StartDate")) Then
                        If CDbl(IIf(_Dv(0)("StartDate").ToString.Length = 6, "13", "") & _Dv(0)("StartDate").ToString) <> CDbl(TxtEjraHokm.Text.Substring(0, 4)) * 10000 + CDbl(TxtEjraHokm.Text.Substring(5, 2)) * 100 + CDbl(TxtEjraHokm.Text.Substring(8, 2)) Then
                            ' These messages only warn. The calculation below still runs after
                            ' them.
                            MsgBox("تاریخ اجرا با تاریخ نخستین حکم رسمی مغایر است", MsgBoxStyle.Critical, "")
                        End If
                    End If
                ElseIf _Type_Calculator = 22.5 Then
                    If Not IsDBNull(_Dv(0)("StartDate")) Then
                        ' An eight-character start date gives its four-digit year. A shorter date
                        ' of more than two characters gets "13" prepended to its two-digit year,
                        ' so "990701" becomes "1399". The result is compared with the year of
                        ' TxtEjraHokm, which is expected as yyyy/mm/dd.
                        If _Dv(0)("StartDate").ToString.Length > 7 Then
                            _Dt_Sabeghe = _Dv(0)("StartDate").substring(0, 4)

                        ElseIf _Dv(0)("StartDate").ToString.Length > 2 Then
                            _Dt_Sabeghe = "13" + _Dv(0)("StartDate").substring(0, 2)
                        End If

                        If CDbl(_Dt_Sabeghe) <> CDbl(TxtEjraHokm.Text.Substring(0, 4)) Then
                            MsgBox("جهت محاسبه بدهی کسور بازنشستگی ، باید تاریخ اجرا در سال جاری باشد", MsgBoxStyle.Critical, "")
                        End If
                    End If
                End If

                ' The debt is calculated only when the basis is not 0 and a ruling row was found.
                ' _LoadData is called before _Calc_Bedehi.
                _LoadData()
                _Calc_Bedehi()

            End If
        End If

    End Sub


    ''' <summary>
    ''' Stores _Inf_TbHokms, a decree read from the received rows, as the decree of the debt form
    ''' _Nserial (of the kind _Inf_TbHokms._For_TypeBedehi, 0 for any) with the pay items of the rows
    ''' in _Dv, and returns its id, -1 when it could not be stored. FrmBedhiOKosorAll stores the
    ''' decrees it receives through it too.
    ''' </summary>
    Public Shared Function _Save_Hokm(ByVal _Inf_TbHokms As ClsTbHokms.InfoTable, ByVal _Dv As DataView, ByVal _Id_Prs As Long, ByVal _Nserial As Long, ByVal _Nserial_Temp As Long) As Long
        Dim _Update_Hokm As Boolean
        _Inf_TbHokms._TypeHokm = _TypeHokm.BedehiBazneshastegi
        _Inf_TbHokms._Id_TbUser = _CurrentUser
        _Inf_TbHokms._ID_TbHBedehiKosor = _Nserial
        Dim _Tb_Hokms As New ClsTbHokms.InfoTable
        ' An _Id_Prs of -1 means no person is attached, so the search and the saved ruling are
        ' not limited to a person.
        If _Id_Prs <> -1 Then
            _Inf_TbHokms._Id_TbPrs = _Id_Prs
            _Tb_Hokms._Id_TbPrs = _Id_Prs
        End If

        _Tb_Hokms._ID_TbHBedehiKosor = _Nserial
        _Tb_Hokms._TypeHokm = _TypeHokm.BedehiBazneshastegi
        _Tb_Hokms._For_TypeBedehi = _Inf_TbHokms._For_TypeBedehi

        Dim _Dv_hokm As New DataView
        _Dv_hokm.Table = New ClsTbHokmsAccess()._Search(_Tb_Hokms, _TypeDataBase.None, "", Nothing)

        ' More than one saved ruling for this debt record is collapsed: all of them are
        ' deleted and one fresh ruling is inserted. If the delete fails, nothing is inserted.
        If _Dv_hokm.Count > 1 Then
            If New ClsTbHokmsAccess()._Delete_All_TbHBedehiKosor(_Inf_TbHokms._ID_TbHBedehiKosor) Then
                _Inf_TbHokms._ID_TbHBedehiKosor = _Nserial
                _Inf_TbHokms._Id_TbHokms = New ClsTbHokmsAccess()._Insert(_Inf_TbHokms, _TypeDataBase.None, "")
            End If
        End If

        If _Dv_hokm.Count = 0 Then
            _Inf_TbHokms._ID_TbHBedehiKosor = _Nserial
            _Inf_TbHokms._Id_TbHokms = New ClsTbHokmsAccess()._Insert(_Inf_TbHokms, _TypeDataBase.None, "")
        ElseIf _Dv_hokm.Count = 1 And _Nserial_Temp = -1 Then
            ' A null key from the database is treated as 0 before the update.
            _Inf_TbHokms._Id_TbHokms = IIf(IsDBNull(_Dv_hokm(0)("Id_TbHokms")), 0, _Dv_hokm(0)("Id_TbHokms"))
            If Not New ClsTbHokmsAccess()._Update(_Inf_TbHokms) Then
                ' -1 marks a failed update and stops the pay items from being rewritten below.
                _Inf_TbHokms._Id_TbHokms = -1
            End If
        ElseIf _Dv_hokm.Count = 1 Then
            _Inf_TbHokms._Id_TbHokms = IIf(IsDBNull(_Dv_hokm(0)("Id_TbHokms")), 0, _Dv_hokm(0)("Id_TbHokms"))
            If Not New ClsTbHokmsAccess()._Update(_Inf_TbHokms) Then
                _Inf_TbHokms._Id_TbHokms = -1

            End If

        End If

        If _Inf_TbHokms._Id_TbHokms <> -1 Then
            ' The old pay items of this ruling are deleted before every row of _Dv is inserted
            ' again. This keeps repeated loads from duplicating items. The ruling header
            ' fields come from row 0 only.
            _Update_Hokm = New ClsTbItemHokmAccess()._Delete_All(_Inf_TbHokms._Id_TbHokms)

            Dim Srl_Err As Long = 0
            Dim _InfTbItemHokm As New ClsTbItemHokm.InfoTable
            For Each _Row As DataRowView In _Dv
                _InfTbItemHokm = New ClsTbItemHokm.InfoTable
                _InfTbItemHokm._CodePardakht = IIf(IsDBNull(_Row("CodePardakht")), 0, _Row("CodePardakht"))

                ' Rows with no payment code, or a null one, are not saved as pay items.
                If _InfTbItemHokm._CodePardakht = 0 Then
                    Continue For
                End If

                _InfTbItemHokm._FiNew = IIf(IsDBNull(_Row("Fi")), 0, _Row("Fi"))
                _InfTbItemHokm._ScoreNew = IIf(IsDBNull(_Row("Score")), 0, _Row("Score"))
                _InfTbItemHokm._ID_TbHokm = _Inf_TbHokms._Id_TbHokms

                If New ClsTbItemHokmAccess()._Insert(_InfTbItemHokm, _TypeDataBase.None, "") = -1 Then
                    Srl_Err = -1
                End If
            Next

        End If

        Return _Inf_TbHokms._Id_TbHokms
    End Function

End Class
