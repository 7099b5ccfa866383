' Computes the job-score and salary-component figures of the form-580 entry screen from its combo
' boxes, numeric fields and start-date text, and writes each result back into a NumericUpDown
' control. _Calc_Shoghl turns the rank inputs into a percentage-scaled score and then a rounded
' amount, once for the form-580 controls and, when GrpHokm is enabled, again for the _Hokm
' controls. _Calc_Hoghogh builds two parallel salary chains, one based on the start-date year and
' one on NumSal, where each allowance depends on sums of the ones before it.
' _Cal_FogholadeModiriat compares the post's stored hardship and management scores with the form
' and offers to adopt them. Each calculation runs only while the form is loaded, not closed and
' its state is not _None, and TxtDtStart is read as a "yyyy/mm/dd" string.
Imports Misarel.ClsTbBimeh.InfoTable
Imports Misarel.ClsTbBimeh
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Runtime.InteropServices

Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

#Region "Form 580 Calculation"
    'Sub for calculate Emtiaz Shoghl
    Public Sub _Calc_Shoghl()
        ' Outside a loaded, open form with a real state, nothing is recalculated and the controls
        ' keep their current values.
        If _Form_Loaded And Not _Form_Closed And Not _Form_State = ClsGlobal._state._None Then
            ' The three listed hokm types get their score rounded to three decimals, half away
            ' from zero, while every other type keeps the raw product. Both branches scale the
            ' result by NumDarsadZarib as a percent, so a score of 120 with 80 gives 96.
            If cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK Or
                cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_Sayer Or
                cmbTypeHokm.SelectedValue = ClsGlobal._TypeHokm_Bazneshastehi580._ModifyScoreHaghShoghl Then

                ' When no type is selected, or its value is null, the type counts as 0, and only
                ' the MKK type replaces the start date with the fixed 1388/01/01. The course is
                ' forced to _Edari when the all-multiply flag is set. The boolean is False when
                ' rank grading is shown, its flag is on, NumGeradeRotbe is nonzero and the start
                ' date is 1400/06/31 or later. Otherwise it is the all-multiply flag, or the
                ' special-allowance flag together with a nonzero NumFogholadeVige and an _Edari
                ' course. The And operators do not short-circuit, so the date text must hold at
                ' least ten characters or Substring throws.
                NumEmtiazShoghl.Value = Math.Round(ClsGlobal.Calc_Emtiaz_Shoghl(NumTabaghe.Value,
                                                                                   CmbRotbe.SelectedValue,
                                                                                   CmbRotbeHerfei.SelectedValue,
                                                                                   CmbRaste.SelectedValue,
                                                                                   NumGeradeRotbe.Value,
                                                                                    IIf(IIf(((cmbTypeHokm.SelectedIndex <> -1) And (Not IsDBNull(cmbTypeHokm.SelectedValue)) And (Not IsNothing(cmbTypeHokm.SelectedValue))), cmbTypeHokm.SelectedValue, 0) = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, "1388/01/01", TxtDtStart.Text),
                                                                                    IIf(ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1, ClsGlobal._Course._Edari, CmbCourse.SelectedValue),
                                                                                    IIf(ClsGlobal._Form580_RotbeBandi_Show And ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And (Not NumGeradeRotbe.Value = 0) And (CDbl(TxtDtStart.Text.Substring(0, 4)) > 1400 Or (CDbl(TxtDtStart.Text.Substring(0, 4)) = 1400 And (CDbl(TxtDtStart.Text.Substring(5, 2)) > 6 Or ((CDbl(TxtDtStart.Text.Substring(5, 2)) = 6) And (CDbl(TxtDtStart.Text.Substring(8, 2)) = 31))))), False, ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1 Or
                                                                                   ((ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And (Not NumFogholadeVige.Value = 0)) And (CmbCourse.SelectedValue = ClsGlobal._Course._Edari))),
                                                                                     NumEmtiazFogholadeVige.Value,
                                                                                     CmbPost_Maghamat.SelectedValue,
                                                                                     cmbTypeHokm.SelectedValue, False) * NumDarsadZarib.Value * 0.01, 3, MidpointRounding.AwayFromZero)

            Else
                ' Same arguments as the branch above, but without the three-decimal rounding.
                NumEmtiazShoghl.Value = ClsGlobal.Calc_Emtiaz_Shoghl(NumTabaghe.Value,
                                                                         CmbRotbe.SelectedValue,
                                                                         CmbRotbeHerfei.SelectedValue,
                                                                         CmbRaste.SelectedValue,
                                                                         NumGeradeRotbe.Value,
                                                                          IIf(IIf(((cmbTypeHokm.SelectedIndex <> -1) And (Not IsDBNull(cmbTypeHokm.SelectedValue)) And (Not IsNothing(cmbTypeHokm.SelectedValue))), cmbTypeHokm.SelectedValue, 0) = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, "1388/01/01", TxtDtStart.Text),
                                                                         IIf(ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1, ClsGlobal._Course._Edari, CmbCourse.SelectedValue),
                                                                IIf(ClsGlobal._Form580_RotbeBandi_Show And ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And (Not NumGeradeRotbe.Value = 0) And (CDbl(TxtDtStart.Text.Substring(0, 4)) > 1400 Or (CDbl(TxtDtStart.Text.Substring(0, 4)) = 1400 And (CDbl(TxtDtStart.Text.Substring(5, 2)) > 6 Or ((CDbl(TxtDtStart.Text.Substring(5, 2)) = 6) And (CDbl(TxtDtStart.Text.Substring(8, 2)) = 31))))), False, ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1 Or
                                                                ((ClsGlobal._Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And (Not NumFogholadeVige.Value = 0)) And (CmbCourse.SelectedValue = ClsGlobal._Course._Edari))),
                                                                 NumEmtiazFogholadeVige.Value,
                                                                 CmbPost_Maghamat.SelectedValue,
                                                                 cmbTypeHokm.SelectedValue, False) * NumDarsadZarib.Value * 0.01
            End If
            ' NumShoghl is the score times NumDefaultZarib times _Zarib_For_Calc_Hoghogh_Form580,
            ' rounded half upward by comparing the fractional part with 0.5. For example, 1234.5
            ' becomes 1235 and 1234.49 becomes 1234. A negative product such as -2.5 also has a
            ' fraction of 0.5, so it goes up to -2.
            If CDbl(NumEmtiazShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580 - Math.Floor(CDbl(NumEmtiazShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580) >= 0.5 Then
                NumShoghl.Value = Math.Ceiling(CDbl(NumEmtiazShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
            Else
                NumShoghl.Value = Math.Floor(CDbl(NumEmtiazShoghl.Value * NumDefaultZarib.Value) * _Zarib_For_Calc_Hoghogh_Form580)
            End If

            ' The _Hokm copy repeats the score for the current ruling's controls. It always passes
            ' False for the multiply flag and True as the last argument, and it still uses the
            ' same type, start date, course and NumDarsadZarib as the form-580 side.
            If GrpHokm.Enabled Then
                NumEmtiazShoghl_Hokm.Value = ClsGlobal.Calc_Emtiaz_Shoghl(NumTabaghe_Hokm.Value,
                                                                             CmbRotbe_Hokm.SelectedValue,
                                                                             CmbRotbeHerfei_Hokm.SelectedValue,
                                                                             CmbRaste_Hokm.SelectedValue,
                                                                             NumGeradeRotbe_Hokm.Value,
                                                                              IIf(IIf(((cmbTypeHokm.SelectedIndex <> -1) And (Not IsDBNull(cmbTypeHokm.SelectedValue)) And (Not IsNothing(cmbTypeHokm.SelectedValue))), cmbTypeHokm.SelectedValue, 0) = ClsGlobal._TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK, "1388/01/01", TxtDtStart.Text),
                                                                             IIf(ClsGlobal._Form580_Shoghl_Calc_All_By_Mutiply_1, ClsGlobal._Course._Edari, CmbCourse.SelectedValue),
                                                                              False,
                                                                             NumEmtiazFogholadeVige_Hokm.Value,
                                                                             CmbPost_Maghamat_Hokm.SelectedValue,
                                                                             cmbTypeHokm.SelectedValue, True) * NumDarsadZarib.Value * 0.01
                ' The amount factor comes from Calc_Zarib for the start year, except in 1397,
                ' where info._Score is used, or the fixed 1797 when that score is 0. Rounding is
                ' half upward as for NumShoghl, but NumDefaultZarib does not enter this product.
                If (NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), IIf(info._Score = 0, 1797, info._Score))) - Math.Floor(NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), IIf(info._Score = 0, 1797, info._Score))) >= 0.5 Then
                    NumShoghl_Hokm.Value = Math.Ceiling(NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), IIf(info._Score = 0, 1797, info._Score)))
                Else
                    NumShoghl_Hokm.Value = Math.Floor(NumEmtiazShoghl_Hokm.Value * IIf(Not CDbl(TxtDtStart.Text.Substring(0, 4)) = 1397, ClsGlobal.Calc_Zarib(TxtDtStart.Text.Substring(0, 4), 0), IIf(info._Score = 0, 1797, info._Score)))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the salary components in two columns: the Ham fields use the base for the start-date
    ''' year and the Hesab fields the base for NumSal. Both columns use the same percentages, which
    ''' are taken from the start date.
    ''' </summary>
    Public Sub _Calc_Hoghogh()

        ' Every listed combo must have a selection and NumGoroh must be nonzero; otherwise the
        ' whole calculation is skipped and earlier values stay.
        Dim Valid As Boolean
        Valid = True
        If CmbMadrak.SelectedIndex = -1 Then Valid = False
        If CmbMaghta.SelectedIndex = -1 Then Valid = False
        If CmbRastehHam.SelectedIndex = -1 Then Valid = False
        If CmbReshtehShoghli.SelectedIndex = -1 Then Valid = False
        If CmbRotbeh_n.SelectedIndex = -1 Then Valid = False
        If CmbTaahol.SelectedIndex = -1 Then Valid = False
        If CmbTypeHokmHam.SelectedIndex = -1 Then Valid = False
        If CmbPostHam.SelectedIndex = -1 Then Valid = False
        If NumGoroh.Value = 0 Then Valid = False

        If Valid And _Form_Loaded And Not _Form_Closed And Not _Form_State = ClsGlobal._state._None Then

            'calculate Mabna
            NumMabna.Value = ClsGlobal._Calc_Mabna(NumGoroh.Value, TxtDtStart.Text.Split("/"c)(0))
            ' The second base uses the same group but the year in NumSal, which is what separates
            ' the Hesab column from the Ham column.
            NumMabnaHesab.Value = ClsGlobal._Calc_Mabna(NumGoroh.Value, NumSal.Value)
            'calculate Fogholadeh Sakhti Kar and Fogholadeh Barjastegi 26-01-1400
            Dim Darsad_FogholSakhtiKar As Double = 0.01 * ClsGlobal._calc_FogholadeShoghl(TxtDtStart.Text.Split("/"c)(0), TxtDtStart.Text.Split("/"c)(1), TxtDtStart.Text.Split("/"c)(2),
                                        CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, NumGoroh.Value, CmbPostHam.SelectedValue, CmbRastehHam.SelectedValue, 0, ClsGlobal._Faraiand.Bazneshastegi, "")
            ' The percentage from _calc_FogholadeShoghl is divided by 100 and applied to each
            ' base, so 30 with a base of 1,000,000 gives 300,000.
            NumFogholadeShoghlHam.Value = Darsad_FogholSakhtiKar * NumMabna.Value
            NumFogholadeShoghlHesab.Value = Darsad_FogholSakhtiKar * NumMabnaHesab.Value
            ' When the box is unchecked, the two Barjastegi fields keep whatever they already
            ' hold, and that value still enters the totals below.
            If Ckbbarjestegi.Checked Then
                NumBarjastegi.Value = NumMabna.Value * ClsGlobal._Darsad_FogholadeBarjestegi * 0.01
                NumBarjastegiHesab.Value = NumMabnaHesab.Value * ClsGlobal._Darsad_FogholadeBarjestegi * 0.01
            End If
            ' The hardship amount is set for both columns but is not part of the totals built
            ' below.
            NumSaktiKarHam.Value = NumMabna.Value * ClsGlobal._Darsad_FogholadeSakhtiKar * 0.01
            NumSaktiKarHesab.Value = NumMabnaHesab.Value * ClsGlobal._Darsad_FogholadeSakhtiKar * 0.01
            'calculate Fogholadeh Hagh - Masoliat (new) 28-02-1399
            Dim Darsad_Hagh_Masoliat As Double = 0.01 * ClsGlobal._Calc_HaghMasoliat(TxtDtStart.Text.Split("/"c)(0), NumDaraje.Value, CmbPostHam.SelectedValue, CmbMaghta.SelectedValue, TxtDtStart.Text.Split("/"c)(1), TxtDtStart.Text.Split("/"c)(2), "")
            NumHaghMasoliat.Value = NumMabna.Value * Darsad_Hagh_Masoliat
            NumHaghMasoliatHesab.Value = NumMabnaHesab.Value * Darsad_Hagh_Masoliat

            ' The running totals are Int64, so each Decimal sum is rounded to a whole number when
            ' assigned, with Visual Basic rounding halves to even. Each later addition of a
            ' Decimal value is rounded again in the same way.
            Dim Mangolha_Ham As Int64 = NumMabna.Value + NumAfzayeshSanavati.Value + NumFogholadeShoghlHam.Value + NumBarjastegi.Value + NumHaghMasoliat.Value
            Dim Mangolha_Hesab As Int64 = NumMabnaHesab.Value + NumAfzayeshSanavati.Value + NumFogholadeShoghlHesab.Value + NumBarjastegiHesab.Value + NumHaghMasoliatHesab.Value
            'calculate Hadeaghal Maash and Hadeaghal Jazb Ham and Calulate Jazb
            NumHadeaghalDaryafti_ham.Value = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(TxtDtStart.Text.Split("/"c)(0), Mangolha_Ham, ClsGlobal._Jensiat.Mard, CmbTaahol.SelectedValue, "", True)
            ' The minimum-receipt top-up is computed once, from the Ham total, for Mard and the
            ' selected marital status. It is added to both totals, so the Hesab column reuses the
            ' Ham figure.
            Mangolha_Ham = Mangolha_Ham + NumHadeaghalDaryafti_ham.Value
            Mangolha_Hesab = Mangolha_Hesab + NumHadeaghalDaryafti_ham.Value
            ' The attraction percentage is applied to totals that already include the minimum
            ' top-up, and its amount is added before the special allowance is computed. These
            ' three steps must therefore stay in this order.
            Dim Darsad_FogholadeJazb As Double = 0.01 * ClsGlobal._Calc_FogholAdeJazb(TxtDtStart.Text.Split("/"c)(0), NumGoroh.Value, 0, CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, TxtDtStart.Text.Split("/"c)(1), CmbPostHam.SelectedValue, "")
            NumJazb.Value = Darsad_FogholadeJazb * Mangolha_Ham
            NumJazbHesab.Value = Darsad_FogholadeJazb * Mangolha_Hesab
            Mangolha_Ham = Mangolha_Ham + NumJazb.Value
            Mangolha_Hesab = Mangolha_Hesab + NumJazbHesab.Value

            'calculate Fogholadeh Vijheh 06-05-1398
            NumVigeHAm.Value = ClsGlobal._Calc_FogholAdeVizheh(TxtDtStart.Text.Split("/"c)(0), TxtDtStart.Text.Split("/"c)(1), Mangolha_Ham, CmbRotbeh_n.SelectedValue, 0, 0, ClsGlobal._Course._Edari, 0, ClsGlobal._Form580_Vige_Calc_1400_By_Zarib_1399, "", False)
            ' Each column's special allowance is computed from its full total, including the
            ' attraction amount just added.
            NumVijehHesab.Value = ClsGlobal._Calc_FogholAdeVizheh(TxtDtStart.Text.Split("/"c)(0), TxtDtStart.Text.Split("/"c)(1), Mangolha_Hesab, CmbRotbeh_n.SelectedValue, 0, 0, ClsGlobal._Course._Edari, 0, ClsGlobal._Form580_Vige_Calc_1400_By_Zarib_1399, "", False)
        End If
    End Sub

    ''' <summary>
    ''' Returns the management score and, when the form-580 group is active and the start date
    ''' validates, checks the post's stored scores against the form.
    ''' </summary>
    Function _Cal_FogholadeModiriat() As Integer
        Dim _EmtiazModiriat As Integer
        ' The score to return is read here, from the form-580 control when GrpForm580 is enabled
        ' and otherwise from the _Hokm one. Converting it to Integer rounds halves to even.
        _EmtiazModiriat = IIf(GrpForm580.Enabled, NumEmtiazFogholadeModiriat.Value, NumEmtiazFogholadeModiriat_Hokm.Value)
        ' The date must pass Validate_Date before the loop slices it into year, month and day.
        If GrpForm580.Enabled And Not _Form_State = ClsGlobal._state._None And ClsGlobal._Form580_FogholadeModiriat_Defined And _Form_Loaded And Not _Form_Closed _
            And ClsGlobal.Validate_Date(TxtDtStart.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            ' The post's hardship and management scores, each stored under its own kind.
            For Each _Score As KeyValuePair(Of ClsGlobal._Type_Paramrter_Score_Hokm, NumericUpDown) In New Dictionary(Of ClsGlobal._Type_Paramrter_Score_Hokm, NumericUpDown) From {
                {ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeSakhtikar, NumEmtiazFogholadeSakhtiKar}, {ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeModiriat, NumEmtiazFogholadeModiriat}}
                Dim _InfoSakhtiKarPost As ClsTBSakhtiKarPostView.InfoTable = New ClsTBSakhtiKarPostView.InfoTable
                _InfoSakhtiKarPost._NamePost = ClsGlobal._FixFarsi_Hokm(CmbNamePost.Text)
                _InfoSakhtiKarPost._Type_TbSakhtiKarPost = _Score.Key
                ' The date key is packed as FrmInsertSakhtiKarPost stores it: year*10000 + month*100 +
                ' day. For example, 1400/06/31 gives 14000631.
                _InfoSakhtiKarPost._DateStart = CDbl(TxtDtStart.Text.Substring(0, 4)) * 10000 + (CDbl(TxtDtStart.Text.Substring(5, 2)) * 100 + (CDbl(TxtDtStart.Text.Substring(8, 2))))
                Dim _AccessSakhtiKarPost As ClsTBSakhtiKarPostAccess = New ClsTBSakhtiKarPostAccess
                Dim dt As ClsTBSakhtiKarPostView
                ' The lookup matches on the normalized post name, the score kind and the packed
                ' date key.
                dt = _AccessSakhtiKarPost._SearchView(_InfoSakhtiKarPost, ClsGlobal._TypeDataBase.None, "")
                ' Only a single matching row is used; zero or several rows, or a null value, leave
                ' the control unchanged.
                If dt.Rows.Count() = 1 Then
                    If (Not IsDBNull(dt.Rows(0)("Value_TbSakhtiKarPost"))) Then
                        If Not _Score.Value.Value = dt.Rows(0)("Value_TbSakhtiKarPost") Then
                            ' When the stored value differs from the control, a Yes/No box shows
                            ' it and names the kind, hardship or management. Only Yes copies it
                            ' into the control.
                            If MsgBox(" امتياز فوق العاده " & IIf(_Score.Key = ClsGlobal._Type_Paramrter_Score_Hokm._FogholadeSakhtikar, "سختي كار", "مديريت") & " پست مورد نظر " & dt.Rows(0)("Value_TbSakhtiKarPost") & " مي باشد .آيا امتياز مذكور لحاظ گردد ", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1, "") = MsgBoxResult.Yes Then
                                _Score.Value.Value = dt.Rows(0)("Value_TbSakhtiKarPost")
                            End If
                        End If
                    End If
                End If
            Next
        End If
        ' The value was read before the loop, so a score accepted above changes only the control,
        ' not what this call returns.
        Return _EmtiazModiriat
    End Function
#End Region

End Class
