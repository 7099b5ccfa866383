' Validates the insurance form before saving, reading the collected values from `info` and the
' live controls. Each failing field gets its own mark on `Khata`, and `IsValid` keeps collecting
' failures instead of returning at the first one. The person-level checks come first. If they all
' pass, each dependant row in the grid is checked into the shared `objDataTableKhata`, and the
' insured counts are compared with the grid's `Nesbat` codes. Any rows collected are shown in a
' modal `FrmKhata`. `_Validation_TbTakafol_All` runs last, and only when everything before it
' passed.
Partial Public Class FrmInsurance
    Inherits System.Windows.Forms.Form

    'Validation
    Public Function _Validation(ByVal info As ClsPrs.InfoTable) As Boolean
        ' Starts true and is only ever set to False. Every failing control is marked in one pass,
        ' so the user sees all the problems at once.
        Dim IsValid As Boolean = True
        ' Removes the marks left by an earlier run, so that only this run's failures stay visible.
        Khata.Clear()
        '!-جنسیت---------------------------------------------------------------------------------
        If info._Jensiat = String.Empty Then
            Khata.SetError(Me.CmbJensiat, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf Not IsNumeric(info._Jensiat) Then
            Khata.SetError(Me.CmbJensiat, "مقدار وارد شده نامعتبر می باشد")
            IsValid = False
        Else
            ' The gender code must match exactly one row of the gender domain table. A missing
            ' code gives a count of 0, a duplicated code gives a count of 2, and both are
            ' rejected.
            Dim ObjDvJensiat As New DataView
            ' `ClsDomain` is assigned as the view's table, so it acts as the domain's `DataTable`.
            ' The `Id_Domain` filter is applied over that table.
            ObjDvJensiat.Table = New ClsDomain(ClsGlobal._Enum._Jensiat, False)
            ObjDvJensiat.RowFilter = "Id_Domain=" & info._Jensiat
            If ObjDvJensiat.Count <> 1 Then
                Khata.SetError(Me.CmbJensiat, "مقدار وارد شده نامعتبر می باشد")
                IsValid = False
            End If
        End If
        '!-وضعیت تاهل----------------------------------------------------------------------------
        If info._Status_Taahol = 0 Then
            Khata.SetError(Me.CmbStatus_Taahol, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf Not IsNumeric(info._Status_Taahol) Then
            Khata.SetError(Me.CmbStatus_Taahol, "مقدار وارد شده نامعتبر می باشد")
            IsValid = False
        Else
            ' Uses the same single-match lookup as gender, run against the marital-status domain.
            ' The value is converted to `Integer` before it goes into the filter text.
            Dim ObjDvTaahol As New DataView
            ObjDvTaahol.Table = New ClsDomain(ClsGlobal._Enum._Taahol, False)
            ObjDvTaahol.RowFilter = "Id_Domain=" & CType(info._Status_Taahol, Integer)
            If ObjDvTaahol.Count <> 1 Then
                Khata.SetError(Me.CmbStatus_Taahol, "مقدار وارد شده نامعتبر می باشد")
                IsValid = False
            End If
        End If
        ' The cross-field checks compare the gender and marital values. They run only when both of
        ' those have already passed their own checks.
        If IsValid Then
            '-بررسی وضعیت همسر در زمان انتخاب وضعیت تاهل متاهل-------------------------------------
            If info._Jensiat = 2 And info._Status_Taahol = ClsGlobal._Taahol.Motakafel Then
                If info._StatusWife_TbPrs <> 0 Then
                    If Not IsNumeric(info._StatusWife_TbPrs) Then
                        Khata.SetError(Me.CmbStatusWife, "مقدار وارد شده نامعتبر می باشد")
                        IsValid = False
                    Else
                        Dim ObjDvStatusWife As New DataView
                        ObjDvStatusWife.Table = New ClsDomain(ClsGlobal._Enum._Status_Wife, False)
                        ObjDvStatusWife.RowFilter = "Id_Domain=" & info._StatusWife_TbPrs
                        If ObjDvStatusWife.Count <> 1 Then
                            Khata.SetError(Me.CmbStatusWife, "مقدار وارد شده نامعتبر می باشد")
                            IsValid = False
                        End If
                    End If
                End If
            End If
            ''!-بررسی نوع جنسیت و تاهل افراد تحت تکفل-----------------------------------------------
            If CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard And CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Moteaahel Or (IsValid And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan And CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Motakafel) Then
                If Me.GrdinfoTakafol.RecordCount = 0 Then
                    Khata.SetError(Me.GrdinfoTakafol, "وارد کردن افراد تحت تکفل با توجه بر نوع جنسیت و تاهل الزامی می باشد")
                    IsValid = False
                End If
            End If
            '-مقایسه تعداد افراد تحت تکفل با تعداد بیمه شدگان
            If Me.GrdinfoTakafol.RecordCount + 1 < NumPrimary_TbInsurance.Value + NumOne_TbInsurance.Value + NumTwo_TbInsurance.Value + NumThree_TbInsurance.Value Then
                Khata.SetError(Me.NumPrimary_TbInsurance, "تعداد افراد تحت تکفل با تعداد بیمه شدگان مغایرت دارد")
                Khata.SetError(Me.NumOne_TbInsurance, "تعداد افراد تحت تکفل با تعداد بیمه شدگان مغایرت دارد")
                IsValid = False
            End If
        End If
        ''!-ایثارگری-----------------------------------------------------------------------------
        If info._Isar <> 0 Then
            If Not IsNumeric(info._Isar) Then
                Khata.SetError(Me.CmbIsar, "مقدار وارد شده نامعتبر می باشد")
                IsValid = False
            Else
                Dim ObjDvIsargari As New DataView
                ObjDvIsargari.Table = New ClsDomain(ClsGlobal._Enum._Isargari, False)
                ObjDvIsargari.RowFilter = "Id_Domain=" & info._Isar
                If ObjDvIsargari.Count <> 1 Then
                    Khata.SetError(Me.CmbIsar, "مقدار وارد شده نامعتبر می باشد")
                    IsValid = False
                End If
            End If
        End If
        '-بررسی اطلاعات افراد
        If info._Name = String.Empty Then
            Khata.SetError(Me.TxtName, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        End If
        If info._Family = String.Empty Then
            Khata.SetError(Me.TxtFamily, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        End If
        If info._NFather = String.Empty Then
            Khata.SetError(Me.TxtNFather, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        End If
        '!-بررسی سایر اطلاعات فردی شخص
        '!-شماره ملی
        If info._CMeli = String.Empty Then
            Khata.SetError(Me.TxtCMeli, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf Not IsNumeric(info._CMeli) Then
            Khata.SetError(Me.TxtCMeli, "مقدار وارد شده نامعتبر می باشد")
            IsValid = False
        ElseIf info._CMeli.Length > 10 Then
            Khata.SetError(Me.TxtCMeli, "مقدار باید حداکثر دارای 10 رقم باشد")
            IsValid = False
        End If
        '!-شماره سجل کل
        If info._SnDaftarKol = String.Empty Then

        ElseIf Not IsNumeric(info._SnDaftarKol) Then
            Khata.SetError(Me.TxtSnDaftarKol, "مقدار وارد شده نامعتبر می باشد")
            IsValid = False
        ElseIf info._SnDaftarKol.Length > 10 Then
            Khata.SetError(Me.TxtSnDaftarKol, "مقدار باید حداکثر دارای 10 رقم باشد")
            IsValid = False
        End If
        '!-نشانی محل سکونت
        If info._Adress = String.Empty Then
            Khata.SetError(Me.TxtAddress, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf info._Adress.Length < 10 Then
            Khata.SetError(Me.TxtAddress, "مقدار باید دارای 20 حرف باشد")
            IsValid = False
        End If

        ''!-کد پستی
        If info._kPosti = String.Empty Then
            Khata.SetError(Me.TxtkPosti, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf Not IsNumeric(info._kPosti) Then
            Khata.SetError(Me.TxtkPosti, "مقدار وارد شده باید به صورت عددی باشد")
            IsValid = False
        ElseIf info._kPosti.Length <> 10 Then
            Khata.SetError(Me.TxtkPosti, "مقدار باید دارای 10 رقم باشد")
            IsValid = False
        End If
        ''!-منطقه شهرداری محل سکونت کد 
        If info._RegionShahrdari_TbPrs = 0 Then
            Khata.SetError(Me.CmbRegionShahrdari_TbPrs, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf Not IsNumeric(info._RegionShahrdari_TbPrs) Then
            Khata.SetError(Me.CmbRegionShahrdari_TbPrs, "مقدار وارد شده نامعتبر می باشد")
            IsValid = False
        ElseIf info._RegionShahrdari_TbPrs > 22 Or info._RegionShahrdari_TbPrs < 1 Then
            Khata.SetError(Me.CmbRegionShahrdari_TbPrs, "مقدار وارد شده نامعتبر می باشد")
            IsValid = False
        End If
        ''!-تلفن ثابت
        If info._Tel <> String.Empty Then
            If Not IsNumeric(info._Tel) Then
                Khata.SetError(Me.TxtTel, "مقدار وارد شده باید به صورت عددی باشد")
                IsValid = False
            ElseIf info._Tel.Length > Me.TxtTel.MaxLength Then
                Khata.SetError(Me.TxtTel, "مقدار باید دارای " & Me.TxtTel.MaxLength & " رقم باشد")
                IsValid = False
            End If
        End If
        '!-کد تلفن همراه
        If info._Mob = String.Empty Then
            Khata.SetError(Me.TxtMob, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf Not IsNumeric(info._Mob) Then
            Khata.SetError(Me.TxtMob, "مقدار وارد شده باید به صورت عددی باشد")
            IsValid = False
        ElseIf info._Mob.Length > Me.TxtMob.MaxLength Then
            Khata.SetError(Me.TxtMob, "مقدار باید دارای " & Me.TxtMob.MaxLength & " رقم باشد")
            IsValid = False
        End If

        '!-وارد کردن شماره صندوق
        If info._Cshobe = String.Empty Then
            Khata.SetError(Me.TxtCshobe, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf info._Cshobe.Length > Me.TxtCshobe.MaxLength Then
            Khata.SetError(Me.TxtCshobe, "مقدار باید دارای " & Me.TxtCshobe.MaxLength & " رقم باشد")
            IsValid = False
        End If
        '!-وارد کردن شماره شعبه
        If info._Nshobe = String.Empty Then
            Khata.SetError(Me.TxtNshobe, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf info._Nshobe.Length > Me.TxtNshobe.MaxLength Then
            Khata.SetError(Me.TxtNshobe, "مقدار باید " & Me.TxtNshobe.MaxLength & " دارای رقم باشد")
            IsValid = False
        End If
        '!-وارد کردن شماره حساب
        If info._ShHesab = String.Empty Then
            Khata.SetError(Me.TxtShHesab, "وارد کردن مقدار الزامی می باشد")
            IsValid = False
        ElseIf Not IsNumeric(info._ShHesab) Then
            Khata.SetError(Me.TxtShHesab, "مقدار وارد شده باید به صورت عددی باشد")
            IsValid = False
        ElseIf info._ShHesab.Length > Me.TxtShHesab.MaxLength Then
            Khata.SetError(Me.TxtShHesab, "مقدار باید دارای " & Me.TxtShHesab.MaxLength & " رقم باشد")
            IsValid = False
        End If
        '!-تاریخ تولد
        If ClsGlobal.Validate_Date(info._DtBorn, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            Khata.SetError(Me.TxtShHesab, "مقدار تاریخ تولد را به صورت صحیح وارد نمایید")
            IsValid = False
        End If

        '----------------------------------------بررسی صحت اطلاعات 
        If IsValid Then
            'خالی کردن جدول خطا
            objDataTableKhata.Rows.Clear()
            'اگر ستونهای جدول وجود نداشته باشند ایجاد میشوند
            If IsNothing(objDataTableKhata.Columns("Index")) Then
                ' On the first call this creates `Index` and its caption, and it also adds `Msg`
                ' and `Type` inside this guard. Later calls find `Index` already present and skip
                ' the whole block.
                objDataTableKhata.Columns.Add("Index")
                objDataTableKhata.Columns("Index").Caption = "محل خطا در ردیف "
                If IsNothing(objDataTableKhata.Columns("Msg")) Then
                    objDataTableKhata.Columns.Add("Msg")
                    objDataTableKhata.Columns.Add("Type")
                End If
            End If

            '!-بررسی اطلاعات جدول افراد تحت تکفل
            Dim info_TbTakafol As ClsTbTakafolData.InfoTable
            ' Builds one dependant record per grid row, copying each cell that is not `DBNull`. It
            ' then stamps the current date, user and person id on the record.
            For Each Row As Janus.Windows.GridEX.GridEXRow In GrdinfoTakafol.GetRows
                info_TbTakafol = New ClsTbTakafolData.InfoTable
                If Not IsDBNull(Row.Cells("Code_TbTakafol").Value) Then
                    info_TbTakafol._Code_TbTakafol = CType(Row.Cells("Code_TbTakafol").Value, String)
                End If
                If Not IsDBNull(Row.Cells("DtBorn_TbTakafol")) Then
                    info_TbTakafol._DtBorn_TbTakafol = (Row.Cells("DtBorn_TbTakafol").Text)
                End If
                If Not IsDBNull(Row.Cells("Family_TbTakafol").Value) Then
                    info_TbTakafol._Family_TbTakafol = (Row.Cells("Family_TbTakafol").Value)
                End If
                If Not IsDBNull(Row.Cells("Jensiat_TbTakafol").Value) Then
                    info_TbTakafol._Jensiat_TbTakafol = (Row.Cells("Jensiat_TbTakafol").Value)
                End If
                If Not IsDBNull(Row.Cells("Name_TbTakafol").Value) Then
                    info_TbTakafol._Name_TbTakafol = (Row.Cells("Name_TbTakafol").Value)
                End If
                If Not IsDBNull(Row.Cells("Nesbat_TbTakafol").Value) Then
                    info_TbTakafol._Nesbat_TbTakafol = (Row.Cells("Nesbat_TbTakafol").Value)
                End If
                If Not IsDBNull(Row.Cells("NFather_TbTakafol").Value) Then
                    info_TbTakafol._NFather_TbTakafol = (Row.Cells("NFather_TbTakafol").Value)
                End If
                If Not IsDBNull(Row.Cells("OccupationState_TbTakafol").Value) Then
                    info_TbTakafol._OccupationState_TbTakafol = (Row.Cells("OccupationState_TbTakafol").Value)
                End If

                If Not IsDBNull(Row.Cells("Status_Taahol_TbTakafol").Value) Then
                    info_TbTakafol._Status_Taahol_TbTakafol = (Row.Cells("Status_Taahol_TbTakafol").Value)
                End If
                info_TbTakafol._DateModified_TbTakafol = ClsGlobal._CurrentDate
                info_TbTakafol._ID_TbUser = ClsGlobal._CurrentUser
                info_TbTakafol._Id_TbPrs = _Nserial_ID_TbPrs
                ' Passes the record to `FrmInsertTakafol.Validation` with the shared error table
                ' and a 1-based row number (`Position` 0 becomes 1). Any rows it adds appear in
                ' the dialog below.
                FrmInsertTakafol.Validation(info, info_TbTakafol, objDataTableKhata, Row.Position + 1)
            Next
            '-ایجاد گر جدول برای بررسی تعداد افراد تحت تکفل و بیمه شدگان
            If GrdinfoTakafol.RecordCount = 0 Then
                If CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Motakafel Or (CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard And (CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Moteaahel Or CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Moail)) Then
                    Khata.SetError(Me.GrdinfoTakafol, "با توجه به وضعیت تاهل پرسنل ، جدول افراد تحت تکفل را تکمیل نمایید")
                    IsValid = False
                End If

            Else
                'اگر جدول پر بود
                'بدست آوردن تعداد تعهد بیمه
                Dim DtViewTakafolPrentage As New DataView
                Dim Row As System.Data.DataRow
                ' Filters the grid's data source directly, so the counts below come from the same
                ' rows the grid shows.
                DtViewTakafolPrentage.Table = GrdinfoTakafol.DataSource
                ' There are three cases. A married man or a Motakafel woman must have counts by
                ' `Nesbat` group in the first dependant count. A married woman must have them in
                ' the second. Everyone else must have first and second counts of zero.
                If (CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Moteaahel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Mard) Or (CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Motakafel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan) Then
                    If NumPrimary_TbInsurance.Value <> 1 Then
                        ' Count mismatches are added as table rows of type `None`, not marked on a
                        ' control. That type matters for the filter applied before the dialog is
                        ' shown.
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات پرسنل ، تعداد اصلی بیمه باید یک باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک کردن همسر
                    DtViewTakafolPrentage.RowFilter = "Nesbat_TbTakafol=" & 1 & " Or Nesbat_TbTakafol=" _
                                             & 2 & " Or Nesbat_TbTakafol=" & 14
                    If NumOne_TbInsurance.Value <> DtViewTakafolPrentage.Count Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد تحت تکفل همسر و فرزند ، تعداد تبعی یک باید " & DtViewTakafolPrentage.Count & " باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک کردن فرزند دو(در صورتی که فرزند نداشته باشد یک تقسیم بر عدد کود شود  )
                    If NumTwo_TbInsurance.Value <> 0 Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد پرسنل ، تعداد تبعی دو باید صفر باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک پدر و مادر
                    DtViewTakafolPrentage.RowFilter = "Nesbat_TbTakafol<>" & 1 & " and Nesbat_TbTakafol<>" _
                                             & 2 & " and Nesbat_TbTakafol<>" & 14
                    If NumThree_TbInsurance.Value <> DtViewTakafolPrentage.Count Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد تحت تکفل به جزء همسر و فرزندان ، تعداد تبعی سه باید " & DtViewTakafolPrentage.Count & " باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                ElseIf (CmbStatus_Taahol.SelectedValue = ClsGlobal._Taahol.Moteaahel And CmbJensiat.SelectedValue = ClsGlobal._Jensiat.Zan) Then
                    If NumPrimary_TbInsurance.Value <> 1 Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات پرسنل ، تعداد اصلی بیمه باید یک باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک کردن همسر یا فرزند
                    If NumOne_TbInsurance.Value <> 0 Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد پرسنل ، تعداد تبعی یک باید صفر باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک کردن فرزندان
                    DtViewTakafolPrentage.RowFilter = "Nesbat_TbTakafol=" & 1 & " Or Nesbat_TbTakafol=" _
                                             & 2 & " Or Nesbat_TbTakafol=" & 14
                    If NumTwo_TbInsurance.Value <> DtViewTakafolPrentage.Count Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد تحت تکفل همسر و فرزند ، تعداد تبعی دو باید " & DtViewTakafolPrentage.Count & " باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک پدر و مادر
                    DtViewTakafolPrentage.RowFilter = "Nesbat_TbTakafol<>" & 1 & " and Nesbat_TbTakafol<>" _
                                            & 2 & " and Nesbat_TbTakafol<>" & 14
                    If NumThree_TbInsurance.Value <> DtViewTakafolPrentage.Count Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد تحت تکفل به جزء همسر و فرزندان ، تعداد تبعی سه باید " & DtViewTakafolPrentage.Count & " باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                Else
                    If NumPrimary_TbInsurance.Value <> 1 Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات پرسنل ، تعداد اصلی بیمه باید یک باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک کردن همسر یا فرزند_در صورتی که متاهل نبوده اند
                    If NumOne_TbInsurance.Value <> 0 Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد پرسنل ، تعداد تبعی یک باید صفر باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک کردن فرزندان
                    If NumTwo_TbInsurance.Value <> 0 Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد تحت تکفل همسر و فرزند ، تعداد تبعی دو باید صفر باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                    '-چک پدر و مادر
                    DtViewTakafolPrentage.RowFilter = "Nesbat_TbTakafol<>" & 1 & " and Nesbat_TbTakafol<>" _
                                            & 2 & " and Nesbat_TbTakafol<>" & 14
                    If NumThree_TbInsurance.Value <> DtViewTakafolPrentage.Count Then
                        Row = objDataTableKhata.NewRow
                        Row("Msg") = " با توجه به اطلاعات افراد تحت تکفل به جزء همسر و فرزندان ، تعداد تبعی سه باید " & DtViewTakafolPrentage.Count & " باشد "
                        Row("Type") = ClsGlobal.GetString_Alert(ClsGlobal._Alert.None)
                        objDataTableKhata.Rows.Add(Row)
                    End If
                End If
            End If
            ' The dialog is built only when some row was collected. This includes rows added by
            ' the per-row validation.
            If objDataTableKhata.Rows.Count <> 0 Then

                Dim DtView As DataView = New DataView
                DtView.Table = objDataTableKhata

                ' Keeps only rows whose `Type` is the `khata` alert string. Rows added in this
                ' method use the `None` type, so they never match on their own.
                DtView.RowFilter = "Type='" & ClsGlobal.GetString_Alert(ClsGlobal._Alert.khata) & "'"
                Dim Frm As New FrmKhata
                Frm.StartPosition = FormStartPosition.Manual

                ' Adds `Index` to the dialog grid as a new last slot in the first column set.
                ' `ColumnCount` is raised first so that `ColumnCount - 1` is the new position, and
                ' the column spans two rows.
                If Not IsNothing(objDataTableKhata.Columns("Index")) Then
                    Frm.Grdinfo.RootTable.Columns.Add("Index")
                    Frm.Grdinfo.RootTable.Columns("Index").Caption = objDataTableKhata.Columns("Index").Caption
                    Frm.Grdinfo.RootTable.ColumnSets(0).ColumnCount += 1
                    Frm.Grdinfo.RootTable.ColumnSets(0).Add(Frm.Grdinfo.RootTable.Columns("Index"), 0, Frm.Grdinfo.RootTable.ColumnSets(0).ColumnCount - 1)
                    Frm.Grdinfo.RootTable.Columns("Index").RowSpan = 2
                    Frm.Grdinfo.AutoSizeColumns()
                End If
                Frm.Grdinfo.DataSource = objDataTableKhata
                ' When no row is of type `khata`, the Continue button returns `Ignore`. Choosing
                ' it leaves `IsValid` true, and any other way of closing the dialog fails
                ' validation.
                If DtView.Count = 0 Then
                    Frm.BtnContinue.DialogResult = Windows.Forms.DialogResult.Ignore
                    Frm.BtnContinue.Text = "چشم پوشی کن"
                    Frm.BtnContinue.AutoSize = True
                    Dim DlgResultKhata As DialogResult = Frm.ShowDialog
                    If DlgResultKhata <> Windows.Forms.DialogResult.Ignore Then
                        IsValid = False
                    End If

                Else
                    ' When there are blocking rows, Continue is hidden. Closing the dialog always
                    ' fails validation.
                    Frm.BtnContinue.Visible = False
                    Frm.BtnCancel.Text = "بستن"

                    Frm.ShowDialog()
                    IsValid = False

                End If
                ' A form shown with `ShowDialog` is not disposed when it closes, so it is disposed
                ' here.
                Frm.Dispose()


            End If


        End If
        ' The final dependant-table check runs only when everything above passed, and its result
        ' becomes the return value.
        If IsValid Then
            IsValid = _Validation_TbTakafol_All()
        End If
        Return IsValid
    End Function

End Class
