''' <summary>
''' A dialog that collects the header fields of a record and a grid of payment-code items, and
''' stores them as one ClsTbHokms row of type BedehiBazneshastegi plus its ClsTbItemHokm rows. The
''' caller sets _Id_Prs, and optionally _Nserial to edit a stored record, then calls _intialize
''' before showing the form, because the other methods read the combo values it binds. BtnHesab
''' rebuilds the item table from the selected values and the execution date, scaled by Calc_Zarib
''' for that year. The grid can then be edited. BtnOk runs _Validation, asks for confirmation, then
''' inserts or updates the header and rewrites every item. _Nserial picks insert or update and keeps
''' the new key after an insert.
''' </summary>
Public Class FrmInsertHokmBedehiKhadamat
    Public _Var_Jensiat As _Jensiat = _Jensiat.Mard
    ''' <summary>
    ''' -1 means no stored header yet, so BtnOk inserts. After a successful insert it holds the
    ''' returned key, so if an item insert then fails, the next OK takes the update branch instead
    ''' of inserting a second header.
    ''' </summary>
    Public _Nserial As Int64 = -1
    ''' <summary>
    ''' Copied into _Id_TbPrs of the header record on save.
    ''' </summary>
    Public _Id_Prs As Int64 = -1
    ''' <summary>
    ''' Replaced by a fresh table on each BtnHesab click and bound as the grid's data source.
    ''' </summary>
    Public ObjClsTbItemHokm As New ClsTbItemHokm
    ''' <summary>
    ''' Each combo is bound to a ClsDomain list with Id_Domain as SelectedValue and Name_Domain as
    ''' display text. The False second argument is passed the same way for every list.
    ''' </summary>
    Public Sub _intialize()

        '======================Madrak=======================
        Dim ObjMadrak As New ClsDomain(_Enum._Madrak_View, False)
        CmbMadrak.ValueMember = "Id_Domain"
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.DataSource = ObjMadrak
        '=======================Post=======================
        Dim ObjPost As New ClsDomain(_Enum._Post, False)
        CmbPost.ValueMember = "Id_Domain"
        CmbPost.DisplayMember = "Name_Domain"
        CmbPost.DataSource = ObjPost
        '=====================Rasteh=================
        Dim ObjRasteh As New ClsDomain(_Enum._Rasteh, False)
        CmbRasteh.ValueMember = "Id_Domain"
        CmbRasteh.DisplayMember = "Name_Domain"
        CmbRasteh.DataSource = ObjRasteh
        '====================Reshteh Shoghli===============
        Dim ObjReshtehShoghli As New ClsDomain(_Enum._ReshtehShoghli, False)
        CmbReshtehShoghli.ValueMember = "Id_Domain"
        CmbReshtehShoghli.DisplayMember = "Name_Domain"
        CmbReshtehShoghli.DataSource = ObjReshtehShoghli
        '=====================Rotbe Shoghli=============
        Dim ObjRotbe As New ClsDomain(_Enum._Rotbe, False)
        CmbRotbe.ValueMember = "Id_Domain"
        CmbRotbe.DisplayMember = "Name_Domain"
        CmbRotbe.DataSource = ObjRotbe
        '=====================Maghta=============
        Dim ObjMaghta As New ClsDomain(_Enum._Maghta, False)
        CmbMaghta.ValueMember = "Id_Domain"
        CmbMaghta.DisplayMember = "Name_Domain"
        CmbMaghta.DataSource = ObjMaghta
        '====================Grd Info=============
        Dim DVItem As New DataView
        ' ClsDomain is assigned as the view's Table, so it is a DataTable; sorting by name orders
        ' the dropdown entries.
        DVItem.Table = New ClsDomain(_Enum._Item_CodePardakht_MashmolKosor, False)
        DVItem.Sort = "Name_Domain"
        ' The same sorted view feeds both columns, keyed by Id_Domain. A stored code therefore
        ' shows as its name in SharhePardakht and as the code itself in CodePardakht.
        GrdInfo.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(DVItem, "Id_Domain", "Name_Domain")
        GrdInfo.RootTable.Columns("CodePardakht").ValueList.PopulateValueList(DVItem, "Id_Domain", "Id_Domain")
    End Sub
    ''' <summary>
    ''' Returns False if any rule fails, but it keeps checking after a failure so every faulty
    ''' control is marked on the err provider at once. Grid rules also raise a message box for each
    ''' failure.
    ''' </summary>
    Public Function _Validation() As Boolean
        '=================================
        _Validation = True
        ' Clears marks from an earlier attempt, so only current faults stay flagged.
        err.Clear()
        '==========================Madrak====================
        If CmbMadrak.SelectedIndex = -1 Then
            err.SetError(CmbMadrak, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        End If

        '==========================Post====================

        If CmbPost.SelectedIndex = -1 And CmbPost.Text.Trim = String.Empty Then
            err.SetError(CmbPost, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        End If
        '==========================Rasteh====================
        If CmbRasteh.SelectedIndex = -1 Then
            err.SetError(CmbRasteh, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        End If

        '==========================ReshtehShoghli====================

        If CmbReshtehShoghli.SelectedIndex = -1 Then
            err.SetError(CmbReshtehShoghli, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        End If
        '======================RotbeShoghli===================
        If CmbRotbe.SelectedIndex = -1 Then
            err.SetError(CmbRotbe, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        End If
        '==========================Goroh===============
        If NumGoroh.Value = 0 Then
            err.SetError(NumGoroh, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        End If
        '=========================Shomare Hokm =================
        If TxtSnHokm.Text = String.Empty Then
            err.SetError(TxtSnHokm, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        End If
        '=====================Tarikh Ejra=================
        If TxtDtEjra.Text = String.Empty Then
            err.SetError(TxtDtEjra, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        Else
            ' The format check runs only for non-empty text, so an empty date gets the IsNull
            ' message and never the InVaild one.
            If Validate_Date(TxtDtEjra.Text, , _TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                err.SetError(TxtDtEjra, Get_Msg_Validation(ValidationResult.InVaild))
                _Validation = False
            End If
        End If
        '=================Tarikh Sodor================
        If TxtDtSodor.Text = String.Empty Then
            err.SetError(TxtDtSodor, Get_Msg_Validation(ValidationResult.IsNull))
            _Validation = False
        Else
            If Validate_Date(TxtDtSodor.Text, , _TypeHokm_Bazneshastehi580._Shaghel) <> ValidationResult.Valid Then
                err.SetError(TxtDtSodor, Get_Msg_Validation(ValidationResult.InVaild))
                _Validation = False
            End If
        End If


        '=================Special Items==============
        Dim _FogholadeSakhtiKar As Boolean = False
        Dim _FogholadeSakhtiKarValue As Boolean = False
        Dim _FogholadeShoghl As Boolean = False
        Dim _FogholadeShoghlValue As Boolean = False
        Dim _HagheShoghl As Boolean = False
        Dim _HagheShaghel As Boolean = False
        Dim _HagheShoghlValue As Int64 = 0
        Dim _HagheShaghelValue As Int64 = 0
        ' Rows with a null CodePardakht are skipped entirely. A row matching several codes would
        ' be tested against each block in turn.
        For I As Integer = 0 To GrdInfo.RecordCount - 1
            If Not IsDBNull(GrdInfo.GetRow(I).Cells("CodePardakht").Value) Then

                ' The presence flag is set even when the amount is null or zero. That case also
                ' fails validation directly, with no message of its own until the summary checks
                ' below.
                If GrdInfo.GetRow(I).Cells("CodePardakht").Value = CodePardakht.FogholadeSakhtiKar Then
                    '=============================
                    _FogholadeSakhtiKar = True
                    If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                        If GrdInfo.GetRow(I).Cells("FiNew").Value <> 0 Then
                            _FogholadeSakhtiKarValue = True
                        Else
                            _Validation = False
                        End If
                    Else
                        _Validation = False
                    End If
                End If
                '================================================================
                If GrdInfo.GetRow(I).Cells("CodePardakht").Value = CodePardakht.FogholadeShoghl Then
                    '=============================
                    _FogholadeShoghl = True
                    If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                        If GrdInfo.GetRow(I).Cells("FiNew").Value <> 0 Then
                            _FogholadeShoghlValue = True
                        Else
                            _Validation = False
                        End If
                    Else
                        _Validation = False
                    End If
                End If
                '==============================================================
                If GrdInfo.GetRow(I).Cells("CodePardakht").Value = CodePardakht.HaghShoghl Then
                    '=============================
                    If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                        ' If several rows carry this code, the last one with a non-null amount
                        ' wins. A null amount leaves the earlier value, and with no rows it stays
                        ' 0.
                        _HagheShoghlValue = GrdInfo.GetRow(I).Cells("FiNew").Value
                    End If
                End If
                '================================================================
                If GrdInfo.GetRow(I).Cells("CodePardakht").Value = CodePardakht.HaghShaghel Then
                    '=============================
                    If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                        _HagheShaghelValue = GrdInfo.GetRow(I).Cells("FiNew").Value
                    End If
                End If
            End If
        Next
        ' These checks run in order: missing row, then missing amount. The date-dependent rule is
        ' reached only when this item is present with a non-zero amount and the execution date is
        ' valid.
        If Not _FogholadeSakhtiKar Then
            MsgBox("فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.", MsgBoxStyle.Critical, "خطا")
            err.SetError(GrdInfo, "فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
            _Validation = False
        ElseIf Not _FogholadeSakhtiKarValue Then
            MsgBox("فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید.", MsgBoxStyle.Critical, "خطا")
            err.SetError(GrdInfo, "فوق العاده سختی كار یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
            _Validation = False
        ElseIf TxtDtEjra.Text <> String.Empty AndAlso Validate_Date(TxtDtEjra.Text, , _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
            '=============
            If CLng(TxtDtEjra.Text.Split("/")(0)) > 1392 Or CLng(TxtDtEjra.Text.Split("/")(0)) = 1392 And CLng(TxtDtEjra.Text.Split("/")(1)) > 3 Or CLng(TxtDtEjra.Text.Split("/")(0)) = 1392 And CLng(TxtDtEjra.Text.Split("/")(1)) = 3 And CLng(TxtDtEjra.Text.Split("/")(2)) > 26 Then
                If Not _FogholadeShoghl Then
                    MsgBox("فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.", MsgBoxStyle.Critical, "خطا")
                    err.SetError(GrdInfo, "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیم را ثبت نمایید.")
                    _Validation = False
                ElseIf Not _FogholadeShoghlValue Then
                    MsgBox("فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید.", MsgBoxStyle.Critical, "خطا")
                    err.SetError(GrdInfo, "فوق العاده شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                    _Validation = False
                End If
            End If
        End If
        '==========
        If _HagheShoghlValue = 0 Then
            MsgBox("حق شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید.", MsgBoxStyle.Critical, "خطا")
            err.SetError(GrdInfo, "حق شغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
            _Validation = False
        Else
            If _HagheShaghelValue = 0 Then
                MsgBox("حق شاغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. مبلغ  این آیتم را ثبت نمایید.", MsgBoxStyle.Critical, "خطا")
                err.SetError(GrdInfo, "حق شاغل یكی از آیتم های محاسباتی در محاسبه بدهی كسور می باشد. این آیتم را ثبت نمایید.")
                _Validation = False
            ElseIf _HagheShaghelValue > _HagheShoghlValue * 0.75 Then
                MsgBox("حق شاغل نباید بیشتر از 75 درصد حق شغل باشد. مبلغ  این آیتم را تصحیح نمایید.", MsgBoxStyle.Critical, "خطا")
                err.SetError(GrdInfo, "حق شاغل نباید بیشتر از 75 درصد حق شغل باشد. مبلغ  این آیتم را تصحیح نمایید.")
                _Validation = False
            End If
        End If

    End Function

    ''' <summary>
    ''' Discards the current item table and builds a new one from the header controls, so manual
    ''' grid edits are lost on each click. Nothing happens unless the execution date is filled and
    ''' valid. Most items store an unscaled base in FiOld and that base times Calc_Zarib of the
    ''' date's first four characters in FiNew.
    ''' </summary>
    Private Sub BtnHesab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHesab.Click
        Dim f1 As Int64 = 0
        Dim Haghshaghel As Int64 = 0
        Dim HaghShoghl As Int64 = 0
        Dim TahsilatTajrobi As Int64 = 0
        Dim MaharatTajrobi As Int64 = 0
        Dim TatbighDaraje As Int64 = 0

        If TxtDtEjra.Text <> String.Empty And Validate_Date(TxtDtEjra.Text, , _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid Then
            '=================================== FpAsli=========================
            ObjClsTbItemHokm = New ClsTbItemHokm
            Dim Rowm As DataRow = ObjClsTbItemHokm.NewRow
            If Not IsNothing(CmbRasteh.SelectedValue) AndAlso Not IsDBNull(CmbRasteh.SelectedValue) And Not IsNothing(CmbRasteh.SelectedValue) Then

                ' Only Farhangi passes False as the eighth argument of Calc_Emtiaz_Shoghl. Every
                ' other value, and an empty selection, passes True.
                Select Case CmbRasteh.SelectedValue
                    Case _Rasteh.Farhangi
                        ' The base is computed twice: once scaled into f1 and once unscaled for
                        ' FiOld. For example, a base of 500 with a factor of 3 gives FiOld 500 and
                        ' FiNew 1500.
                        f1 = Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtDtEjra.Text, CmbMaghta.SelectedValue, False, 0, 0, Nothing, False) * Calc_Zarib(TxtDtEjra.Text.Substring(0, 4))
                        Rowm.Item("FiOld") = Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtDtEjra.Text, CmbMaghta.SelectedValue, False, 0, 0, Nothing, False)
                    Case Else
                        f1 = Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtDtEjra.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False) * Calc_Zarib(TxtDtEjra.Text.Substring(0, 4))
                        Rowm.Item("FiOld") = Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtDtEjra.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False)
                End Select
            Else
                f1 = Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtDtEjra.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False) * Calc_Zarib(TxtDtEjra.Text.Substring(0, 4))
                Rowm.Item("FiOld") = Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtDtEjra.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False)
            End If

            Rowm.Item("FiNew") = f1
            ' Code 86 is always added, even when its amount is zero.
            Rowm.Item("CodePardakht") = 86
            ObjClsTbItemHokm.Rows.Add(Rowm)
            '=========================================================
            Rowm = ObjClsTbItemHokm.NewRow
            ' Code 88 sums the two Madrak-based values and then scales the sum. FiOld below stores
            ' the unscaled sum.
            TatbighDaraje = (Calc_Emtiaz_Tahsilat(CmbMadrak.SelectedValue) + Calc_Emtiaz_Maharat(CmbMadrak.SelectedValue)) * Calc_Zarib(TxtDtEjra.Text.Substring(0, 4))
            Rowm.Item("FiOld") = Calc_Emtiaz_Tahsilat(CmbMadrak.SelectedValue) + Calc_Emtiaz_Maharat(CmbMadrak.SelectedValue)
            Rowm.Item("FiNew") = TatbighDaraje
            Rowm.Item("CodePardakht") = 88
            ObjClsTbItemHokm.Rows.Add(Rowm)
            '=========================================================
            Rowm = ObjClsTbItemHokm.NewRow
            ' The month and day are read from character positions 5 and 8, so the date text must
            ' be a four-digit year and two-digit month and day separated by single characters.
            ' When no Post item is selected, as with typed text, 0 is passed in its place.
            If CmbPost.SelectedIndex <> -1 Then
                HaghShoghl = ClsGlobal._calc_FogholadeShoghl(CLng(TxtDtEjra.Text.Substring(0, 4)), CInt(TxtDtEjra.Text.Substring(5, 2)) _
                                                , CInt(TxtDtEjra.Text.Substring(8, 2)), CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, NumGoroh.Value _
                                                          , CmbPost.SelectedValue, CmbRasteh.SelectedValue, 0, _Faraiand.Bazneshastegi, "")
            Else
                HaghShoghl = ClsGlobal._calc_FogholadeShoghl(CLng(TxtDtEjra.Text.Substring(0, 4)), CInt(TxtDtEjra.Text.Substring(5, 2)), CInt(TxtDtEjra.Text.Substring(8, 2)) _
                                                                            , CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, NumGoroh.Value, 0, CmbRasteh.SelectedValue, 0, _Faraiand.Bazneshastegi, "")

            End If

            Rowm.Item("FiNew") = HaghShoghl
            Rowm.Item("CodePardakht") = 2
            ' Code 2 is added only for a non-zero amount. FiOld is derived by dividing the amount
            ' by the factor; for example, 900,000 with a factor of 3 gives 300,000. FiOld stays
            ' empty when the factor is 0.
            If HaghShoghl <> 0 Then
                Dim Zarib As Integer = Calc_Zarib(TxtDtEjra.Text.Substring(0, 4))

                If Zarib <> 0 Then
                    Rowm.Item("FiOld") = HaghShoghl / Zarib
                End If
                ObjClsTbItemHokm.Rows.Add(Rowm)

            End If

            '=================================================
            Rowm = ObjClsTbItemHokm.NewRow
            ' A fixed base of 120 is scaled by the factor. For example, a factor of 3 gives 360.
            ' The row is skipped when the factor is 0, which makes the product 0.
            Haghshaghel = Calc_Zarib(TxtDtEjra.Text.Substring(0, 4)) * 120
            Rowm.Item("FiOld") = 120
            Rowm.Item("FiNew") = Haghshaghel
            Rowm.Item("CodePardakht") = 4
            If Haghshaghel <> 0 Then
                ObjClsTbItemHokm.Rows.Add(Rowm)
            End If
            '======================
            Rowm = ObjClsTbItemHokm.NewRow
            ' Code 90 is not scaled: FiOld is 0 and FiNew holds the Calc_TafavotTatbigh result for
            ' the Madrak unchanged.
            TahsilatTajrobi = Calc_TafavotTatbigh(CmbMadrak.SelectedValue)
            Rowm.Item("FiOld") = 0
            Rowm.Item("FiNew") = TahsilatTajrobi
            Rowm.Item("CodePardakht") = 90
            ObjClsTbItemHokm.Rows.Add(Rowm)
            '================================================

            GrdInfo.DataSource = ObjClsTbItemHokm

        End If
    End Sub

    ''' <summary>
    ''' Saves only after _Validation passes and the user answers Yes. The form closes with OK only
    ''' when the header and every item were written; otherwise it stays open for another attempt.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() Then
            If MsgBox("صحت بندهای پرداختی حكم را بررسی نمایید . آیا مطمئن هستید كه اطلاعات وارد شده صحیح می باشد؟", MsgBoxStyle.YesNo, "هشدار") = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                '==================================
                Dim ObjRecord As New ClsTbHokms.InfoTable
                ObjRecord._DtEjra = TxtDtEjra.Text
                ObjRecord._DtSodor = TxtDtSodor.Text
                ObjRecord._Reshte_Madrak = TxtReshtehTahsili.Text
                ObjRecord._SnHokm = TxtSnHokm.Text
                ObjRecord._Id_TbPrs = _Id_Prs

                ObjRecord._Madrak = CmbMadrak.SelectedValue
                ' Stores the selected id, or the typed text when no list item is selected,
                ' matching the Post rule in _Validation.
                ObjRecord._Post = If(CmbPost.SelectedIndex <> -1, CmbPost.SelectedValue, CmbPost.Text)
                ObjRecord._RASTEH = CmbRasteh.SelectedValue
                ObjRecord._Reshteh_Shoghli = CmbReshtehShoghli.SelectedValue
                ObjRecord._Rotbe = CmbRotbe.SelectedValue
                ObjRecord._Goroh = NumGoroh.Value
                ObjRecord._TypeHokm = _TypeHokm.BedehiBazneshastegi
                '==================================
                If _Nserial = -1 Then
                    ' _Insert returns the new header key, or -1 on failure, in which case nothing
                    ' else is written.
                    _Nserial = New ClsTbHokmsAccess()._Insert(ObjRecord)
                    If _Nserial <> -1 Then
                        ' Items are cleared under the new key before inserting, and the loop runs
                        ' only if this returned True.
                        Dim _ResultItemHokm As Boolean = New ClsTbItemHokmAccess()._Delete_All(_Nserial)
                        Dim I As Integer = 0
                        ' The loop stops at the first failed item insert, so later grid rows are
                        ' not written. Null cells leave the matching InfoTable fields at their
                        ' defaults.
                        While I < GrdInfo.RecordCount And _ResultItemHokm
                            Dim ObjRecordItemHokms As New ClsTbItemHokm.InfoTable
                            If Not IsDBNull(GrdInfo.GetRow(I).Cells("CodePardakht").Value) Then
                                ObjRecordItemHokms._CodePardakht = GrdInfo.GetRow(I).Cells("CodePardakht").Value
                            End If
                            If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                                ObjRecordItemHokms._FiNew = GrdInfo.GetRow(I).Cells("FiNew").Value
                            End If
                            If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiOld").Value) Then
                                ObjRecordItemHokms._FiOld = GrdInfo.GetRow(I).Cells("FiOld").Value
                            End If
                            ObjRecordItemHokms._ID_TbHokm = _Nserial
                            Dim ResultItemHokms As Int64 = New ClsTbItemHokmAccess()._Insert(ObjRecordItemHokms)
                            If ResultItemHokms = -1 Then
                                _ResultItemHokm = False
                            End If
                            I += 1
                        End While
                        If _ResultItemHokm Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                Else

                    ' The update branch targets the record held in _Nserial, then replaces all of
                    ' its items with the grid rows.
                    ObjRecord._Id_TbHokms = _Nserial
                    Dim _Result As Boolean = New ClsTbHokmsAccess()._Update(ObjRecord)
                    If _Result Then
                        ' If the header update fails, the stored items are left untouched and the
                        ' form stays open.
                        Dim _ResultItemHokm As Boolean = New ClsTbItemHokmAccess()._Delete_All(_Nserial)
                        Dim I As Integer = 0
                        While I < GrdInfo.RecordCount And _ResultItemHokm
                            Dim ObjRecordItemHokms As New ClsTbItemHokm.InfoTable
                            If Not IsDBNull(GrdInfo.GetRow(I).Cells("CodePardakht").Value) Then
                                ObjRecordItemHokms._CodePardakht = GrdInfo.GetRow(I).Cells("CodePardakht").Value
                            End If
                            If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiNew").Value) Then
                                ObjRecordItemHokms._FiNew = GrdInfo.GetRow(I).Cells("FiNew").Value
                            End If
                            If Not IsDBNull(GrdInfo.GetRow(I).Cells("FiOld").Value) Then
                                ObjRecordItemHokms._FiOld = GrdInfo.GetRow(I).Cells("FiOld").Value
                            End If
                            ObjRecordItemHokms._ID_TbHokm = _Nserial
                            ' All stored items were deleted above, so every row is inserted as a
                            ' new item, whether or not it carries an ID_TbItemHokm.
                            Dim ResultItemHokms As Int64 = New ClsTbItemHokmAccess()._Insert(ObjRecordItemHokms)
                            ' A failure ends the loop at the next check and keeps the form open.
                            ' Items deleted above and not yet reinserted stay missing until a
                            ' later OK succeeds.
                            If ResultItemHokms = -1 Then
                                _ResultItemHokm = False
                            End If
                            I += 1
                        End While
                        If _ResultItemHokm Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes with Cancel, saves nothing and leaves _Nserial as it is.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
