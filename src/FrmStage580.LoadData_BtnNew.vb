Imports Janus.Windows.GridEX
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    ' True while LoadData or _Set_Period writes the period counters, so their ValueChanged
    ' handler does not recompute the pension for every intermediate value.
    Dim _Loading_Period As Boolean = False

    ''' <summary>
    ''' Reloads one grid of the form from the database: 0 decrees (grdinfo, objClsHokm), 1 to 4
    ''' the service tables One to Four, 5 the heirs. Everything is read by this form's header
    ''' (_Nserial_TbH580) and form type. With _Focus the reloaded grid takes the focus, so the
    ''' toolbar commands that follow the active grid keep acting on it.
    ''' </summary>
    Sub LoadData(ByVal _Index As Integer, Optional ByVal _Focus As Boolean = False)
        Select Case _Index
            Case 0
                Dim _Tb As New ClsHokm
                If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
                    Dim _InfoTbl As New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable
                    _InfoTbl._ID_TbH580 = Me._Nserial_TbH580
                    _InfoTbl._selected_TbHeaderHokm580 = ClsGlobal._Selection._By_Header
                    _InfoTbl._Type_For_Form_Hokm_TbHeaderHokm580 = _Var_Type_For_Form
                    ' The detail view carries the ClsHokm column names; columns that ClsHokm
                    ' does not have are dropped.
                    _Tb.Merge(New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(_InfoTbl), False, MissingSchemaAction.Ignore)
                Else
                    Dim _Info As New ClsHokm.InfoTable
                    _Info._ID_TbH580 = Me._Nserial_TbH580
                    _Info._Id_TbPrs = Me._Nserial
                    _Info._selected = ClsGlobal._Selection._By_Header
                    _Info._Type_For_Form_Hokm = _Var_Type_For_Form
                    _Tb = New ClsHokmAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                End If
                objClsHokm = _Tb
                Dim _Dv As New DataView(objClsHokm)
                _Dv.Sort = "Dtstart asc,Show asc"
                grdinfo.DataSource = _Dv
                _Intialize_GrdInfo(objClsHokm)
                ' Days covered by the registered decrees (Show above 1000 or not set).
                Dim _SumPer As Long = 0
                _Dv.RowFilter = "Show > 1000 or Show is null"
                For I As Integer = 0 To _Dv.Count - 1
                    If Not IsDBNull(_Dv(I)("Per")) Then _SumPer += CLng(_Dv(I)("Per"))
                Next
                _Dv.RowFilter = String.Empty
                TxtSumPer.Text = _SumPer
                _Set_Period()
                If objClsHokm.Rows.Count <> 0 And _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Then Calc_Hoghogh()
                If _Focus Then grdinfo.Focus()
            Case 1
                Dim _Info As New ClsTbOne.InfoTable
                _Info._Selection = ClsGlobal._Selection._By_Header
                _Info._ID_TbH580 = Me._Nserial_TbH580
                _Info._Id_TbPrs = Me._Nserial
                _Info._Type_For_Form_TbOne = _Var_Type_For_Form
                grdInfoOne.DataSource = New ClsTbOneAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                If _Focus Then grdInfoOne.Focus()
            Case 2
                Dim _Info As New ClsTbTwo.InfoTable
                _Info._selection = ClsGlobal._Selection._By_Header
                _Info._ID_TbH580 = Me._Nserial_TbH580
                _Info._Id_TbPrs = Me._Nserial
                _Info._Type_For_Form_TbTwo = _Var_Type_For_Form
                GrdinfoTwo.DataSource = New ClsTbTwoAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                If _Focus Then GrdinfoTwo.Focus()
            Case 3
                Dim _Info As New ClsTbThree.InfoTable
                _Info._selection = ClsGlobal._Selection._By_Header
                _Info._ID_TbH580 = Me._Nserial_TbH580
                _Info._Id_TbPrs = Me._Nserial
                _Info._Type_For_Form_TbThree = _Var_Type_For_Form
                GrdinfoThree.DataSource = New ClsTbThreeAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                If _Focus Then GrdinfoThree.Focus()
            Case 4
                Dim _Info As New ClsTbFour.InfoTable
                _Info._Selection = ClsGlobal._Selection._By_Header
                _Info._ID_TbH580 = Me._Nserial_TbH580
                _Info._Id_TbPrs = Me._Nserial
                _Info._Type_For_Form_TbFour = _Var_Type_For_Form
                GrdinfoFour.DataSource = New ClsTbFourAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                If _Focus Then GrdinfoFour.Focus()
            Case 5
                Dim _Info As New ClsTbVares.InfoTable
                _Info._Selected = ClsGlobal._Selection._By_Header
                _Info._ID_TbH580 = Me._Nserial_TbH580
                _Info._Id_TbPrs = Me._Nserial
                GrdVares.DataSource = New ClsTbVaresAccess()._Search(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
                If _Focus Then GrdVares.Focus()
        End Select
    End Sub

    ''' <summary>
    ''' Recomputes the service period after the service tables changed: the three counters from
    ''' table One (_Calc_sanavat) and the days of that service that lie before 1403/05/03, which
    ''' Calc_Hoghogh reads in the automatic-years mode.
    ''' </summary>
    Sub _Set_Period()
        _Loading_Period = True
        _Calc_sanavat()
        _Loading_Period = False

        Dim _Info_TbOne As New ClsTbOne.InfoTable
        _Info_TbOne._ID_TbH580 = Me._Nserial_TbH580
        _Info_TbOne._Id_TbPrs = Me._Nserial
        _Info_TbOne._Selection = ClsGlobal._Selection._By_Header
        _Info_TbOne._Type_For_Form_TbOne = Me._Var_Type_For_Form
        Dim _dt As ClsTbOne = New ClsTbOneAccess()._Search(_Info_TbOne, Nothing, ClsGlobal._TypeDataBase.None, "")
        Const _Dt_14030503 As String = "1403/05/03"
        _SumDays_Before_14030503 = 0
        For Each _Row As DataRow In _dt.Rows
            Dim _Days As Long = IIf(IsDBNull(_Row("Years_TbOne")), 0, _Row("Years_TbOne")) * 360 + IIf(IsDBNull(_Row("Month_TbOne")), 0, _Row("Month_TbOne")) * 30 + IIf(IsDBNull(_Row("Days_TbOne")), 0, _Row("Days_TbOne"))
            Dim _DtS As String = IIf(IsDBNull(_Row("StartDate_TbOne")), String.Empty, _Row("StartDate_TbOne"))
            Dim _DtE As String = IIf(IsDBNull(_Row("EndDate_TbOne")), String.Empty, _Row("EndDate_TbOne"))
            If ClsGlobal.Validate_Date(_DtS, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And _DtS >= _Dt_14030503 Then
                ' Service that starts on or after the cut-off adds nothing.
            ElseIf ClsGlobal.Validate_Date(_DtE, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid AndAlso _DtE >= _Dt_14030503 Then
                ' A period running across the cut-off counts only the part before it.
                _SumDays_Before_14030503 += Math.Max(0, _Days - ClsGlobal.Calc_Per_Bazneshastegi(_Dt_14030503, _DtE, 0, 0, 0, False))
            Else
                _SumDays_Before_14030503 += _Days
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills the decree dialog from the decree _Id_TbHokm of this form (-1 for a new decree): the
    ''' dialog's keys, its info record, its lists (through _initialize when not yet done) and every
    ''' amount, score and choice, the inverse of FrmInsertHokm580._Fill_Var_Row. A new decree
    ''' takes the carried values (last and maximum scores) from the latest decree of the form.
    ''' </summary>
    Sub _Fill_Frm_Hokm(ByRef _Frm As FrmInsertHokm580, ByVal _Id_TbHokm As Long)
        _Frm._Serial_TbH580 = _Nserial_TbH580
        _Frm._Serial_TbHokm = _Id_TbHokm
        _Frm._var_Type_For_Form = _Var_Type_For_Form
        _Frm._Selected = ClsGlobal._Selection._By_Header
        If IsNumeric(TxtCode.Text) Then _Frm._EmpID = CLng(TxtCode.Text)

        Dim _Dv As New DataView(objClsHokm)
        Dim _Row As DataRow = Nothing
        If _Id_TbHokm <> -1 Then
            _Dv.RowFilter = "Id_TbHokm=" & _Id_TbHokm
            If _Dv.Count = 0 Then
                LoadData(0, False)
                _Dv = New DataView(objClsHokm)
                _Dv.RowFilter = "Id_TbHokm=" & _Id_TbHokm
            End If
            If _Dv.Count <> 0 Then _Row = _Dv(0).Row
        Else
            ' The carried values of a new decree come from the latest registered decree.
            _Dv.RowFilter = "Show > 1000 or Show is null"
            _Dv.Sort = "Dtstart desc"
            If _Dv.Count <> 0 Then
                Dim _Last As DataRow = _Dv(0).Row
                _Frm._Last_Tadil_Hokm = _Nz(_Last, "Tadil_Hokm")
                _Frm._Last_TafavotBandYe98_Hokm = _Nz(_Last, "TafavotBandYe98_Hokm")
                _Frm._Max_Score_Tadil_Hokm = _Nz(_Last, "Max_Score_Tadil_Hokm")
                _Frm._Max_Score_Tadil = _Nz(_Last, "Max_Score_Tadil")
                _Frm._Max_Score_TafavotBandYe98_Hokm = _Nz(_Last, "Max_Score_TafavotBandYe98_Hokm")
                _Frm._Max_Score_TafavotBandYe98 = _Nz(_Last, "Max_Score_TafavotBandYe98")
            End If
        End If

        If Not IsNothing(_Row) Then
            ' Every info field _X takes the column X of the decree when the column exists and holds
            ' a value; a value that does not convert to the field's type leaves the field as it is.
            For Each _Fld As System.Reflection.FieldInfo In GetType(ClsHokm.InfoTable).GetFields()
                Dim _Col As String = _Fld.Name.TrimStart("_"c)
                If _Row.Table.Columns.Contains(_Col) AndAlso Not IsDBNull(_Row(_Col)) Then
                    Try
                        _Fld.SetValue(_Frm.info, CTypeDynamic(_Row(_Col), _Fld.FieldType))
                    Catch ex As Exception
                    End Try
                End If
            Next
            _Frm.info._Id_TbHokm = _Id_TbHokm
            If Not IsDBNull(_Row("Show")) Then
                _Frm.info._Show_None_Calc = _Row("Show")
                _Frm._Show_None_Calc = _Row("Show")
            End If
            If Not IsDBNull(_Row("Calculated_Parameter")) Then _Frm._str_Calculated_Parameter = _Row("Calculated_Parameter")
            _Frm._Last_Tadil_Hokm = _Nz(_Row, "Last_Tadil_Hokm")
            _Frm._Last_TafavotBandYe98_Hokm = _Nz(_Row, "Last_TafavotBandYe98_Hokm")
            _Frm._Max_Score_Tadil_Hokm = _Nz(_Row, "Max_Score_Tadil_Hokm")
            _Frm._Max_Score_Tadil = _Nz(_Row, "Max_Score_Tadil")
            _Frm._Max_Score_TafavotBandYe98_Hokm = _Nz(_Row, "Max_Score_TafavotBandYe98_Hokm")
            _Frm._Max_Score_TafavotBandYe98 = _Nz(_Row, "Max_Score_TafavotBandYe98")
        End If

        If Not _Frm._Intialized Then _Frm._initialize()

        If IsNothing(_Row) Then
            ' A new decree is computed for the execution year, its form amounts at that year's
            ' coefficient.
            If ClsGlobal.Validate_Date(_DtEjra_Global, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
                _Set_Num(_Frm.NumSal, _DtEjra_Global.Substring(0, 4))
                _Set_Num(_Frm.NumDefaultZarib, ClsGlobal.Calc_Zarib(_DtEjra_Global.Substring(0, 4), 0))
            End If
            Exit Sub
        End If

        With _Frm
            If Not IsDBNull(_Row("Dtstart")) Then .TxtDtStart.Text = _Row("Dtstart")
            If Not IsDBNull(_Row("DtEnd")) Then .TxtDtEnd.Text = _Row("DtEnd")
            If Not IsDBNull(_Row("Sal")) Then _Set_Num(.NumSal, CStr(_Row("Sal")).Substring(0, Math.Min(4, CStr(_Row("Sal")).Length)))
            _Set_Cmb(.cmbTypeHokm, _Row, "Type")
            If _Nz(_Row, "Score") <> 0 Then _Set_Num(.NumDefaultZarib, _Row("Score"))
            _Set_Num(.NumDarsadZarib, _Row, "DarsadZarib")
            .Ckb_BandZ.Checked = (_Nz(_Row, "BandZ") = 1)

            _Set_Cmb(.CmbCourse, _Row, "Course") : _Set_Cmb(.CmbCourse_Hokm, _Row, "Course_Hokm")
            _Set_Cmb(.CmbRotbe, _Row, "RotbeShoghli") : _Set_Cmb(.CmbRotbe_Hokm, _Row, "Rotbe_Hokm")
            _Set_Cmb(.CmbPerfectTalent, _Row, "PerfectTalent") : _Set_Cmb(.CmbPerfectTalent_Hokm, _Row, "PerfectTalent_Hokm")
            _Set_Cmb(.CmbRank, _Row, "Rank") : _Set_Cmb(.CmbRank_Hokm, _Row, "Rank_Hokm")
            _Set_Cmb(.CmbRotbeHerfei, _Row, "RotbeHerfei") : _Set_Cmb(.CmbRotbeHerfei_Hokm, _Row, "RotbeHerfei_Hokm")
            _Set_Cmb(.CmbRaste, _Row, "Raste") : _Set_Cmb(.CmbRaste_Hokm, _Row, "Raste_Hokm")
            _Set_Cmb(.CmbPost_Maghamat, _Row, "Post_Maghamat") : _Set_Cmb(.CmbPost_Maghamat_Hokm, _Row, "Post_Maghamat_Hokm")
            _Set_Num(.NumGeradeRotbe, _Row, "GradeRotbe") : _Set_Num(.NumGeradeRotbe_Hokm, _Row, "GradeRotbe_Hokm")
            _Set_Num(.NumTabaghe, _Row, "Tabaghe") : _Set_Num(.NumTabaghe_Hokm, _Row, "Tabaghe_Hokm")
            _Set_Cmb(.CmbCodePost, _Row, "ID_TbPost")
            _Set_Cmb(.cmbCodePostCalrorio, _Row, "CodePost_Calrorio")
            If .CmbNamePost.SelectedIndex = -1 And Not IsDBNull(_Row("Post")) Then .CmbNamePost.Text = _Row("Post")

            ' Scores, current and decree side.
            _Set_Num(.NumEmtiazShoghl, _Row, "Score_Shoghl") : _Set_Num(.NumEmtiazShoghl_Hokm, _Row, "Score_Shoghl_Hokm")
            _Set_Num(.NumEmtiazFogholadeModiriat, _Row, "Score_FogholadeModiriat") : _Set_Num(.NumEmtiazFogholadeModiriat_Hokm, _Row, "Score_FogholadeModiriat_Hokm")
            _Set_Num(.NumEmtiazShaghel, _Row, "Score_Shaghel") : _Set_Num(.NumEmtiazShaghel_Hokm, _Row, "Score_Shaghel_Hokm")
            _Set_Num(.NumEmtiazFogholadeIsargari, _Row, "Score_FogholadeIsarGari") : _Set_Num(.NumEmtiazFogholadeIsargari_Hokm, _Row, "Score_FogholadeIsarGari_Hokm")
            _Set_Num(.NumEmtiazFogholAdeShoghl, _Row, "Score_FogholadeShoghl") : _Set_Num(.NumEmtiazFogholAdeShoghl_Hokm, _Row, "Score_FogholadeShoghl_Hokm")
            _Set_Num(.NumEmtiazKhGang, _Row, "Score_KhGang") : _Set_Num(.NumEmtiazKhGang_Hokm, _Row, "Score_KhGang_Hokm")
            _Set_Num(.NumEmtiazFogholadeSakhtiKar, _Row, "Score_FogholadeSakhtiKar") : _Set_Num(.NumEmtiazFogholadeSakhtiKar_Hokm, _Row, "Score_FogholadeSakhtiKar_Hokm")
            _Set_Num(.NumFogholAdeNeshanhaiDolai, _Row, "FogholAdeNeshanhaiDolai") : _Set_Num(.NumEmtiazFogholAdeNeshanhaiDolai_Hokm, _Row, "Score_FogholAdeNeshanhaiDolai_Hokm")
            _Set_Num(.NumEmtiazTadil, _Row, "Score_Tadil") : _Set_Num(.NumEmtiazTadil_Hokm, _Row, "Score_Tadil_Hokm")
            _Set_Num(.NumEmtiazTafavotBandYe98, _Row, "Score_TafavotBandYe98") : _Set_Num(.NumEmtiazTafavotBandYe98_Hokm, _Row, "Score_TafavotBandYe98_Hokm")
            _Set_Num(.NumEmtiazFogholadeVige, _Row, "Score_Vige") : _Set_Num(.NumEmtiazFogholadeVige_Hokm, _Row, "Score_Vige_Hokm")
            _Set_Num(.NumEmtiazFogholadeRotbeBandi, _Row, "Score_FogholadeRotbeBandi") : _Set_Num(.NumEmtiazFogholadeRotbeBandi_Hokm, _Row, "Score_RotbeBandi_Hokm")
            _Set_Num(.NumEmtiazAeleMandi, _Row, "Score_Aelemandi") : _Set_Num(.NumEmtiazAeleMandi_Hokm, _Row, "Score_Aelemandi_Hokm")
            _Set_Num(.NumEmtiazOlad, _Row, "Score_Olad") : _Set_Num(.NumEmtiazOlad_Hokm, _Row, "Score_Olad_Hokm")
            _Set_Num(.NumEmtiazTarmim, _Row, "Score_Tarmim") : _Set_Num(.NumEmtiazTarmim_Hokm, _Row, "Score_Tarmim_Hokm")
            _Set_Num(.NumEmtiazFogholadeTakhassosi, _Row, "Score_FogholadeTakhassosi") : _Set_Num(.NumEmtiazFogholadeTakhassosi_Hokm, _Row, "Score_FogholadeTakhassosi_Hokm")
            _Set_Num(.NumEmtiazFogholadeKhas, _Row, "Score_FogholadeKhas") : _Set_Num(.NumEmtiazFogholadeKhas_Hokm, _Row, "Score_FogholadeKhas_Hokm")
            _Set_Num(.NumEmtiazFogholadeMashaghelKhadamati, _Row, "Score_FogholadeMashaghelKhadamati") : _Set_Num(.NumEmtiazFogholadeMashaghelKhadamati_Hokm, _Row, "Score_FogholadeMashaghelKhadamati_Hokm")
            _Set_Num(.NumEmtiazFogholadeHemayatGhazai, _Row, "Score_FogholadeHemayatGhazai") : _Set_Num(.NumEmtiazFogholadeHemayatGhazai_Hokm, _Row, "Score_FogholadeHemayatGhazai_Hokm")
            _Set_Num(.NumEmtiazFogholadeModiriat_BandZ, _Row, "Score_FogholadeModiriat_BandZ") : _Set_Num(.NumEmtiazFogholadeModiriat_BandZ_Hokm, _Row, "Score_FogholadeModiriat_BandZ_Hokm")
            _Set_Num(.NumEmtiazFogholAdeShoghl_BandZ, _Row, "Score_FogholadeShoghl_BandZ") : _Set_Num(.NumEmtiazFogholAdeShoghl_BandZ_Hokm, _Row, "Score_FogholadeShoghl_BandZ_Hokm")

            ' Amounts, current side.
            _Set_Num(.NumShoghl, _Row, "Shoghl") : _Set_Num(.NumFogholadeModiriat, _Row, "FogholadeModiriat")
            _Set_Num(.NumShaghel, _Row, "Shaghel") : _Set_Num(.NumFogholadeIsargari, _Row, "FogholadeIsarGari")
            _Set_Num(.NumFogholAdeShoghl, _Row, "FogholadeShoghl") : _Set_Num(.NumKhGang, _Row, "KhGang")
            _Set_Num(.NumFogholadeSakhtiKar, _Row, "FogholadeSakhtiKar") : _Set_Num(.NumTadil, _Row, "Tadil")
            _Set_Num(.NumTafavotBandYe98, _Row, "TafavotBandYe98") : _Set_Num(.NumIsargari51, _Row, "FogholadeIsarGari51")
            _Set_Num(.NumFogholadeVige, _Row, "Vige") : _Set_Num(.NumTafavotTatbigh, _Row, "TafavotTatbigh")
            _Set_Num(.numTafavotTatbigh_Maghamat, _Row, "TafavotTatbigh_Maghamat") : _Set_Num(.NumMabeoTefavoteT2BandZM87Isaragran, _Row, "MabeoTefavoteT2BandZM87Isaragran")
            _Set_Num(.NumHadeaghalDaryafti, _Row, "HadeaghlDaryafti") : _Set_Num(.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400, _Row, "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400")
            _Set_Num(.NumAeleMandi, _Row, "Aelemandi") : _Set_Num(.NumOlad, _Row, "Olad")
            _Set_Num(.NumBadiAboHava, _Row, "BadiAbohava") : _Set_Num(.NumFogholadeRotbeBandi, _Row, "FogholadeRotbeBandi")
            _Set_Num(.NumTafavotTatbighSal90, _Row, "TafavotTatbighSal90") : _Set_Num(.NumFogholadeModiriat_BandZ, _Row, "FogholadeModiriat_BandZ")
            _Set_Num(.NumFogholAdeShoghl_BandZ, _Row, "FogholadeShoghl_BandZ") : _Set_Num(.NumTafavotTatbigh_Yearly, _Row, "TafavotTatbigh_J_1_B_Alef_T_12")
            _Set_Num(.NumTafavotTatbighKalanshahr, _Row, "TafavotTatbighKalanshahr") : _Set_Num(.NumFogholadeHemayatGhazai, _Row, "FogholadeHemayatGhazai")
            _Set_Num(.NumTarmim, _Row, "Tarmim") : _Set_Num(.NumFogholadeTakhassosi, _Row, "FogholadeTakhassosi")
            _Set_Num(.NumFogholadeKhas, _Row, "FogholadeKhas") : _Set_Num(.NumFogholadeMashaghelKhadamati, _Row, "FogholadeMashaghelKhadamati")
            _Set_Num(.NumTosea, _Row, "ToseaYafteh")

            ' Amounts, decree side.
            _Set_Num(.NumShoghl_Hokm, _Row, "Shoghl_Hokm") : _Set_Num(.NumFogholadeModiriat_Hokm, _Row, "FogholadeModiriat_Hokm")
            _Set_Num(.NumShaghel_Hokm, _Row, "Shaghel_Hokm") : _Set_Num(.NumFogholadeIsargari_Hokm, _Row, "FogholadeIsarGari_Hokm")
            _Set_Num(.NumFogholAdeShoghl_Hokm, _Row, "FogholadeShoghl_Hokm") : _Set_Num(.NumKhGang_Hokm, _Row, "KhGang_Hokm")
            _Set_Num(.NumFogholadeSakhtiKar_Hokm, _Row, "FogholadeSakhtiKar_Hokm") : _Set_Num(.NumFogholAdeNeshanhaiDolai_Hokm, _Row, "FogholAdeNeshanhaiDolai_Hokm")
            _Set_Num(.NumIsargari51_Hokm, _Row, "FogholadeIsarGari51_Hokm") : _Set_Num(.NumFogholadeVige_Hokm, _Row, "Vige_Hokm")
            _Set_Num(.NumTafavotTatbigh_Hokm, _Row, "TafavotTatbigh_Hokm") : _Set_Num(.NumTafavotTatbigh_Maghamat_Hokm, _Row, "TafavotTatbigh_Maghamat_Hokm")
            _Set_Num(.NumMabeoTefavoteT2BandZM87Isaragran_Hokm, _Row, "MabeoTefavoteT2BandZM87Isaragran_Hokm") : _Set_Num(.NumHadeaghalDaryafti_Hokm, _Row, "HadeaghlDaryafti_Hokm")
            _Set_Num(.NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm, _Row, "KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm") : _Set_Num(.NumAeleMandi_Hokm, _Row, "Aelemandi_Hokm")
            _Set_Num(.NumOlad_Hokm, _Row, "Olad_Hokm") : _Set_Num(.NumBadiAboHava_Hokm, _Row, "BadiAbohava_Hokm")
            _Set_Num(.NumFogholadeRotbeBandi_Hokm, _Row, "FogholadeRotbeBandi_Hokm") : _Set_Num(.NumTafavotTatbighSal90_Hokm, _Row, "TafavotTatbighSal90_Hokm")
            _Set_Num(.NumTafavotTatbigh_Yearly_Hokm, _Row, "TafavotTatbigh_J_1_B_Alef_T_12_Hokm") : _Set_Num(.NumTafavotTatbighKalanshahr_Hokm, _Row, "TafavotTatbighKalanshahr_Hokm")
            _Set_Num(.NumFogholadeHemayatGhazai_Hokm, _Row, "FogholadeHemayatGhazai_Hokm") : _Set_Num(.NumTarmim_Hokm, _Row, "Tarmim_Hokm")
            _Set_Num(.NumFogholadeTakhassosi_Hokm, _Row, "FogholadeTakhassosi_Hokm") : _Set_Num(.NumFogholadeKhas_Hokm, _Row, "FogholadeKhas_Hokm")
            _Set_Num(.NumFogholadeMashaghelKhadamati_Hokm, _Row, "FogholadeMashaghelKhadamati_Hokm") : _Set_Num(.NumTadil_Hokm, _Row, "Tadil_Hokm")
            _Set_Num(.NumTafavotBandYe98_Hokm, _Row, "TafavotBandYe98_Hokm") : _Set_Num(.NumTosea_Hokm, _Row, "ToseaYafteh_Hokm")
            _Set_Num(.NumFogholadeModiriat_BandZ_Hokm, _Row, "FogholadeModiriat_BandZ_Hokm") : _Set_Num(.NumFogholAdeShoghl_BandZ_Hokm, _Row, "FogholadeShoghl_BandZ_Hokm")
        End With
    End Sub

    ' A null or missing column counts as 0.
    Private Shared Function _Nz(ByVal _Row As DataRow, ByVal _Col As String) As Double
        If Not _Row.Table.Columns.Contains(_Col) OrElse IsDBNull(_Row(_Col)) OrElse Not IsNumeric(_Row(_Col)) Then Return 0
        Return CDbl(_Row(_Col))
    End Function

    ' The range is widened when a stored value lies outside it, so the stored value is shown as it is.
    Private Shared Sub _Set_Num(ByVal _Ctl As NumericUpDown, ByVal _Value As Object)
        If IsDBNull(_Value) OrElse Not IsNumeric(_Value) Then Exit Sub
        Dim _V As Decimal = CDec(_Value)
        If _V > _Ctl.Maximum Then _Ctl.Maximum = _V
        If _V < _Ctl.Minimum Then _Ctl.Minimum = _V
        _Ctl.Value = _V
    End Sub

    Private Shared Sub _Set_Num(ByVal _Ctl As NumericUpDown, ByVal _Row As DataRow, ByVal _Col As String)
        If _Row.Table.Columns.Contains(_Col) Then _Set_Num(_Ctl, _Row(_Col))
    End Sub

    Private Shared Sub _Set_Cmb(ByVal _Ctl As Object, ByVal _Row As DataRow, ByVal _Col As String)
        If _Row.Table.Columns.Contains(_Col) AndAlso Not IsDBNull(_Row(_Col)) Then _Ctl.SelectedValue = If(TypeOf _Ctl.DataSource Is ClsDomain, CStr(_Row(_Col)), _Row(_Col))
    End Sub

    ''' <summary>
    ''' Checks the page that Next is about to leave (_Var_TabName; empty means every visible page,
    ''' as on the final confirmation) and lists what is missing. The three counters name the
    ''' smallest service (years, months, days) the form must hold; 0 means no minimum. True lets
    ''' the step go ahead.
    ''' </summary>
    Function _Validation_Next(ByVal _Var_Years As Integer, ByVal _Var_Months As Integer, ByVal _Var_Days As Integer, ByVal _Var_TabName As String) As Boolean
        Dim _Msg As New System.Text.StringBuilder
        Dim _All As Boolean = (_Var_TabName = String.Empty)

        If (_All And TbpInfo.TabVisible) Or _Var_TabName = TbpInfo.Name Then
            If TxtName.Text.Trim = String.Empty Then _Msg.AppendLine("نام را وارد كنید")
            If TxtFamily.Text.Trim = String.Empty Then _Msg.AppendLine("نام خانوادگی را وارد كنید")
            If TxtCmeli.Text.Trim = String.Empty Then _Msg.AppendLine("كد ملی را وارد كنید")
            If ClsGlobal.Validate_Date(txtDtBorn.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then _Msg.AppendLine("تاریخ تولد معتبر نیست")
            If CmbJensiat.SelectedIndex = -1 Then _Msg.AppendLine("جنسیت را انتخاب كنید")
            If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 And cmbMostanad.SelectedIndex = -1 Then _Msg.AppendLine("مستند برقراری را انتخاب كنید")
            If ClsGlobal.Validate_Date(_DtEjra_Global, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then _Msg.AppendLine("تاریخ اجرا معتبر نیست")
        End If
        If (_All And TbpTwo.TabVisible) Or _Var_TabName = TbpTwo.Name Then
            If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 And grdInfoOne.RecordCount = 0 Then _Msg.AppendLine("جدول سوابق خدمت خالی است")
            If NumSanavat.Value * 360 + NumMah.Value * 30 + NumRoz.Value < _Var_Years * 360 + _Var_Months * 30 + _Var_Days Then _Msg.AppendLine("سنوات خدمت كمتر از حد لازم است")
        End If
        If (_All And TbpOne.TabVisible) Or _Var_TabName = TbpOne.Name Then
            If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 And _Var_TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._Bazneshastegi And grdinfo.RecordCount = 0 Then _Msg.AppendLine("حكمی برای دو سال آخر ثبت نشده است")
        End If
        If (_All And TbpThree.TabVisible) Or _Var_TabName = TbpThree.Name Then
            If _Var_TypeBazneshastegi <> ClsGlobal._TypeBazneshastegi._Bazneshastegi And GrdVares.RecordCount = 0 Then _Msg.AppendLine("وراث ثبت نشده اند")
        End If

        If _Msg.Length <> 0 Then
            MessageBox.Show(_Msg.ToString, "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the form 502 service records of this person into table One of the form. With _Reset
    ''' the rows of table One already under this form are removed first; otherwise only the
    ''' periods not yet present are added. Table One is then reloaded.
    ''' </summary>
    Sub _PrepareTableSavabegh(ByVal _Reset As Boolean)
        Dim _Info502 As New ClsTbSavabegh502Data.infoTable
        _Info502._ID_TbPrs = _Nserial
        Dim _Tb502 As ClsTbSavabegh502Data = New ClsTbSavabegh502Access()._Search(_Info502, ClsGlobal._TypeDataBase.None, "")
        If _Tb502.Rows.Count = 0 Then
            MessageBox.Show("سوابق فرم 502 برای این فرد ثبت نشده است", "هشدار", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If _Reset Then Call New ClsTbOneAccess()._Delete_TBH580(_Nserial_TbH580, _Var_Type_For_Form)

        Dim _Info_TbOne As New ClsTbOne.InfoTable
        _Info_TbOne._ID_TbH580 = _Nserial_TbH580
        _Info_TbOne._Id_TbPrs = _Nserial
        _Info_TbOne._Selection = ClsGlobal._Selection._By_Header
        _Info_TbOne._Type_For_Form_TbOne = _Var_Type_For_Form
        Dim _Dv_One As New DataView(New ClsTbOneAccess()._Search(_Info_TbOne, Nothing, ClsGlobal._TypeDataBase.None, ""))

        For Each _Row As DataRow In _Tb502.Rows
            Dim _DtS As String = IIf(IsDBNull(_Row("DtStart")), String.Empty, _Row("DtStart"))
            Dim _DtE As String = IIf(IsDBNull(_Row("DtEnd")), String.Empty, _Row("DtEnd"))
            _Dv_One.RowFilter = "StartDate_TbOne='" & _DtS.Replace("'", "") & "' and EndDate_TbOne='" & _DtE.Replace("'", "") & "'"
            If _Dv_One.Count = 0 Then
                Dim _Info As New ClsTbOne.InfoTable
                _Info._StartDate = _DtS
                _Info._EndDate = _DtE
                _Info._Sharhe = IIf(IsDBNull(_Row("Sharh")), String.Empty, _Row("Sharh"))
                _Info._Years = IIf(IsDBNull(_Row("Sal")) OrElse Not IsNumeric(_Row("Sal")), 0, _Row("Sal"))
                _Info._Month = IIf(IsDBNull(_Row("Mah")) OrElse Not IsNumeric(_Row("Mah")), 0, _Row("Mah"))
                _Info._Days = IIf(IsDBNull(_Row("Roz")) OrElse Not IsNumeric(_Row("Roz")), 0, _Row("Roz"))
                _Info._Id_TbPrs = _Nserial
                _Info._ID_TbH580 = _Nserial_TbH580
                _Info._ID_TBUser = ClsGlobal._CurrentUser
                _Info._Type_For_Form_TbOne = CInt(_Var_Type_For_Form)
                _Info._By_Sanavat_Bime_TbOne = IIf(ClsGlobal._Form580_Calc_Sanavat_InForm2_By_Bime_36, 1, 0)
                Call New ClsTbOneAccess()._Insert(_Info, ClsGlobal._TypeDataBase.None, "")
            End If
        Next
        LoadData(1, True)
    End Sub

    ''' <summary>
    ''' Builds the decrees from the person's received decree file: ProcessAhkam makes sure the
    ''' file is in the program (offering the import) and runs its processing, then the decree grid
    ''' and the period are reloaded.
    ''' </summary>
    Private Sub BtnAutoHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnAutoHokm.Click
        If Me._Form_State = ClsGlobal._state._insert Or Me._Form_State = ClsGlobal._state._Edit Then
            ProcessAhkam(_Nserial)
            _Insert_Received_Hokm()
        End If
        LoadData(0, True)
    End Sub

    ''' <summary>
    ''' Imports the person's decree file and then rebuilds the decrees from it, as the retry
    ''' commands of the decree grid do.
    ''' </summary>
    Private Sub BtnInsertExcelHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnInsertExcelHokm.Click
        Dim _InserDataExcel As New FrmInsertDataExcel With {.StartPosition = FormStartPosition.Manual}
        _InserDataExcel._Code_For_Validation = TxtCode.Text
        _InserDataExcel._Type_Recall = FrmInsertDataExcel.Recall.None
        _InserDataExcel._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_UpdateAll
        If _InserDataExcel.ShowDialog = DialogResult.OK Then
            BtnAutoHokm_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Takes the decrees from the personnel system (_Config_Hokm), the decree counterpart of
    ''' BtnRecPrs502, and reloads the decree grid.
    ''' </summary>
    Private Sub BtnRecPrsHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRecPrsHokm.Click
        If Me._Form_State = ClsGlobal._state._insert Or Me._Form_State = ClsGlobal._state._Edit Then
            _Config_Hokm()
        End If
        LoadData(0, True)
    End Sub

    ''' <summary>
    ''' Opens the last decree of 1399 (Show=992), the baseline that _Calc_Hokm_1400 reads, in the
    ''' same way as the 1397 and 1398 buttons: the stored one for editing, or a new one.
    ''' </summary>
    Private Sub BtnLastYear1399_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnLastYear1399.Click
        Dim dv As New DataView(objClsHokm)
        dv.RowFilter = "Show=992"
        If dv.Count > 1 Then Exit Sub
        Dim frm As New FrmInsertHokm580
        frm.StartPosition = FormStartPosition.Manual
        frm._DtEjra_Global = _DtEjra_Global
        frm.GrpHokm.Enabled = True
        frm._Show_None_Calc = 992
        frm.info._Show_None_Calc = 992
        If dv.Count = 1 Then
            frm._Form_State = ClsGlobal._state._Edit
            frm._initialize()
            _Fill_Frm_Hokm(frm, CLng(dv(0)("Id_TbHokm")))
        Else
            frm._Form_State = ClsGlobal._state._insert
            frm._initialize()
            _Fill_Frm_Hokm(frm, -1)
            _Set_Num(frm.NumDefaultZarib, ClsGlobal.Calc_Zarib("1399", 0))
        End If
        _Show_Frm_Hokm(frm)
    End Sub

    ''' <summary>
    ''' Adds a row on the open page, as BtnEdit edits one: a decree on the decree page (the decree
    ''' dialog, saved like an edited one), a service period on the second page to the grid that had
    ''' the focus there (the dialog of its table, checked by _Validation), an heir on the third.
    ''' The grid is reloaded.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        If _Form_State = ClsGlobal._state._None Or _Form_State = ClsGlobal._state._OK Then Exit Sub
        If TbMain.SelectedTab Is Nothing Then Exit Sub
        Select Case TbMain.SelectedTab.Name
            Case TbpOne.Name
                Dim frm As New FrmInsertHokm580
                frm.StartPosition = FormStartPosition.Manual
                frm._DtEjra_Global = _DtEjra_Global
                frm._Form_State = ClsGlobal._state._insert
                _Fill_Frm_Hokm(frm, -1)
                _Show_Frm_Hokm(frm)
            Case TbpTwo.Name
                If TbpTwo.ActiveControl Is Nothing Then Exit Sub
                Select Case TbpTwo.ActiveControl.Name
                    Case grdInfoOne.Name
                        Dim frm As New FrmInsert580One With {.StartPosition = FormStartPosition.Manual}
                        frm._Var_Type_For_Form = _Var_Type_For_Form
                        frm.Info._Id_TbPrs = _Nserial
                        frm.Info._ID_TbH580 = _Nserial_TbH580
                        frm._Form_State = ClsGlobal._state._insert
                        frm._Initializ()
                        frm._dt_Ejra = _DtEjra_Global
                        While frm.ShowDialog() = DialogResult.OK
                            If _Validation(frm.TxtStartDate.Text, frm.TxtEndDate.Text, _Fill_Var_Row_ClsTbOne(frm.Info, _Nserial_TbH580, _Nserial), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, frm.CmbSharhe.Text) Then
                                frm.Info._By_Sanavat_Bime_TbOne = IIf(ClsGlobal._Form580_Calc_Sanavat_InForm2_By_Bime_36, 1, 0)
                                _Inserted(New ClsTbOneAccess()._Insert(frm.Info, ClsGlobal._TypeDataBase.None, ""), 1)
                                Exit While
                            End If
                        End While
                    Case GrdinfoTwo.Name, GrdinfoThree.Name
                        Dim _Two As Boolean = TbpTwo.ActiveControl.Name = GrdinfoTwo.Name
                        Dim frm As New FrmInsert580TwoThree With {.StartPosition = FormStartPosition.Manual}
                        frm._FormType = IIf(_Two, FrmInsert580TwoThree._Type.Two, FrmInsert580TwoThree._Type.Three)
                        frm._Form_State = ClsGlobal._state._insert
                        frm._Var_Type_For_Form = _Var_Type_For_Form
                        frm.infoClsTbTwo._Id_TbPrs = _Nserial
                        frm.infoClsTbTwo._ID_TbH580 = _Nserial_TbH580
                        frm.infoClsTbThree._Id_TbPrs = _Nserial
                        frm.infoClsTbThree._ID_TbH580 = _Nserial_TbH580
                        frm._Intialize()
                        While frm.ShowDialog() = DialogResult.OK
                            If _Validation(frm.TxtStartDate.Text, frm.TxtEndDate.Text, If(_Two, _Fill_Var_Row_ClsTbTwo(frm.infoClsTbTwo, _Nserial_TbH580, _Nserial), _Fill_Var_Row_ClsTbThree(frm.infoClsTbThree, _Nserial_TbH580, _Nserial)), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, "") Then
                                If _Two Then
                                    _Inserted(New ClsTbTwoAccess()._Insert(frm.infoClsTbTwo, ClsGlobal._TypeDataBase.None, ""), 2)
                                Else
                                    _Inserted(New ClsTbThreeAccess()._Insert(frm.infoClsTbThree, ClsGlobal._TypeDataBase.None, ""), 3)
                                End If
                                Exit While
                            End If
                        End While
                    Case GrdinfoFour.Name
                        Dim frm As New FrmInsert580Four With {.StartPosition = FormStartPosition.Manual}
                        frm.info._Id_TbPrs = _Nserial
                        frm.info._ID_TbH580 = _Nserial_TbH580
                        frm._Var_Type_For_Form = _Var_Type_For_Form
                        frm._Form_State = ClsGlobal._state._insert
                        frm._intialize()
                        While frm.ShowDialog() = DialogResult.OK
                            If _Validation(frm.TxtStartDate.Text, frm.TxtEndDate.Text, _Fill_Var_Row_ClsTbFour(frm.info, _Nserial_TbH580, _Nserial), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, frm.CmbSharhe.Text) Then
                                _Inserted(New ClsTbFourAccess()._Insert(frm.info, ClsGlobal._TypeDataBase.None, ""), 4)
                                Exit While
                            End If
                        End While
                End Select
            Case TbpThree.Name
                Dim frm As New FrmInsertVares With {.StartPosition = FormStartPosition.Manual}
                frm.info._Id_TbPrs = _Nserial
                frm.info._ID_TbH580 = _Nserial_TbH580
                frm._NameFather = TxtName.Text
                If IsNumeric(CmbJensiat.SelectedValue) Then frm._Gender = CmbJensiat.SelectedValue
                frm._intialize()
                frm._Form_State = ClsGlobal._state._insert
                If frm.ShowDialog() = DialogResult.OK Then _Inserted(New ClsTbVaresAccess()._Insert(frm.info, ClsGlobal._TypeDataBase.None, ""), 5)
        End Select
    End Sub

    ' A row added by BtnNew: a failed insert is reported, otherwise its grid is reloaded.
    Private Sub _Inserted(ByVal _Id As Long, ByVal _Index As Integer)
        If _Id = -1 Then
            MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
        Else
            LoadData(_Index, True)
        End If
    End Sub

    ' Shows the decree dialog until _Validation accepts it or the user leaves it, then saves it
    ' through _Modify_Hokm, as the decree grid does.
    Private Sub _Show_Frm_Hokm(ByVal frm As FrmInsertHokm580)
        frm.Location = New Point(5, 5)
        Dim _Ok As Boolean = (frm.ShowDialog() = DialogResult.OK)
        Dim _DtEnd As String = String.Empty
        While _Ok
            _DtEnd = IIf(frm.info._Show_None_Calc > 1000, frm.TxtDtEnd.Text, frm.TxtDtStart.Text)
            If _Validation(frm.TxtDtStart.Text, _DtEnd, _Fill_Var_Row_ClsHokm(frm.info, _Nserial_TbH580, _Nserial), IIf(frm.cmbTypeHokm.SelectedIndex = -1 OrElse IsDBNull(frm.cmbTypeHokm.SelectedValue) OrElse IsNothing(frm.cmbTypeHokm.SelectedValue), ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, frm.cmbTypeHokm.SelectedValue), "") Then Exit While
            frm.Location = New Point(5, 5)
            _Ok = (frm.ShowDialog() = DialogResult.OK)
        End While
        If _Ok Then
            _Modify_Hokm(frm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, ClsGlobal.Calc_Per_Bazneshastegi(frm.TxtDtStart.Text, _DtEnd, 0, 0, 0, False))
        End If
    End Sub

    ''' <summary>
    ''' The education level is matched to its pension-fund (Calrorio) code, as on loading.
    ''' </summary>
    Private Sub CmbMadrak_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbMadrak.SelectedValueChanged
        If _initialized And Not IsNothing(CmbMadrak.SelectedValue) AndAlso Not IsDBNull(CmbMadrak.SelectedValue) Then
            CmbCodeMadrakCalrorio.SelectedValue = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._MadrakTasili, "Text_TbXMadrak", "ID_TbXMadrak", CmbMadrak.Text, New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(New ClsTbXMadrakData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
        End If
    End Sub

    Private Sub CmbNamePost_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles CmbNamePost.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, ClsGlobal._FixFarsi_Hokm(e.KeyChar))
    End Sub

    ''' <summary>
    ''' A post picked by name selects the same post in the code combo, whose handler matches the
    ''' pension-fund post.
    ''' </summary>
    Private Sub CmbNamePost_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbNamePost.SelectedValueChanged, CmbNamePost.SelectedIndexChanged
        If _initialized And CmbNamePost.SelectedIndex <> -1 AndAlso Not IsNothing(CmbNamePost.SelectedValue) AndAlso Not IsDBNull(CmbNamePost.SelectedValue) AndAlso IsNumeric(CmbNamePost.SelectedValue) Then
            If Not Object.Equals(CmbCodePost.SelectedValue, CmbNamePost.SelectedValue) Then CmbCodePost.SelectedValue = CmbNamePost.SelectedValue
        End If
    End Sub

    ''' <summary>
    ''' Deleting from inside the dependants grid goes through the toolbar's delete, which asks,
    ''' deletes the stored row and reloads the grid; the grid itself removes nothing.
    ''' </summary>
    Private Sub GrdinfoTakafol_DeletingRecord(ByVal sender As Object, ByVal e As RowActionCancelEventArgs) Handles GrdinfoTakafol.DeletingRecord
        e.Cancel = True
        BtnDeleteTakafol_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The pension figures follow the service period: a change of years, months or days
    ''' recomputes them, except while LoadData / _Set_Period write the counters.
    ''' </summary>
    Private Sub NumSanavat_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles NumSanavat.ValueChanged, NumMah.ValueChanged, NumRoz.ValueChanged
        If _initialized And Not _Loading_Period And _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 AndAlso objClsHokm.Rows.Count <> 0 Then
            Calc_Hoghogh()
        End If
    End Sub

    ''' <summary>
    ''' The place of issue is cleaned of double spaces and matched to its pension-fund city code.
    ''' </summary>
    Private Sub TxtMsodor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMsodor.TextChanged
        While TxtMsodor.Text.Contains("  ")
            TxtMsodor.Text = TxtMsodor.Text.Replace("  ", " ")
        End While
        If _initialized And TxtMsodor.Text.Trim <> String.Empty Then
            CmbCodeMsodorCalrorio.SelectedValue = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._City, "TeXt_TbXCity", "ID_TbXCity", TxtMsodor.Text, New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
        End If
    End Sub

    ''' <summary>
    ''' The field of study is cleaned of double spaces and matched to its pension-fund code.
    ''' </summary>
    Private Sub TxtReshteMadrak_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtReshteMadrak.TextChanged
        While TxtReshteMadrak.Text.Contains("  ")
            TxtReshteMadrak.Text = TxtReshteMadrak.Text.Replace("  ", " ")
        End While
        If _initialized And TxtReshteMadrak.Text.Trim <> String.Empty Then
            CmbCodeReshteMadrakCalrorio.SelectedValue = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._ReshtehMadrakTasili, "Text_TbXEduField", "ID_TbXEduField", TxtReshteMadrak.Text, New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1)
        End If
    End Sub

End Class
