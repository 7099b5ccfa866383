' Confirms or cancels the FrmInsertHokm580 dialog, and gives the start and end date boxes
' select-on-focus and Escape-to-reset behaviour. On OK, the click handler first reloads system
' parameters for networked or SQL Express databases. It then builds an InfoTable and a DataRow
' from the form through _Fill_Var_Row and passes them, with the enabled state of GrpForm580 and
' GrpHokm, to _Validation_Hokm. Only when that returns True does it adjust amounts: while
' TbpKhadamat is visible, the value picked in cmbTypeHokm decides whether fields are zeroed, the
' _Hokm fields are recomputed from _Var_Row, nothing changes, or _Calc_All runs. The dialog then
' closes with OK; a failed validation leaves it open, and Cancel closes it with Cancel.
Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

#Region "MaskedTextBox"
    ''' <summary>
    ''' Selecting all on focus lets a newly typed date replace the whole mask content in one go
    ''' instead of being mixed with the old digits.
    ''' </summary>
    Private Sub TxtDtEnd_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TxtDtEnd.SelectAll()
    End Sub

    ''' <summary>
    ''' AscW gives the character code, which is compared with the Keys.Escape value 27.
    ''' </summary>
    Private Sub TxtDtEnd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Escape resets the box to the fixed text 1300/00/00 rather than emptying it, so the mask
        ' keeps a full date-shaped value.
        If AscW(e.KeyChar) = Keys.Escape Then
            TxtDtEnd.Text = "1300/00/00"
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Order matters here: parameters are refreshed, the row is filled from the form, validation
    ''' runs, and only then are amounts adjusted and the form closed.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnok.Click
        ' Only these two database types trigger _load_ParameterSystem, so what it loads is
        ' refreshed before validation and calculation; other types skip the reload.
        If _Current_DataBase = _TypeDataBase.Network _
        Or _Current_DataBase = _TypeDataBase.Local_SqlExperss Then
            FrmMain._load_ParameterSystem()
        End If


        ' _Tbl_Check, _Index_Selected and the two amounts below start at Nothing, -1 and 1 and are
        ' all handed to _Validation_Hokm; _Dt_Ejra is read from _DtEjra_Global at click time.
        Dim _Var_Row As New ClsHokm.InfoTable
        Dim _Tbl_Check As DataTable = Nothing
        Dim _Index_Selected As Integer = -1 'حالت دستکاری
        Dim _Dt_Ejra As String = _DtEjra_Global
        Dim _Code_Employee As Double

        'Fill Row Data Information
        _Code_Employee = 0
        ' _Fill_Var_Row reads the form into _Var_Row and returns the DataRow used by validation;
        ' _Code_Employee is set to 0 just before the call.
        Dim _Row As DataRow = _Fill_Var_Row(_Code_Employee, _Var_Row)
        'Its form setting.
        Dim _Is_Form580 As Boolean = GrpForm580.Enabled
        ' The enabled state of the two group boxes is passed to the validator, and GrpHokm.Enabled
        ' is checked again below before the _Hokm controls are rewritten.
        Dim _Is_Hokm As Boolean = GrpHokm.Enabled
        ' Validation receives this variable, while the later refill of the _Hokm controls reads
        ' _Var_Row directly.
        Dim _Var_Row_For_Check_DatesInfo As ClsHokm.InfoTable = _Var_Row
        Dim _Err_Provider As System.Windows.Forms.ErrorProvider = Nothing
        Dim _Mablagh_Daryafti_Hokm As Double = 1
        Dim _Mablagh_Daryafti_amd_JobName As Double = 1

        ' Everything after this check, including closing the form, happens only when
        ' _Validation_Hokm returns True.
        If _Validation_Hokm(_Tbl_Check, _Index_Selected, _Dt_Ejra, _Row,
                            _Is_Form580, _Is_Hokm, _Var_Row_For_Check_DatesInfo, _Err_Provider, _
                            _Mablagh_Daryafti_Hokm, _Mablagh_Daryafti_amd_JobName) = True Then


            ' Amounts are adjusted only while the TbpKhadamat tab is visible; otherwise the form
            ' closes with the values as entered.
            If TbpKhadamat.TabVisible = True Then
                'محاسبه برای احکام بازنشستگی که باید وضعیت
                'شما تعداد سنوات اشافی دارای کسور باشید.
                'بازنشستگی بدون حقوق و مزایا - قطعی
                'پنجاه درصد حقوق و ....
                'تمام امتیاز ها
                'امداد بخدمت.
                'جون حقوق این احکام را به صفر داده ایم 
                'احتیاج به محاسبه نداریم

                Select Case cmbTypeHokm.SelectedValue
                    ' For these two types only the five amount fields below are zeroed; the _Hokm
                    ' controls are left alone and _Calc_All is not called.
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No _
                    , ClsGlobal._TypeHokm_Bazneshastehi580._Ghebat

                        ' NumShoghl and NumShaghel are zeroed in this case only; the other cases
                        ' leave them as entered.
                        NumShoghl.Value = 0
                        NumShaghel.Value = 0
                        NumFogholadeSakhtiKar.Value = 0
                        NumFogholAdeShoghl.Value = 0
                        NumKhGang.Value = 0


                    ' Zeroes the listed allowance and score fields but leaves NumShoghl and
                    ' NumShaghel as entered; _Calc_All is not run for this type, so these values
                    ' are not recalculated before the form closes.
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._AzKarOftadegi
                        NumFogholAdeShoghl.Value = 0
                        NumKhGang.Value = 0
                        NumFogholAdeNeshanhaiDolai.Value = 0


                        NumFogholadeIsargari.Value = 0
                        NumFogholadeSakhtiKar.Value = 0
                        NumTadil.Value = 0
                        NumTafavotBandYe98.Value = 0
                        NumEmtiazFogholAdeShoghl.Value = 0
                        NumEmtiazKhGang.Value = 0
                        NumEmtiazFogholAdeNeshanhaiDolai.Value = 0

                        NumEmtiazFogholadeIsargari.Value = 0
                        NumEmtiazFogholadeSakhtiKar.Value = 0
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = 0
                        NumIsargari51.Value = 0
                        NumMabeoTefavoteT2BandZM87Isaragran.Value = 0
                        NumAeleMandi.Value = 0
                        NumBadiAboHava.Value = 0
                        NumOlad.Value = 0
                        NumTosea.Value = 0
                        NumFogholadeVige.Value = 0
                        NumEmtiazFogholadeVige.Value = 0
                        NumHadeaghalDaryafti.Value = 0

                        ' The _Hokm section is refilled only when GrpHokm is enabled: rank fields
                        ' are copied back from _Var_Row, the two base amounts are recomputed, and
                        ' the remaining _Hokm amounts are zeroed.
                        If GrpHokm.Enabled = True Then
                            CmbRaste_Hokm.SelectedValue = _Var_Row._Raste_Hokm
                            NumTabaghe_Hokm.Value = _Var_Row._Tabaghe_Hokm
                            CmbRotbe_Hokm.SelectedValue = _Var_Row._Rotbe_Hokm
                            CmbRotbeHerfei_Hokm.SelectedValue = _Var_Row._RotbeHerfei_Hokm
                            NumGeradeRotbe_Hokm.Value = _Var_Row._GradeRotbe_Hokm
                            CmbCourse_Hokm.SelectedValue = _Var_Row._Course_Hokm
                            '---------------------
                            If CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01 - Math.Floor(CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01) > 0.6 Then
                                ' The product of the score field, _Var_Row._Score and
                                ' NumDarsadZarib taken as a percent is rounded up only when its
                                ' fractional part exceeds 0.6, otherwise taken down. For example,
                                ' 10 × 1.35 × 50 × 0.01 = 6.75 gives 7, while 10 × 1.27 × 50 ×
                                ' 0.01 = 6.35 gives 6; a fraction of exactly 0.6 also goes down.
                                NumShoghl_Hokm.Value = Math.Ceiling(CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)

                            Else
                                NumShoghl_Hokm.Value = Math.Floor(CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)
                            End If
                            '---------------------
                            If CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01 - Math.Floor(CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01) > 0.6 Then
                                ' Same 0.6 rounding rule as NumShoghl_Hokm, applied to
                                ' NumEmtiazShaghel_Hokm.
                                NumShaghel_Hokm.Value = Math.Ceiling(CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)
                            Else
                                NumShaghel_Hokm.Value = Math.Floor(CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)
                            End If

                            NumFogholAdeShoghl_Hokm.Value = 0
                            NumKhGang_Hokm.Value = 0
                            NumFogholAdeNeshanhaiDolai_Hokm.Value = 0

                            NumFogholadeIsargari_Hokm.Value = 0
                            NumFogholadeSakhtiKar_Hokm.Value = 0
                            NumTadil_Hokm.Value = 0
                            NumTafavotBandYe98_Hokm.Value = 0
                            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value = 0
                            NumEmtiazFogholAdeShoghl_Hokm.Value = 0
                            NumEmtiazKhGang_Hokm.Value = 0
                            NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value = 0

                            NumEmtiazFogholadeIsargari_Hokm.Value = 0
                            NumEmtiazFogholadeSakhtiKar_Hokm.Value = 0
                            NumEmtiazTadil_Hokm.Value = 0
                            NumEmtiazTafavotBandYe98_Hokm.Value = 0

                            NumIsargari51_Hokm.Value = 0
                            NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value = 0
                            NumAeleMandi_Hokm.Value = 0
                            NumBadiAboHava_Hokm.Value = 0
                            NumOlad_Hokm.Value = 0
                            NumTosea_Hokm.Value = 0
                            NumFogholadeVige_Hokm.Value = 0
                            NumEmtiazFogholadeVige_Hokm.Value = 0
                            NumHadeaghalDaryafti_Hokm.Value = 0
                        End If
                        '------------------------------------------------
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._AmadehBekhedmat
                        ' Like the _AzKarOftadegi case, except that NumTadil and
                        ' NumTafavotBandYe98 are left as entered. In the _Hokm section below,
                        ' NumTadil_Hokm, NumTafavotBandYe98_Hokm, their Emtiaz fields,
                        ' NumAeleMandi_Hokm and NumOlad_Hokm are also not zeroed.
                        NumFogholAdeShoghl.Value = 0
                        NumKhGang.Value = 0
                        NumFogholAdeNeshanhaiDolai.Value = 0
                        NumFogholadeIsargari.Value = 0
                        NumFogholadeSakhtiKar.Value = 0
                        '
                        NumEmtiazFogholAdeShoghl.Value = 0
                        NumEmtiazKhGang.Value = 0
                        NumEmtiazFogholAdeNeshanhaiDolai.Value = 0

                        NumEmtiazFogholadeIsargari.Value = 0
                        NumEmtiazFogholadeSakhtiKar.Value = 0
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400.Value = 0
                        NumIsargari51.Value = 0
                        NumMabeoTefavoteT2BandZM87Isaragran.Value = 0
                        NumAeleMandi.Value = 0
                        NumBadiAboHava.Value = 0
                        NumOlad.Value = 0
                        NumTosea.Value = 0
                        NumFogholadeVige.Value = 0
                        NumEmtiazFogholadeVige.Value = 0
                        NumHadeaghalDaryafti.Value = 0

                        ' The same refill as in the _AzKarOftadegi case, subject to the same
                        ' GrpHokm check.
                        If GrpHokm.Enabled = True Then
                            CmbRaste_Hokm.SelectedValue = _Var_Row._Raste_Hokm
                            NumTabaghe_Hokm.Value = _Var_Row._Tabaghe_Hokm
                            CmbRotbe_Hokm.SelectedValue = _Var_Row._Rotbe_Hokm
                            CmbRotbeHerfei_Hokm.SelectedValue = _Var_Row._RotbeHerfei_Hokm
                            NumGeradeRotbe_Hokm.Value = _Var_Row._GradeRotbe_Hokm
                            CmbCourse_Hokm.SelectedValue = _Var_Row._Course_Hokm
                            '---------------------
                            If CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01 - Math.Floor(CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01) > 0.6 Then
                                ' Rounded up only when the fraction exceeds 0.6, as in the
                                ' _AzKarOftadegi case.
                                NumShoghl_Hokm.Value = Math.Ceiling(CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)

                            Else
                                NumShoghl_Hokm.Value = Math.Floor(CDbl(NumEmtiazShoghl_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)
                            End If
                            '---------------------

                            If CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01 - Math.Floor(CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01) > 0.6 Then
                                ' The same 0.6 rounding rule for the NumShaghel_Hokm amount.
                                NumShaghel_Hokm.Value = Math.Ceiling(CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)
                            Else
                                NumShaghel_Hokm.Value = Math.Floor(CDbl(NumEmtiazShaghel_Hokm.Value) * _Var_Row._Score * CDbl(NumDarsadZarib.Value) * 0.01)
                            End If

                            NumFogholAdeShoghl_Hokm.Value = 0
                            NumKhGang_Hokm.Value = 0
                            NumFogholAdeNeshanhaiDolai_Hokm.Value = 0

                            NumFogholadeIsargari_Hokm.Value = 0
                            NumFogholadeSakhtiKar_Hokm.Value = 0
                            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm.Value = 0
                            NumEmtiazFogholAdeShoghl_Hokm.Value = 0
                            NumEmtiazKhGang_Hokm.Value = 0
                            NumEmtiazFogholAdeNeshanhaiDolai_Hokm.Value = 0

                            NumEmtiazFogholadeIsargari_Hokm.Value = 0
                            NumEmtiazFogholadeSakhtiKar_Hokm.Value = 0

                            NumIsargari51_Hokm.Value = 0
                            NumMabeoTefavoteT2BandZM87Isaragran_Hokm.Value = 0
                            NumBadiAboHava_Hokm.Value = 0
                            NumTosea_Hokm.Value = 0
                            NumFogholadeVige_Hokm.Value = 0
                            NumEmtiazFogholadeVige_Hokm.Value = 0
                            NumHadeaghalDaryafti_Hokm.Value = 0
                        End If
                    ' The two fifty-percent types change nothing. Any type not matched by a case
                    ' falls to Case Else, the only branch that calls _Calc_All.
                    Case ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_Full _
                    , ClsGlobal._TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full

                        'Do Nothing
                    Case Else
                        '----------محاسبه
                        _Calc_All()
                        '-------------
                End Select


            End If
            ' Reached only after validation passes; setting DialogResult before Close lets a
            ' caller that opened the form with ShowDialog read OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Cancel closes without validating or changing any field and returns DialogResult.Cancel.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "MaskedTextBox"
    ''' <summary>
    ''' Same select-on-focus behaviour as the end date box, so a typed date replaces the whole mask.
    ''' </summary>
    Private Sub TxtDtStart_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TxtDtStart.SelectAll()
    End Sub

    Private Sub TxtDtStart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' As with the end date, Escape restores 1300/00/00 instead of clearing the box.
        If AscW(e.KeyChar) = Keys.Escape Then
            TxtDtStart.Text = "1300/00/00"
        End If
    End Sub
#End Region


End Class
