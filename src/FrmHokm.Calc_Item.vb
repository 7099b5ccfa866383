Imports Janus.Windows.GridEX.EditControls

Partial Public Class FrmHokm
    Inherits System.Windows.Forms.Form

    ' The decree's pay items. _Calc_Hoghogh (FrmHokm.Calc_Hoghogh.vb) calls one routine per item and each
    ' routine adds (or updates) its row of the item table it is handed, at the rate _Zarib (1 for
    ' full pay, 0.5 for the half-pay decree types). Before 1388 an item is computed from the
    ' information tab by the ClsGlobal rules unless its check box on the Hamahang score tab is
    ' ticked, in which case the amounts typed (or derived from the percentage) there are used.
    ' From 1388 every item comes from its score and amount boxes on the Khadamat score tab.
    ' _Var_Sharh receives the description the ClsGlobal rule gives, and is stored with the item.

#Region "Helpers"
    Private Function _Sal_Ejra() As Integer
        Return CInt(TxtDtNew.Text.Substring(0, 4))
    End Function
    Private Function _Mah_Ejra() As Integer
        Return CInt(TxtDtNew.Text.Substring(5, 2))
    End Function
    Private Function _Roz_Ejra() As Integer
        Return CInt(TxtDtNew.Text.Substring(8, 2))
    End Function

    ''' <summary>
    ''' A combo's selected value as a number: no selection, DBNull or a non-numeric value give 0.
    ''' </summary>
    Private Shared Function _Num(ByVal _Var As Object) As Integer
        If IsNothing(_Var) OrElse IsDBNull(_Var) OrElse Not IsNumeric(_Var) Then Return 0
        Return CInt(_Var)
    End Function

    ' Group for the new amounts, and for the old ones (only a suspension decree has an old group).
    Private Function _Goroh_New() As Integer
        Return CInt(NumGorohNew.Value)
    End Function
    Private Function _Goroh_Old() As Integer
        Return IIf(_SelectHokm = ClsGlobal._SelectHokm._vaghfe, CInt(NumGorohPast.Value), 0)
    End Function

    ''' <summary>
    ''' Writes one item: the row of that payment code is updated, or added when there is none. An
    ''' item whose amounts and scores are all 0 adds no row.
    ''' </summary>
    Private Sub _Set_Item(ByRef _Obj As ClsTbItemHokm, ByVal _Code As ClsGlobal.CodePardakht, ByVal _FiNew As Double, ByVal _FiOld As Double,
                          Optional ByVal _ScoreNew As Double = 0, Optional ByVal _ScoreOld As Double = 0, Optional ByVal _Sharh As String = Nothing)
        If IsNothing(_Obj) Then _Obj = New ClsTbItemHokm
        Dim _View As New DataView(_Obj)
        _View.RowFilter = "CodePardakht=" & CInt(_Code)
        Dim _Row As DataRow
        If _View.Count = 0 Then
            If _FiNew = 0 And _FiOld = 0 And _ScoreNew = 0 And _ScoreOld = 0 Then Return
            _Row = _Obj.NewRow
            _Row("CodePardakht") = CInt(_Code)
            _Row("SharhePardakht") = CStr(CInt(_Code))
        Else
            _Row = _View(0).Row
        End If
        _Row("FiNew") = CLng(Math.Round(_FiNew, MidpointRounding.AwayFromZero))
        _Row("FiOld") = CLng(Math.Round(_FiOld, MidpointRounding.AwayFromZero))
        _Row("ScoreNew") = _ScoreNew
        _Row("ScoreOld") = _ScoreOld
        If Not String.IsNullOrEmpty(_Sharh) Then _Row("Sharh_TbItemHokm") = _Sharh
        If _Row.RowState = DataRowState.Detached Then _Obj.Rows.Add(_Row)
    End Sub

    ''' <summary>
    ''' Before 1388: the ticked check box means the amounts of the score tab; otherwise the amounts
    ''' computed by the rule.
    ''' </summary>
    Private Sub _Set_Item_Hamahang(ByRef _Obj As ClsTbItemHokm, ByVal _Code As ClsGlobal.CodePardakht, ByVal _Set As Boolean,
                                   ByVal _NumNew As NumericUpDown, ByVal _NumOld As NumericUpDown,
                                   ByVal _Calc_New As Double, ByVal _Calc_Old As Double, ByVal _Zarib As Double, ByVal _Sharh As String)
        If _Set Then
            _Set_Item(_Obj, _Code, CDbl(_NumNew.Value) * _Zarib, CDbl(_NumOld.Value) * _Zarib, 0, 0, _Sharh)
        Else
            _Set_Item(_Obj, _Code, _Calc_New * _Zarib, _Calc_Old * _Zarib, 0, 0, _Sharh)
        End If
    End Sub

    ''' <summary>
    ''' Before 1388, for the allowances paid only when their box is ticked (region and border
    ''' allowances and the like): the amounts of the score tab, or the rule's amounts when none was
    ''' entered.
    ''' </summary>
    Private Sub _Set_Item_Ticked(ByRef _Obj As ClsTbItemHokm, ByVal _Code As ClsGlobal.CodePardakht, ByVal _Ckb As CheckBox,
                                 ByVal _NumNew As NumericUpDown, ByVal _NumOld As NumericUpDown,
                                 ByVal _Calc_New As Double, ByVal _Calc_Old As Double, ByVal _Zarib As Double, ByVal _Sharh As String)
        If Not _Ckb.Checked Then Return
        If _NumNew.Value = 0 And _NumOld.Value = 0 Then
            _Set_Item(_Obj, _Code, _Calc_New * _Zarib, _Calc_Old * _Zarib, 0, 0, _Sharh)
        Else
            _Set_Item(_Obj, _Code, CDbl(_NumNew.Value) * _Zarib, CDbl(_NumOld.Value) * _Zarib, 0, 0, _Sharh)
        End If
    End Sub

    ''' <summary>
    ''' From 1388: score and amount boxes of the Khadamat score tab.
    ''' </summary>
    Private Sub _Set_Item_Kh(ByRef _Obj As ClsTbItemHokm, ByVal _Code As ClsGlobal.CodePardakht,
                             ByVal _EmtiazNew As NumericEditBox, ByVal _EmtiazOld As NumericEditBox,
                             ByVal _FiNew As NumericEditBox, ByVal _FiOld As NumericEditBox, ByVal _Zarib As Double)
        _Set_Item(_Obj, _Code, CDbl(_FiNew.Value) * _Zarib, CDbl(_FiOld.Value) * _Zarib, CDbl(_EmtiazNew.Value), CDbl(_EmtiazOld.Value))
    End Sub

    ''' <summary>
    ''' The payment-code 50 (or 49) amounts of the decree in _Last, 0 when it is not exactly one.
    ''' </summary>
    Private Sub _Get_Fi_Last(ByVal _Last As ClsTbHokms, ByVal _Code As ClsGlobal.CodePardakht, ByRef _FiNew As Long, ByRef _FiOld As Long)
        _FiNew = 0 : _FiOld = 0
        If IsNothing(_Last) OrElse _Last.Rows.Count <> 1 OrElse IsDBNull(_Last.Rows(0)("Id_TbHokms")) Then Return
        Dim _Info As New ClsTbItemHokm.InfoTable
        _Info._ID_TbHokm = CLng(_Last.Rows(0)("Id_TbHokms"))
        Dim _View As New DataView(New ClsTbItemHokmAccess()._Search(_Info, ClsGlobal._TypeDataBase.None, "", Nothing))
        _View.RowFilter = "CodePardakht=" & CInt(_Code)
        If _View.Count = 1 Then
            _FiNew = IIf(IsDBNull(_View(0)("FiNew")), 0, _View(0)("FiNew"))
            _FiOld = IIf(IsDBNull(_View(0)("FiOld")), 0, _View(0)("FiOld"))
        End If
    End Sub

    ' Sum of the new (or old) amounts of the items computed so far.
    Private Shared Function _Sum_Fi(ByVal _Obj As DataTable, ByVal _Column As String) As Long
        Dim _Sum As Long = 0
        If IsNothing(_Obj) Then Return 0
        For Each _Row As DataRow In _Obj.Rows
            If _Row.RowState <> DataRowState.Deleted AndAlso Not IsDBNull(_Row(_Column)) Then _Sum += CLng(_Row(_Column))
        Next
        Return _Sum
    End Function
#End Region

#Region "Items before 1388 (Hamahang)"
    Public Sub _Calc_HoghoghMabna(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        _Set_Item(_Obj, ClsGlobal.CodePardakht.HoghoghMabna, ClsGlobal._Calc_Mabna(_Goroh_New, _Sal_Ejra) * _Zarib,
                  ClsGlobal._Calc_Mabna(_Goroh_Old, _Sal_Ejra) * _Zarib, 0, 0, _Var_Sharh)
    End Sub

    ''' <summary>
    ''' Called for both periods: from 1388 it is the Khadamat job allowance item.
    ''' </summary>
    Public Sub _Calc_FogholAdeShoghl(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        If _Sal_Ejra() >= 1388 Then
            _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholadeShoghl, NumEmtiazFogholAdeShoghlKhNew, NumEmtiazFogholAdeShoghlKHOld,
                         NumFogholAdeShoghlKhNew, NumFogholAdeShoghlKhOld, _Zarib)
            Return
        End If
        Dim _New As Long = 0, _Old As Long = 0
        If Not CkbFogholadeShoghl.Checked Then
            _New = ClsGlobal._calc_FogholadeShoghl(_Sal_Ejra, _Mah_Ejra, _Roz_Ejra, _Num(CmbMadrak.SelectedValue), _Num(CmbMaghta.SelectedValue), _Goroh_New,
                                                   _Num(CmbPost.SelectedValue), _Num(CmbRasteh.SelectedValue), 0, ClsGlobal._Faraiand.HoghoghOMazaya, _Var_Sharh)
            _Old = ClsGlobal._calc_FogholadeShoghl(_Sal_Ejra, _Mah_Ejra, _Roz_Ejra, _Num(CmbMadrak.SelectedValue), _Num(CmbMaghta.SelectedValue), _Goroh_Old,
                                                   _Num(CmbPost.SelectedValue), _Num(CmbRasteh.SelectedValue), 0, ClsGlobal._Faraiand.HoghoghOMazaya, "")
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.FogholadeShoghl, CkbFogholadeShoghl.Checked, NumFogholAdeShoghlNew, NumFogholAdeShoghlold, _New, _Old, _Zarib, _Var_Sharh)
    End Sub

    ''' <summary>
    ''' Annual increase: the increase of the last annual decree (_Last) plus this year's step, the
    ''' percentage _Var_Darsad of the base (0 takes NumDarsadAfzayeshSanavati). A service span
    ''' given in _Var_Sal/_Var_Mah/_Var_Roz prorates the step over a 360-day year; all 0 is a full
    ''' year. A ticked CkbAfzayeshSanavati means the amounts typed on the score tab.
    ''' </summary>
    Public Sub _calc_AfzayeshSanavati(ByRef _Obj As ClsTbItemHokm, ByVal _Last As ClsTbHokms, ByVal _Zarib As Double,
                                      ByVal _Var_Darsad As Double, ByVal _Var_Sal As Integer, ByVal _Var_Mah As Integer, ByVal _Var_Roz As Integer)
        Dim _New As Long = 0, _Old As Long = 0
        If Not CkbAfzayeshSanavati.Checked Then
            _Get_Fi_Last(_Last, ClsGlobal.CodePardakht.AfzayeshSanavati, _New, _Old)
            Dim _Darsad As Double = IIf(_Var_Darsad = 0, CDbl(NumDarsadAfzayeshSanavati.Value), _Var_Darsad)
            Dim _Part As Double = IIf(_Var_Sal = 0 And _Var_Mah = 0 And _Var_Roz = 0, 1, (_Var_Sal * 360 + _Var_Mah * 30 + _Var_Roz) / 360)
            _New += ClsGlobal._Calc_Mabna(_Goroh_New, _Sal_Ejra) * _Darsad * 0.01 * _Part
            _Old += ClsGlobal._Calc_Mabna(_Goroh_Old, _Sal_Ejra) * _Darsad * 0.01 * _Part
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.AfzayeshSanavati, CkbAfzayeshSanavati.Checked, NumAfzayeshSanavatiNew, NumAfzayeshSanavatiOld, _New, _Old, _Zarib, "")
    End Sub

    ''' <summary>
    ''' Basij annual increase, the same way at NumDarsadAfzayeshSanavatibasiji.
    ''' </summary>
    Public Sub _Calc_AfzayeshgSanavatiBasij(ByRef _Obj As ClsTbItemHokm, ByVal _Last As ClsTbHokms, ByVal _Zarib As Double)
        Dim _New As Long = 0, _Old As Long = 0
        If Not CkbAfzayeshBasiji.Checked Then
            _Get_Fi_Last(_Last, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij, _New, _Old)
            _New += ClsGlobal._Calc_Mabna(_Goroh_New, _Sal_Ejra) * CDbl(NumDarsadAfzayeshSanavatibasiji.Value) * 0.01
            _Old += ClsGlobal._Calc_Mabna(_Goroh_Old, _Sal_Ejra) * CDbl(NumDarsadAfzayeshSanavatibasiji.Value) * 0.01
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.AfzayeshSanavatiBasij, CkbAfzayeshBasiji.Checked, NumAfzayeshSanavatibasijiNew, NumAfzayeshSanavatibasijiOld, _New, _Old, _Zarib, "")
    End Sub

    ''' <summary>
    ''' Hardship allowance. _Var_Maghta is the level the caller passes from CmbMaghta; the
    ''' ClsGlobal rule decides by post, group and date.
    ''' </summary>
    Public Sub _Calc_FogholadeSakhtiKar(ByRef _Obj As ClsTbItemHokm, ByVal _Var_Maghta As Object, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        Dim _New As Long = 0, _Old As Long = 0
        If Not CkbFogholadeSaKhtiKar.Checked Then
            _New = ClsGlobal._Calc_FogholadeSakhtiKar(_Goroh_New, TxtDtNew.Text, _Num(CmbPost.SelectedValue), ClsGlobal._Faraiand.HoghoghOMazaya, _Var_Sharh)
            _Old = ClsGlobal._Calc_FogholadeSakhtiKar(_Goroh_Old, TxtDtNew.Text, _Num(CmbPost.SelectedValue), ClsGlobal._Faraiand.HoghoghOMazaya, "")
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.FogholadeSakhtiKar, CkbFogholadeSaKhtiKar.Checked, NumSaKhtiKarNew, NumSaKhtiKarOld, _New, _Old, _Zarib, _Var_Sharh)
    End Sub

    ''' <summary>
    ''' Eminence allowance: typed when Ckbbarjastegi is ticked, otherwise by rule only for an
    ''' eminent person (Ckbbarjestegi on the information tab).
    ''' </summary>
    Public Sub _Calc_FogholAdeBarjestegi(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        Dim _New As Long = 0, _Old As Long = 0
        If Not Ckbbarjastegi.Checked And Ckbbarjestegi.Checked Then
            _New = ClsGlobal._Calc_FogholadeBarjestegi(_Goroh_New, _Sal_Ejra)
            _Old = ClsGlobal._Calc_FogholadeBarjestegi(_Goroh_Old, _Sal_Ejra)
            _Var_Sharh = CStr(ClsGlobal._Darsad_FogholadeBarjestegi)
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.FogholAdeBarjestegi, Ckbbarjastegi.Checked, NumBarjestegiNew, NumBarjestegiold, _New, _Old, _Zarib, _Var_Sharh)
    End Sub

    Public Sub _calc_MahromitAzTashilat(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        _Set_Item_Ticked(_Obj, ClsGlobal.CodePardakht.mahromiat_Az_Tashilat, CkbTahilat, NumTashilatNew, NumTashilatold,
                         ClsGlobal._Calc_Mahromiat_Az_Tashilat(_Goroh_New, _Sal_Ejra, _Num(CmbPost.SelectedValue)),
                         ClsGlobal._Calc_Mahromiat_Az_Tashilat(_Goroh_Old, _Sal_Ejra, _Num(CmbPost.SelectedValue)), _Zarib, _Var_Sharh)
    End Sub

    Public Sub _calc_Rosta(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        _Set_Item_Ticked(_Obj, ClsGlobal.CodePardakht.MahrimiatRosta, CkbMahromiatRosta, NumMahromiatRostaNew, NumMahromiatRostaold,
                         ClsGlobal._Calc_Rosta(_Goroh_New, _Sal_Ejra, _Num(CmbPost.SelectedValue)),
                         ClsGlobal._Calc_Rosta(_Goroh_Old, _Sal_Ejra, _Num(CmbPost.SelectedValue)), _Zarib, _Var_Sharh)
    End Sub

    Public Sub _Calc_Badi_Ab_Hava(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        _Set_Item_Ticked(_Obj, ClsGlobal.CodePardakht.Badi_Ab_O_Hava, CkbAboHava, NumAboHavaNew, NumAboHavaold,
                         ClsGlobal._Calc_Ab_O_Hava(_Goroh_New, _Sal_Ejra, _Num(CmbPost.SelectedValue)),
                         ClsGlobal._Calc_Ab_O_Hava(_Goroh_Old, _Sal_Ejra, _Num(CmbPost.SelectedValue)), _Zarib, _Var_Sharh)
    End Sub

    Public Sub _calc_JazbManateghMahrom(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        _Set_Item_Ticked(_Obj, ClsGlobal.CodePardakht.JazbManateghMahrom, CkbManateghMahrom, NumManateghNew, NumManateghold,
                         ClsGlobal._Calc_JazbManteghMahrom(_Goroh_New, _Sal_Ejra, _Num(CmbMadrak.SelectedValue), CInt(NumDarajeManatghMahrom.Value)),
                         ClsGlobal._Calc_JazbManteghMahrom(_Goroh_Old, _Sal_Ejra, _Num(CmbMadrak.SelectedValue), CInt(NumDarajeManatghMahrom.Value)), _Zarib, _Var_Sharh)
    End Sub

    Public Sub _Calc_HaghNavarMarzi(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        _Set_Item_Ticked(_Obj, ClsGlobal.CodePardakht.HaghNavarMarzi, CkbHaghNavarMarzi, NumHaghNavarMarziNew, NumHaghNavarMarziOld,
                         ClsGlobal._Calc_Navar_Marzi(_Goroh_New, _Sal_Ejra, _Num(CmbPost.SelectedValue)),
                         ClsGlobal._Calc_Navar_Marzi(_Goroh_Old, _Sal_Ejra, _Num(CmbPost.SelectedValue)), _Zarib, _Var_Sharh)
    End Sub

    Public Sub _Calc_TafavotTatbighBefore88(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        _Set_Item_Ticked(_Obj, ClsGlobal.CodePardakht.TafavotTabiigh, CkbTafavotTatbighBefore88, NumTafavotTatbighBefore88New, NumTafavotTatbighBefore88Old,
                         0, 0, _Zarib, _Var_Sharh)
    End Sub

    ''' <summary>
    ''' Family allowance, for a person who is not single.
    ''' </summary>
    Public Sub _calc_Aaelemandi(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        If _Num(CmbTaahol.SelectedValue) = ClsGlobal._Taahol.mojarrad Or _Num(CmbTaahol.SelectedValue) = ClsGlobal._Taahol._None Then Return
        Dim _Sharh As String = ""
        Dim _Fi As Long = ClsGlobal._Calc_AeleMandi(TxtDtNew.Text, _Num(CmbPost.SelectedValue), _Sharh, CInt(NumOlad.Value))
        _Set_Item(_Obj, ClsGlobal.CodePardakht.AeleMandi, _Fi * _Zarib, IIf(_SelectHokm = ClsGlobal._SelectHokm._vaghfe, _Fi * _Zarib, 0))
    End Sub

    Public Sub _calc_Olad(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        Dim _Fi As Long = ClsGlobal._Calc_Olad(TxtDtNew.Text, CInt(NumOlad.Value), _Num(CmbPost.SelectedValue), "")
        _Set_Item(_Obj, ClsGlobal.CodePardakht.olad, _Fi * _Zarib, IIf(_SelectHokm = ClsGlobal._SelectHokm._vaghfe, _Fi * _Zarib, 0))
    End Sub

    ''' <summary>
    ''' Responsibility allowance: the ClsGlobal percentage (by post, level and the school degree) of
    ''' the base.
    ''' </summary>
    Public Sub _Calc_Masoliat(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        Dim _New As Long = 0, _Old As Long = 0
        If Not CkbMasoliat.Checked Then
            Dim _Darsad As Double = ClsGlobal._Calc_HaghMasoliat(_Sal_Ejra, CInt(numDarajeMadreseh.Value), _Num(CmbPost.SelectedValue), _Num(CmbMaghta.SelectedValue), _Mah_Ejra, _Roz_Ejra, _Var_Sharh)
            _New = ClsGlobal._Calc_Mabna(_Goroh_New, _Sal_Ejra) * 0.01 * _Darsad
            _Old = ClsGlobal._Calc_Mabna(_Goroh_Old, _Sal_Ejra) * 0.01 * _Darsad
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.HaghMasoliat, CkbMasoliat.Checked, NumHaghMasoliatNew, NumHaghMasoliatold, _New, _Old, _Zarib, _Var_Sharh)
    End Sub

    ''' <summary>
    ''' Exceptional allowance, when ticked: of the base, annual and Basij increases already in the
    ''' table (_Calc_Sum_Estesnaii).
    ''' </summary>
    Public Sub _Calc_FogholAdeEstesnaii(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        Dim _HoghNew As Long = 0, _HoghOld As Long = 0
        ClsGlobal._Calc_Sum_Estesnaii(_HoghNew, _HoghOld, _Obj)
        _Set_Item_Ticked(_Obj, ClsGlobal.CodePardakht.FogholAdeEstesNai, CkbEstesnaii, NumEstesnaiiNew, NumEstesnaiiold,
                         ClsGlobal._Calc_FogholAdeEstesnaii(_Goroh_New, _Sal_Ejra, _Num(CmbPost.SelectedValue), _HoghNew, _Var_Sharh),
                         ClsGlobal._Calc_FogholAdeEstesnaii(_Goroh_Old, _Sal_Ejra, _Num(CmbPost.SelectedValue), _HoghOld, ""), _Zarib, _Var_Sharh)
    End Sub

    ''' <summary>
    ''' Minimum-pay top-up on the items already in the table. _Var_GorohTashvighi is the count of
    ''' incentive groups, which the rule takes off the group.
    ''' </summary>
    Public Sub _Calc_HadeaGHALdARYAfti(ByRef _Obj As ClsTbItemHokm, ByVal _Var_GorohTashvighi As Integer, ByVal _Zarib As Double)
        Dim _New As Long = 0
        Dim _Sharh As String = ""
        If Not CkbHadeaghal.Checked Then
            _New = ClsGlobal._Calc_Base_HadeaGHALdARYAfti(_Obj, _Goroh_New, _Sal_Ejra, _Mah_Ejra, _Roz_Ejra, _Num(CmbMadrak.SelectedValue), _Num(CmbMaghta.SelectedValue),
                                                         _Num(CmbPost.SelectedValue), _Num(CmbRasteh.SelectedValue), _Num(CmbTaahol.SelectedValue), _Jensiat,
                                                         _Var_GorohTashvighi, CInt(NumDarsadHaghMasoliat.Value), 1, _Sharh)
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.HadeaghlDaryafti, CkbHadeaghal.Checked, numHadeaghalNew, numHadeaghalOld, _New, 0, _Zarib, _Sharh)
    End Sub

    ''' <summary>
    ''' Parity with the university scale (code 100) for a degree above 16, by row and step of
    ''' GrpHamtarazi; ticked CkbHamtarazri means the amounts typed.
    ''' </summary>
    Public Sub _calc_hamtarazi(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        If CkbHamtarazri.Checked Then
            _Set_Item(_Obj, CType(100, ClsGlobal.CodePardakht), CDbl(NumHamtaraziNew.Value) * _Zarib, CDbl(NumHamtaraziold.Value) * _Zarib)
        ElseIf _Num(CmbMadrak.SelectedValue) > 16 Then
            ClsGlobal._calc_hamtarazi_Base(_Obj, CInt(numRadifHamtarazi.Value), CInt(NumPayeHamtarazi.Value), _Goroh_New, _Sal_Ejra, _Mah_Ejra, _Roz_Ejra,
                                           _Num(CmbMadrak.SelectedValue), _Num(CmbMaghta.SelectedValue), _Zarib)
        End If
    End Sub

    ''' <summary>
    ''' Attraction allowance on the items already in the table (_Calc_Sum_Jazb), and the managers'
    ''' attraction allowance when CkbJazbModiran is ticked.
    ''' </summary>
    Public Sub _Calc_FogholadeJazb(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        Dim _New As Long = 0, _Old As Long = 0
        If Not CkbJazb.Checked Then
            Dim _HoghNew As Long = 0, _HoghOld As Long = 0
            ClsGlobal._Calc_Sum_Jazb(TxtDtNew.Text, _HoghNew, _HoghOld, _Obj)
            _New = ClsGlobal._Calc_FogholAdeJazb(_Sal_Ejra, _Goroh_New, _HoghNew, _Num(CmbMadrak.SelectedValue), _Num(CmbMaghta.SelectedValue), _Mah_Ejra, _Num(CmbPost.SelectedValue), _Var_Sharh)
            If _Goroh_Old <> 0 Then
                _Old = ClsGlobal._Calc_FogholAdeJazb(_Sal_Ejra, _Goroh_Old, _HoghOld, _Num(CmbMadrak.SelectedValue), _Num(CmbMaghta.SelectedValue), _Mah_Ejra, _Num(CmbPost.SelectedValue), "")
            End If
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.fogholadeJazb, CkbJazb.Checked, NumJazbNew, NumJazbold, _New, _Old, _Zarib, _Var_Sharh)
        If CkbJazbModiran.Checked Then
            _Set_Item(_Obj, ClsGlobal.CodePardakht.FogholAdeJazbModiran, CDbl(NumJazbmodiranNew.Value) * _Zarib, CDbl(NumJazbModiranOld.Value) * _Zarib)
        End If
    End Sub

    Public Sub _Calc_FogholAdeVijeh(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        Dim _Fi As Long = ClsGlobal._Calc_Hoghogh_FogholAdeVizheh_Base(_Obj, TxtDtNew.Text, _Num(CmbRotbe.SelectedValue))
        _Set_Item(_Obj, ClsGlobal.CodePardakht.FogholAdeVizheh, _Fi * _Zarib, 0)
    End Sub

    ''' <summary>
    ''' Repair of the attraction allowance (1386 and 1387) on the pay so far; 1387 rebuilds it from
    ''' the amount of the previous decree (old items grid).
    ''' </summary>
    Public Sub _calc_Tarmi(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        Dim _Sharh As String = ""
        Dim _Last As Long = 0
        Dim _Old As DataTable = TryCast(GrdinfoOld.DataSource, DataTable)
        If Not IsNothing(_Old) Then
            Dim _View As New DataView(_Old)
            _View.RowFilter = "CodePardakht=" & CInt(ClsGlobal.CodePardakht.TarmimFogholAdeJazb)
            If _View.Count = 1 AndAlso Not IsDBNull(_View(0)("FiNew")) Then _Last = CLng(_View(0)("FiNew"))
        End If
        Dim _Fi As Long = ClsGlobal._Calc_TarmimFogholadeJazb(_Sal_Ejra, _Sum_Fi(_Obj, "FiNew"), _Num(CmbMaghta.SelectedValue), _Num(CmbRasteh.SelectedValue),
                                                             _Num(CmbPost.SelectedValue), _Last, _Sharh)
        _Set_Item(_Obj, ClsGlobal.CodePardakht.TarmimFogholAdeJazb, _Fi * _Zarib, 0, 0, 0, _Sharh)
    End Sub

    Public Sub _Calc_KomakHazineMaskan(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double, ByRef _Var_Sharh As String)
        Dim _New As Long = 0
        If Not CkbMaskan.Checked Then
            _New = ClsGlobal._Calc_KomakHazineMaskan(_Sal_Ejra, _Mah_Ejra, _Roz_Ejra, _Num(CmbPost.SelectedValue), _Num(CmbMaghta.SelectedValue), _Var_Sharh)
        End If
        _Set_Item_Hamahang(_Obj, ClsGlobal.CodePardakht.KomakHazineMaskan, CkbMaskan.Checked, NumMaskanNew, NumMaskanOld, _New,
                           IIf(_SelectHokm = ClsGlobal._SelectHokm._vaghfe, _New, 0), _Zarib, _Var_Sharh)
    End Sub
#End Region

#Region "Items from 1388 (Khadamat)"
    Public Sub _Calc_HaghShoghl(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.HaghShoghl, NumEmtiazHaghShoghlNew, NumEmtiazHaghShoghlOld, NumHaghShoghlNew, NumHaghShoghlOld, _Zarib)
    End Sub
    Public Sub _Calc_FogholadeModiriat(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholAdeModiriat, NumEMtiazModiriatNew, NumEMtiazModiriatOld, NumModiriatNew, NumModiriatOld, _Zarib)
    End Sub
    Public Sub _Calc_HaghShaghel(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.HaghShaghel, NumEmtiazHaghShaghelNew, NumEmtiazHaghShaghelOld, NumHaghShaghelNew, NumHaghShaghelOld, _Zarib)
    End Sub
    ''' <summary>
    ''' Matching differences: the general one (90), the metropolis one (92) and the officials' one
    ''' (93).
    ''' </summary>
    Public Sub _Calc_Tabigh(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.TafavotTatbigh, NumEmtiazTatbighNew, NumEmtiazTatbighOld, NumTatbighNew, NumTatbighOld, _Zarib)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.TafavotTatbighKalanShahr, NumEmtiazTafavotTatbighKalanshahrNew, NumEmtiazTafavotTatbighKalanshahrOld,
                     NumTafavotTatbighKalanshahrNew, NumTafavotTatbighKalanshahrOld, _Zarib)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.TafavotTatbighMaghamat, NumEmtiazTafavotTatbigh_MaghamatNew, NumEmtiazTafavotTatbigh_MaghamatOld,
                     NumTafavotTatbigh_MaghamatNew, NumTafavotTatbigh_MaghamatOld, _Zarib)
    End Sub
    Public Sub _Calc_Tosea(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.fogholadeManateghKamtarToseaYafeth, NumEmtiazToseaNew, NumEmtiazToseaOld, NumToseaNew, NumToseaOld, _Zarib)
    End Sub
    Public Sub _Calc_BadiAboHava_Khadamat(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.Badi_Ab_O_Hava, NumEmtiazBadiAboHavaNew, NumEmtiazBadiAboHavaOld, NumBadiAboHavaNew, NumBadiAboHavaOld, _Zarib)
    End Sub
    ''' <summary>
    ''' Veterans' items: the veterans' allowance (91), the difference of note 2 of clause Z (114)
    ''' and the state medals (77).
    ''' </summary>
    Public Sub _Calc_Fogholadeisargari(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholAdeIsargari, NumEmtiazIsargariNew, NumEmtiazIsargariOld, NumIsargariNew, NumIsargariOld, _Zarib)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.MabeoTefavoteT2BandZM87Isaragran, NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew, NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld,
                     NumMabeoTefavoteT2BandZM87IsaragranNew, NumMabeoTefavoteT2BandZM87IsaragranOld, _Zarib)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholAdeNeshanhaiDolai, NumEmtiazNeshanDolatiNew, NumEmtiazNeshanDolatiOld, NumNeshanDolatiNew, NumNeshanDolatiOld, _Zarib)
    End Sub
    Public Sub _Calc_KhadamatDarManateghJangZadeh(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.KhadamatDarManateghJangZadeh, NumEmtiazKhGangNew, NumEmtiazKhGangOld, NumKhGangNew, NumKhGangOld, _Zarib)
    End Sub
    Public Sub _calc_Aaelemandi_Kh(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.AeleMandi, NumEmtiazAeleMandiNew, NumEmtiazAeleMandiOld, NumAeleMandiNew, NumAeleMandiOld, _Zarib)
    End Sub
    Public Sub _calc_Olad_Kh(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.olad, NumEmtiazOladNew, NumEmtiazOladOld, NumOladNew, NumOladOld, _Zarib)
    End Sub
    Public Sub _Calc_FogholadeSakhtiKar_Khadamat(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholadeSakhtiKar, NumEmtiazSaKhtiKarNew, NumEmtiazSaKhtiKarOld, NumSaKhtiKarKhNew, NumSaKhtiKarKhOld, _Zarib)
    End Sub
    Public Sub _Calc_FogholadeIsargariMade51(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholadeIsargariMade51, NumEmtiazIsargari51New, NumEmtiazIsargari51Old, NumIsargari51New, NumIsargari51Old, _Zarib)
    End Sub
    ''' <summary>
    ''' The adjustment amount is NumTadilKh; a decree filled from an earlier one may carry it in
    ''' NumTadil instead (FrmInsertHokmJanus), which is taken when NumTadilKh is empty.
    ''' </summary>
    Public Sub _Calc_Tadil(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        Dim _FiNew As Double = IIf(CDbl(NumTadilKhNew.Value) = 0, CDbl(NumTadilNew.Value), CDbl(NumTadilKhNew.Value))
        Dim _FiOld As Double = IIf(CDbl(NumTadilKhOld.Value) = 0, CDbl(NumTadilold.Value), CDbl(NumTadilKhOld.Value))
        _Set_Item(_Obj, ClsGlobal.CodePardakht.Tadil, _FiNew * _Zarib, _FiOld * _Zarib, CDbl(NumEmtiazTadilNew.Value), CDbl(NumEmtiazTadilOld.Value))
    End Sub
    Public Sub _Calc_TafavotBandYe98(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.TafavotBandYe98, NumEmtiazTafavotBandYe98New, NumEmtiazTafavotBandYe98Old, NumTafavotBandYe98New, NumTafavotBandYe98Old, _Zarib)
    End Sub
    Public Sub _Calc_FogholadeVige(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholAdeVizheh, NumScore_VigeNew, NumScore_VigeOld, NumVigeNew, NumVigeOld, _Zarib)
    End Sub
    Public Sub _Calc_Tabigh_90(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.TafavotTatbighSal90, NumEmtiazTafavotTatbighSal90New, NumEmtiazTafavotTatbighSal90Old,
                     NumTafavotTatbighSal90New, NumTafavotTatbighSal90Old, _Zarib)
    End Sub
    Public Sub _Calc_FogholadeHemayatGhazai(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholadeHemayatGhazai, NumEmtiazFogholadeHemayatGhazaiNew, NumEmtiazFogholadeHemayatGhazaiOld,
                     NumFogholadeHemayatGhazaiNew, NumFogholadeHemayatGhazaiOld, _Zarib)
    End Sub
    Public Sub _Calc_FogholadeRotbebandi(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.FogholadeRotbeBandi, NumScore_RotbeBandiNew, NumScore_RotbeBandiOld, NumFogholadeRotbeBandiNew, NumFogholadeRotbeBandiOld, _Zarib)
    End Sub
    ''' <summary>
    ''' The closing top-ups of the decree: the salary repair (126), the minimum pay (13) and the
    ''' 1400 implementation shortfall (123).
    ''' </summary>
    Public Sub _Calc_TarmimHoghogh(ByRef _Obj As ClsTbItemHokm, ByVal _Zarib As Double)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.Tarmim, NumEmtiazTarmimNew, NumEmtiazTarmimOld, NumTarmimNew, NumTarmimOld, _Zarib)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.HadeaghlDaryafti, NumEmtiazHadeaghalDaryaftiNew, NumEmtiazHadeaghalDaryaftiOld,
                     NumHadeaghalDaryaftiNew, NumHadeaghalDaryaftiOld, _Zarib)
        _Set_Item_Kh(_Obj, ClsGlobal.CodePardakht.KaheshNashiazAjraie_J_1_B_Alef_T_12_1400, NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New,
                     NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old, NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New,
                     NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old, _Zarib)
    End Sub
#End Region


#Region "Validation, grids and amounts"
    Private Function _Validate_Select(ByVal _Cmb As ComboBox, Optional ByVal _Text_Allowed As Boolean = False) As Boolean
        If _Cmb.SelectedIndex = -1 And Not (_Text_Allowed And _Cmb.Text.Trim <> String.Empty) Then
            Err.SetError(_Cmb, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' The decree date must be valid; from 1370 the lists of the information tab of its period
    ''' must be chosen (the post may be typed) and the group must not be 0. Every error is marked.
    ''' </summary>
    Private Function _Validation() As Boolean
        Err.Clear()
        If _Valid_Date() = False Then
            Err.SetError(TxtDtNew, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            Return False
        End If
        Dim _Is_OK As Boolean = True
        If _Sal_Ejra() < 1370 Then
        ElseIf _Sal_Ejra() < 1388 Then
            _Is_OK = _Validate_Select(CmbMadrak) And _Validate_Select(CmbMaghta) And _Validate_Select(CmbPost, True) And _Validate_Select(CmbRasteh) _
                     And _Validate_Select(CmbReshtehShoghli) And _Validate_Select(CmbRotbe) And _Validate_Select(CmbTaahol)
            If NumGorohNew.Value = 0 Then
                Err.SetError(NumGorohNew, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
                _Is_OK = False
            End If
        Else
            _Is_OK = _Validate_Select(CmbMadrakKh) And _Validate_Select(CmbMaghtaKh) And _Validate_Select(CmbPostKh, True) And _Validate_Select(CmbRastehKh) _
                     And _Validate_Select(CmbTaaholKh)
            If NumTabagheNew.Value = 0 Then
                Err.SetError(NumTabagheNew, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
                _Is_OK = False
            End If
        End If
        Return _Is_OK
    End Function

    Private Function _Valid_Date() As Boolean
        Return TxtDtNew.Text.Length = 10 AndAlso IsNumeric(TxtDtNew.Text.Substring(0, 4)) AndAlso
               ClsGlobal.Validate_Date(TxtDtNew.Text) = ClsGlobal.ValidationResult.Valid
    End Function

    ''' <summary>
    ''' Computes the decree's items into the new items grid and shows the totals of both grids, as
    ''' FrmViewHokm does.
    ''' </summary>
    Private Sub _Initialize_Grd()
        Dim _Obj As ClsTbItemHokm = _Calc_Hoghogh()
        GrdInfoNew.DataSource = _Obj
        If IsNothing(GrdinfoOld.DataSource) Then GrdinfoOld.DataSource = New ClsTbItemHokm
        GrdInfoNew.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")
        GrdinfoOld.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")
        Dim _Old As Object = GrdinfoOld.DataSource
        If TypeOf _Old Is DataView Then _Old = DirectCast(_Old, DataView).Table
        TxtNew.Text = _Sum_Fi(_Obj, "FiNew")
        TxtOld.Text = _Sum_Fi(_Obj, "FiOld")
        TxtNewPast.Text = _Sum_Fi(TryCast(_Old, DataTable), "FiNew")
        TxtOldPast.Text = _Sum_Fi(TryCast(_Old, DataTable), "FiOld")
    End Sub

    ''' <summary>
    ''' Recomputes the decree and its totals after a score or an amount changed, once the form is
    ''' initialized (_initialize) or loaded.
    ''' </summary>
    Private Sub _Refresh_Hokm()
        If Not (_intialized Or _Loaded) OrElse IsNothing(objClsTbHokms) OrElse Not _Valid_Date() Then Return
        _Initialize_Grd()
    End Sub

    ' Score box -> amount box of the Khadamat score tab (amount = score x the year's coefficient).
    Private _Pairs_Kh As Dictionary(Of NumericEditBox, NumericEditBox)
    Private Function _Get_Pairs_Kh() As Dictionary(Of NumericEditBox, NumericEditBox)
        If IsNothing(_Pairs_Kh) Then
            _Pairs_Kh = New Dictionary(Of NumericEditBox, NumericEditBox)
            Dim _List As NumericEditBox() = {
                NumEmtiazHaghShoghlNew, NumHaghShoghlNew, NumEmtiazHaghShoghlOld, NumHaghShoghlOld,
                NumEMtiazModiriatNew, NumModiriatNew, NumEMtiazModiriatOld, NumModiriatOld,
                NumEmtiazHaghShaghelNew, NumHaghShaghelNew, NumEmtiazHaghShaghelOld, NumHaghShaghelOld,
                NumEmtiazTatbighNew, NumTatbighNew, NumEmtiazTatbighOld, NumTatbighOld,
                NumEmtiazTafavotTatbighKalanshahrNew, NumTafavotTatbighKalanshahrNew, NumEmtiazTafavotTatbighKalanshahrOld, NumTafavotTatbighKalanshahrOld,
                NumEmtiazTafavotTatbigh_MaghamatNew, NumTafavotTatbigh_MaghamatNew, NumEmtiazTafavotTatbigh_MaghamatOld, NumTafavotTatbigh_MaghamatOld,
                NumEmtiazToseaNew, NumToseaNew, NumEmtiazToseaOld, NumToseaOld,
                NumEmtiazBadiAboHavaNew, NumBadiAboHavaNew, NumEmtiazBadiAboHavaOld, NumBadiAboHavaOld,
                NumEmtiazIsargariNew, NumIsargariNew, NumEmtiazIsargariOld, NumIsargariOld,
                NumEmtiazMabeoTefavoteT2BandZM87IsaragranNew, NumMabeoTefavoteT2BandZM87IsaragranNew, NumEmtiazMabeoTefavoteT2BandZM87IsaragranOld, NumMabeoTefavoteT2BandZM87IsaragranOld,
                NumEmtiazNeshanDolatiNew, NumNeshanDolatiNew, NumEmtiazNeshanDolatiOld, NumNeshanDolatiOld,
                NumEmtiazKhGangNew, NumKhGangNew, NumEmtiazKhGangOld, NumKhGangOld,
                NumEmtiazAeleMandiNew, NumAeleMandiNew, NumEmtiazAeleMandiOld, NumAeleMandiOld,
                NumEmtiazOladNew, NumOladNew, NumEmtiazOladOld, NumOladOld,
                NumEmtiazSaKhtiKarNew, NumSaKhtiKarKhNew, NumEmtiazSaKhtiKarOld, NumSaKhtiKarKhOld,
                NumEmtiazFogholAdeShoghlKhNew, NumFogholAdeShoghlKhNew, NumEmtiazFogholAdeShoghlKHOld, NumFogholAdeShoghlKhOld,
                NumEmtiazIsargari51New, NumIsargari51New, NumEmtiazIsargari51Old, NumIsargari51Old,
                NumEmtiazTadilNew, NumTadilKhNew, NumEmtiazTadilOld, NumTadilKhOld,
                NumEmtiazTafavotBandYe98New, NumTafavotBandYe98New, NumEmtiazTafavotBandYe98Old, NumTafavotBandYe98Old,
                NumScore_VigeNew, NumVigeNew, NumScore_VigeOld, NumVigeOld,
                NumEmtiazTafavotTatbighSal90New, NumTafavotTatbighSal90New, NumEmtiazTafavotTatbighSal90Old, NumTafavotTatbighSal90Old,
                NumEmtiazFogholadeHemayatGhazaiNew, NumFogholadeHemayatGhazaiNew, NumEmtiazFogholadeHemayatGhazaiOld, NumFogholadeHemayatGhazaiOld,
                NumEmtiazTarmimNew, NumTarmimNew, NumEmtiazTarmimOld, NumTarmimOld,
                NumEmtiazHadeaghalDaryaftiNew, NumHadeaghalDaryaftiNew, NumEmtiazHadeaghalDaryaftiOld, NumHadeaghalDaryaftiOld,
                NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New, NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New,
                NumEmtiazKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old, NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old}
            For _I As Integer = 0 To _List.Length - 1 Step 2
                _Pairs_Kh.Add(_List(_I), _List(_I + 1))
            Next
        End If
        Return _Pairs_Kh
    End Function

    ''' <summary>
    ''' Sets the amount of one score box from its score. The ranking score is a percentage of the
    ''' job, occupant and job-allowance amounts of its side.
    ''' </summary>
    Private Sub _Set_Fi_From_Emtiaz(ByVal _Emtiaz As NumericEditBox)
        If _Emtiaz Is NumScore_RotbeBandiNew Then
            NumFogholadeRotbeBandiNew.Value = Math.Round(CDbl(NumScore_RotbeBandiNew.Value) * 0.01 *
                (CDbl(NumHaghShoghlNew.Value) + CDbl(NumHaghShaghelNew.Value) + CDbl(NumFogholAdeShoghlKhNew.Value)), MidpointRounding.AwayFromZero)
        ElseIf _Emtiaz Is NumScore_RotbeBandiOld Then
            NumFogholadeRotbeBandiOld.Value = Math.Round(CDbl(NumScore_RotbeBandiOld.Value) * 0.01 *
                (CDbl(NumHaghShoghlOld.Value) + CDbl(NumHaghShaghelOld.Value) + CDbl(NumFogholAdeShoghlKhOld.Value)), MidpointRounding.AwayFromZero)
        ElseIf _Get_Pairs_Kh.ContainsKey(_Emtiaz) Then
            _Get_Pairs_Kh()(_Emtiaz).Value = Math.Round(CDbl(_Emtiaz.Value) * ClsGlobal.Calc_Zarib(TxtDtNew.Text, 0), MidpointRounding.AwayFromZero)
        End If
    End Sub

    ''' <summary>
    ''' On load: the wizard starts at its first step (BtnOk_Click reads _NumberState), and the
    ''' amounts are set from their scores.
    ''' </summary>
    Private Sub _Initialize_Fi()
        _NumberState = 1
        _Set_Fi_All()
    End Sub

    ''' <summary>
    ''' From 1388: the children's and family scores from their inputs, then every amount whose
    ''' score is set (a decree filled from an earlier one carries either the score or the amount)
    ''' is computed from its score at the year's coefficient, then the ranking allowances.
    ''' </summary>
    Private Sub _Set_Fi_All()
        If Not _Valid_Date() OrElse _Sal_Ejra() < 1388 Then Return
        NumOladKh_ValueChanged(NumOladKh, EventArgs.Empty)
        For Each _Emtiaz As NumericEditBox In _Get_Pairs_Kh.Keys
            If CDbl(_Emtiaz.Value) <> 0 Then _Set_Fi_From_Emtiaz(_Emtiaz)
        Next
        If CDbl(NumScore_RotbeBandiNew.Value) <> 0 Then _Set_Fi_From_Emtiaz(NumScore_RotbeBandiNew)
        If CDbl(NumScore_RotbeBandiOld.Value) <> 0 Then _Set_Fi_From_Emtiaz(NumScore_RotbeBandiOld)
    End Sub

    ''' <summary>
    ''' Job score from the class, job rank, professional rank, category and grade of one side.
    ''' </summary>
    Private Function _Calc_Emtiaz_HaghShoghl(ByVal _Tabaghe As Integer, ByVal _Rotbe As Object, ByVal _RotbeHerfei As Object, ByVal _Grade As Integer) As Double
        Return ClsGlobal.Calc_Emtiaz_Shoghl(_Tabaghe, _Num(_Rotbe), _Num(_RotbeHerfei), _Num(CmbRastehKh.SelectedValue), _Grade, TxtDtNew.Text,
                                            ClsGlobal._Course._Edari, False, 0, 0, ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, True)
    End Function
#End Region

#Region "Events"
    ''' <summary>
    ''' A changed score sets its amount and recomputes the decree.
    ''' </summary>
    Private Sub NumEmtiaz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        NumEMtiazModiriatNew.ValueChanged, NumEMtiazModiriatOld.ValueChanged, NumEmtiazFogholAdeShoghlKHOld.ValueChanged, NumEmtiazFogholAdeShoghlKhNew.ValueChanged,
        NumEmtiazHaghShaghelNew.ValueChanged, NumEmtiazHaghShaghelOld.ValueChanged, NumEmtiazHaghShoghlNew.ValueChanged, NumEmtiazHaghShoghlOld.ValueChanged,
        NumEmtiazIsargariNew.ValueChanged, NumEmtiazIsargariOld.ValueChanged, NumEmtiazKhGangNew.ValueChanged, NumEmtiazKhGangOld.ValueChanged,
        NumEmtiazNeshanDolatiNew.ValueChanged, NumEmtiazNeshanDolatiOld.ValueChanged, NumEmtiazOladNew.ValueChanged, NumEmtiazOladOld.ValueChanged,
        NumEmtiazSaKhtiKarNew.ValueChanged, NumEmtiazSaKhtiKarOld.ValueChanged, NumEmtiazTadilNew.ValueChanged, NumEmtiazTadilOld.ValueChanged,
        NumEmtiazTafavotBandYe98New.ValueChanged, NumEmtiazTafavotBandYe98Old.ValueChanged, NumScore_RotbeBandiNew.ValueChanged, NumScore_RotbeBandiOld.ValueChanged,
        NumScore_VigeNew.ValueChanged, NumScore_VigeOld.ValueChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() Then Return
        _Set_Fi_From_Emtiaz(sender)
        ' The ranking allowance is a percentage of the job amounts, so it follows them.
        If CDbl(NumScore_RotbeBandiNew.Value) <> 0 Then _Set_Fi_From_Emtiaz(NumScore_RotbeBandiNew)
        If CDbl(NumScore_RotbeBandiOld.Value) <> 0 Then _Set_Fi_From_Emtiaz(NumScore_RotbeBandiOld)
        _Refresh_Hokm()
    End Sub

    ''' <summary>
    ''' A changed amount recomputes the decree.
    ''' </summary>
    Private Sub NumFi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        NumBadiAboHavaNew.ValueChanged, NumHadeaghalDaryaftiNew.ValueChanged, NumIsargari51New.ValueChanged,
        NumMabeoTefavoteT2BandZM87IsaragranNew.ValueChanged, NumTatbighNew.ValueChanged
        _Refresh_Hokm()
    End Sub

    Private Sub NumDarsadHaghNavarMarzi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadHaghNavarMarzi.ValueChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() Then Return
        NumHaghNavarMarziNew.Value = ClsGlobal._Calc_Mabna(NumGorohNew.Value, _Sal_Ejra) * 0.01 * CDbl(NumDarsadHaghNavarMarzi.Value)
        NumHaghNavarMarziOld.Value = ClsGlobal._Calc_Mabna(NumGorohPast.Value, _Sal_Ejra) * 0.01 * CDbl(NumDarsadHaghNavarMarzi.Value)
    End Sub

    ''' <summary>
    ''' The class, ranks and grade of a side give its job score; the rank gives its ranking score.
    ''' The old side counts only in a suspension decree.
    ''' </summary>
    Private Sub Shoghl_New_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        CmbRotbeKhNew.SelectedValueChanged, CmbRotbeHerfeiKhNew.SelectedValueChanged, NumGradeKhNew.ValueChanged, NumTabagheNew.ValueChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() Then Return
        NumEmtiazHaghShoghlNew.Value = _Calc_Emtiaz_HaghShoghl(NumTabagheNew.Value, CmbRotbeKhNew.SelectedValue, CmbRotbeHerfeiKhNew.SelectedValue, NumGradeKhNew.Value)
    End Sub
    Private Sub Shoghl_Old_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        CmbRotbeKhOld.SelectedValueChanged, CmbRotbeHerfeiKhOld.SelectedValueChanged, NumGradeKhOld.ValueChanged, NumTabagheOld.ValueChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() OrElse _SelectHokm <> ClsGlobal._SelectHokm._vaghfe Then Return
        NumEmtiazHaghShoghlOld.Value = _Calc_Emtiaz_HaghShoghl(NumTabagheOld.Value, CmbRotbeKhOld.SelectedValue, CmbRotbeHerfeiKhOld.SelectedValue, NumGradeKhOld.Value)
    End Sub
    Private Sub CmbRankNew_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRankNew.SelectedValueChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() Then Return
        NumScore_RotbeBandiNew.Value = ClsGlobal.Calc_Emtiaz_RotbeBandi(_Num(CmbRankNew.SelectedValue), TxtDtNew.Text) * 100
    End Sub
    Private Sub CmbRankOld_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbRankOld.SelectedValueChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() OrElse _SelectHokm <> ClsGlobal._SelectHokm._vaghfe Then Return
        NumScore_RotbeBandiOld.Value = ClsGlobal.Calc_Emtiaz_RotbeBandi(_Num(CmbRankOld.SelectedValue), TxtDtNew.Text) * 100
    End Sub

    ''' <summary>
    ''' The number of children gives the children's score and, for a person who is not single, the
    ''' family score (0 for a single one); both follow the count, the marital status and the date,
    ''' and are set when the form fills.
    ''' </summary>
    Private Sub NumOladKh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumOladKh.ValueChanged, CmbTaaholKh.SelectedValueChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() Then Return
        NumEmtiazOladNew.Value = ClsGlobal.Calc_Emtiaz_Olad_Sum(TxtDtNew.Text, NumOladKh.Value)
        NumEmtiazAeleMandiNew.Value = If(_Num(CmbTaaholKh.SelectedValue) <> ClsGlobal._Taahol.mojarrad And _Num(CmbTaaholKh.SelectedValue) <> ClsGlobal._Taahol._None,
                                         ClsGlobal.Calc_Emtiaz_Aelemandi(TxtDtNew.Text, NumOladKh.Value), 0)
        _Set_Fi_From_Emtiaz(NumEmtiazAeleMandiNew)
        _Refresh_Hokm()
    End Sub

    ''' <summary>
    ''' A new complete date changes the year's coefficient: the amounts and the decree follow.
    ''' </summary>
    Private Sub TxtDtNew_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDtNew.TextChanged
        If Not (_intialized Or _Loaded) OrElse Not _Valid_Date() Then Return
        _Set_Fi_All()
        _Refresh_Hokm()
    End Sub
#End Region

End Class
