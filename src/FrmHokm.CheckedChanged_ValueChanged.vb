' Event handlers for a form that keeps paired new and old amount fields in step with percentage
' fields, and that switches input groups on and off as checkboxes and radio buttons change. Most
' percentage handlers compute each amount as _Calc_Mabna(group, first four characters of TxtDtNew)
' × 0.01 × percent, using NumGorohNew for the new side and NumGorohPast for the old. The two Jazb
' handlers take their base from _Calc_Sum_Jazb over the grid data instead. A few handlers run the
' other way, deriving a floored percentage from a typed amount, and they act only when
' ActiveControl's name matches one specific field, so a value that code writes into another field
' does not start the reverse calculation. Enabling several groups also requires _SelectHokm to
' equal _None, and several controls have two handlers on one event, each setting different
' properties.
Imports Misarel.ClsGlobal._ItemHokm
Imports Misarel.ClsGlobal._SelectHokm
Imports Misarel.ClsGlobal._NumType
Imports System.Data.SqlClient
Imports System.Math
Imports System.Convert
Partial Public Class FrmHokm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Initialize_Fi runs first, so TxtDtNew is read only after it. Ckb_Tadil is only ever enabled
    ''' here, never disabled, so it keeps its designer state unless the first four characters of
    ''' TxtDtNew parse to more than 1385. _Loaded is set last, after initialization and this check
    ''' are done.
    ''' </summary>
    Private Sub FrmHamHokm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _Initialize_Fi()
        If TxtDtNew.Text <> String.Empty Then
            If CInt(TxtDtNew.Text.Substring(0, 4)) > 1385 Then
                Ckb_Tadil.Enabled = True
            End If
        End If
        _Loaded = True
    End Sub

    ''' <summary>
    ''' Although this is wired to the GotFocus events of three other fields, it recalculates only
    ''' when ActiveControl is NumDarsadHaghMasoliat and its value is nonzero. Each amount is
    ''' _Calc_HaghMasoliat × 0.01 × _Calc_Mabna. TxtDtNew is read as a fixed layout: four characters
    ''' at offset 0, then two each at offsets 5 and 8, converted to integers. IIf evaluates both
    ''' branches, and a DBNull post or maghta selection is passed as 0.
    ''' </summary>
    Private Sub NumDarsadMasoliat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        NumDarajeManatghMahrom.GotFocus, numDarajeMadreseh.GotFocus, NumDarajeRosta.GotFocus
        If Not IsNothing(ActiveControl) Then
            If Not NumDarsadHaghMasoliat.Value = 0 And ActiveControl.Name = NumDarsadHaghMasoliat.Name Then
                NumHaghMasoliatold.Value = _Calc_HaghMasoliat(TxtDtNew.Text.Substring(0, 4), NumDarsadHaghMasoliat.Value, IIf(IsDBNull(CmbPost.SelectedValue), 0, CmbPost.SelectedValue), IIf(IsDBNull(CmbMaghta.SelectedValue), 0, CmbMaghta.SelectedValue), CInt(TxtDtNew.Text.Substring(5, 2)), CInt(TxtDtNew.Text.Substring(8, 2)), "") * 0.01 * _Calc_Mabna(NumGorohPast.Value, TxtDtNew.Text.Substring(0, 4))
                NumHaghMasoliatNew.Value = _Calc_HaghMasoliat(TxtDtNew.Text.Substring(0, 4), NumDarsadHaghMasoliat.Value, IIf(IsDBNull(CmbPost.SelectedValue), 0, CmbPost.SelectedValue), IIf(IsDBNull(CmbMaghta.SelectedValue), 0, CmbMaghta.SelectedValue), CInt(TxtDtNew.Text.Substring(5, 2)), CInt(TxtDtNew.Text.Substring(8, 2)), "") * 0.01 * _Calc_Mabna(NumGorohNew.Value, TxtDtNew.Text.Substring(0, 4))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reverse direction: a typed old amount gives the percentage, and the percentage gives the new
    ''' amount. Example: an old amount of 1,260,000 over a base of 5,000,000 gives 25.2, which is
    ''' floored to 25. The new amount is then 25% of the new base. The old base takes its
    ''' four-character prefix from DtEjra of objClsTbHokms only when that table has exactly one row;
    ''' otherwise "0" is passed.
    ''' </summary>
    Private Sub NumMasoliatOld_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumHaghMasoliatold.GotFocus
        Dim _Old_Entered As Integer
        If IsNothing(ActiveControl.Name) OrElse NumHaghMasoliatold.Value = 0 Then
            _Old_Entered = 0
        Else
            _Old_Entered = 1
        End If
        ' Setting NumDarsadHaghMasoliat.Value also raises its ValueChanged handler, which rewrites
        ' both amounts from the floored percentage using the TxtDtNew prefix. In the example
        ' above, the typed 1,260,000 can therefore be replaced by 25% of that base.
        If _Old_Entered = 1 And ActiveControl.Name = NumHaghMasoliatold.Name Then
            NumDarsadHaghMasoliat.Value = Math.Floor(100 * NumHaghMasoliatold.Value / _Calc_Mabna(NumGorohPast.Value, If(objClsTbHokms.Rows.Count = 1, objClsTbHokms.Rows(0).Item("DtEjra").ToString.Substring(0, 4), "0")))
            NumHaghMasoliatNew.Value = CDbl(NumDarsadHaghMasoliat.Value) * 0.01 * _Calc_Mabna(NumGorohNew.Value, TxtDtNew.Text.Substring(0, 4))
        End If

    End Sub
    ''' <summary>
    ''' Only the group is toggled; the fields inside keep their own Enabled and ReadOnly settings.
    ''' </summary>
    Private Sub CkbAfzayeshSanavatSet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbAfzayeshSanavati.CheckedChanged
        GrpAfzayeshSanavati.Enabled = CkbAfzayeshSanavati.Checked
    End Sub
    ''' <summary>
    ''' CkbAfzayeshBasiji_CheckedChanged also handles this event and enables the surrounding group,
    ''' so both handlers together decide whether the two fields can be edited.
    ''' </summary>
    Private Sub CkbAfzayeshBasijiSet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbAfzayeshBasiji.CheckedChanged
        NumAfzayeshSanavatibasijiNew.ReadOnly = Not CkbAfzayeshBasiji.Checked
        NumAfzayeshSanavatibasijiOld.ReadOnly = Not CkbAfzayeshBasiji.Checked
    End Sub
    ''' <summary>
    ''' CkbMasoliat has a second CheckedChanged handler that enables GrpSetMasoliat, and that one is
    ''' gated on _SelectHokm. The ReadOnly state set here is not gated.
    ''' </summary>
    Private Sub CkbMasoliatSet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbMasoliat.CheckedChanged
        NumHaghMasoliatNew.ReadOnly = Not CkbMasoliat.Checked
        NumHaghMasoliatold.ReadOnly = Not CkbMasoliat.Checked
    End Sub
    ''' <summary>
    ''' Pairs with CkbMahromiatRosta_CheckedChanged on the same event, which toggles the group only
    ''' when _SelectHokm is _None.
    ''' </summary>
    Private Sub CkbRostaSet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbMahromiatRosta.CheckedChanged
        NumMahromiatRostaNew.ReadOnly = Not CkbMahromiatRosta.Checked
        NumMahromiatRostaold.ReadOnly = Not CkbMahromiatRosta.Checked
    End Sub

    ''' <summary>
    ''' NumDarsadMahromiatRosta_ValueChanged handles this same event without the ActiveControl
    ''' check, so both amounts are written whenever the percentage changes. This handler adds a
    ''' second write only while the user is in the percentage field and the percentage is nonzero.
    ''' </summary>
    Private Sub NumDarsadRosta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadMahromiatRosta.ValueChanged

        If Not IsNothing(ActiveControl) Then
            If Not NumDarsadMahromiatRosta.Value = 0 And ActiveControl.Name = NumDarsadMahromiatRosta.Name Then
                NumMahromiatRostaold.Value = CDbl(NumDarsadMahromiatRosta.Value) * 0.01 * _Calc_Mabna(NumGorohPast.Value, TxtDtNew.Text.Substring(0, 4))
                NumMahromiatRostaNew.Value = CDbl(NumDarsadMahromiatRosta.Value) * 0.01 * _Calc_Mabna(NumGorohNew.Value, TxtDtNew.Text.Substring(0, 4))
            End If
        End If
    End Sub

    ''' <summary>
    ''' If ActiveControl is Nothing, reading ActiveControl.Name is reached before the zero test.
    ''' </summary>
    Private Sub NumRostaOld_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumMahromiatRostaold.ValueChanged

        Dim _Old_Entered As Integer
        If IsNothing(ActiveControl.Name) OrElse NumMahromiatRostaold.Value = 0 Then
            _Old_Entered = 0
        Else
            _Old_Entered = 1
        End If
        ' The percentage is Floor(100 × old amount / old base). Example: an amount of 930,000 over
        ' a base of 4,000,000 gives 23.25, which becomes 23. The new amount is recomputed here
        ' only when CkbMahromiatRosta is unchecked. However, writing the percentage raises
        ' NumDarsadMahromiatRosta_ValueChanged, which rewrites both amounts whatever the checkbox
        ' state.
        If _Old_Entered = 1 And ActiveControl.Name = NumMahromiatRostaold.Name Then
            NumDarsadMahromiatRosta.Value = Math.Floor(100 * NumMahromiatRostaold.Value / _Calc_Mabna(NumGorohPast.Value, TxtDtNew.Text.Substring(0, 4)))
            If CkbMahromiatRosta.Checked = False Then
                NumMahromiatRostaNew.Value = CDbl(NumDarsadMahromiatRosta.Value) * 0.01 * _Calc_Mabna(NumGorohNew.Value, TxtDtNew.Text.Substring(0, 4))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens FrmPrs as a modal dialog, prefilled with _Nserial_Prs and the name, code and father
    ''' fields copied from this form. Nothing is read back from it after it closes.
    ''' </summary>
    Private Sub Cit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cit.Click
        Dim _Frm As New FrmPrs()
        _Frm.nserial = _Nserial_Prs
        _Frm.TxtFamily.Text = TxtFamily.Text
        _Frm.TxtName.Text = TxtName.Text
        _Frm.TxtCode.Text = txtCode.Text
        _Frm.TxtNFather.Text = TxtFather.Text
        _Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the other pair handlers, this one ties both Enabled and ReadOnly to the checkbox.
    ''' CkbManategh_CheckedChanged, on the same event, toggles GrpManategh only when _SelectHokm is
    ''' _None.
    ''' </summary>
    Private Sub CkbManateghMahromSet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbManateghMahrom.CheckedChanged
        NumManateghNew.ReadOnly = Not CkbManateghMahrom.Checked
        NumManateghold.ReadOnly = Not CkbManateghMahrom.Checked
        NumManateghNew.Enabled = CkbManateghMahrom.Checked
        NumManateghold.Enabled = CkbManateghMahrom.Checked
    End Sub

    ''' <summary>
    ''' CkbHamtarazri is enabled only when an item is selected, its value is not DBNull, ValueMember
    ''' is set and the value converts to an integer greater than 16, and _SelectHokm is _None.
    ''' Example: with _SelectHokm at _None, a value of 17 enables it and a value of 16 disables it.
    ''' AndAlso skips CInt when ValueMember is empty, because SelectedValue would then be the item
    ''' itself.
    ''' </summary>
    Private Sub CmbMadrak_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMadrak.SelectedValueChanged
        If CmbMadrak.SelectedIndex <> -1 Then
            If Not IsDBNull(CmbMadrak.SelectedValue) Then
                If CmbMadrak.ValueMember <> String.Empty AndAlso CInt(CmbMadrak.SelectedValue) > 16 Then
                    CkbHamtarazri.Enabled = _SelectHokm = ClsGlobal._SelectHokm._None
                Else
                    CkbHamtarazri.Enabled = False
                End If
            Else
                CkbHamtarazri.Enabled = False
            End If
        Else
            CkbHamtarazri.Enabled = False
        End If
    End Sub

    Private Sub CkbShoghl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbFogholadeShoghl.CheckedChanged
        GrpSetFogholAdeShoghl.Enabled = CkbFogholadeShoghl.Checked
    End Sub
    ''' <summary>
    ''' In VB, = binds tighter than And, so this reads as Checked And (_SelectHokm = _None). The
    ''' same pattern holds in the handlers below. The state is recomputed only when the checkbox
    ''' toggles, so a later change to _SelectHokm leaves the group as it was.
    ''' </summary>
    Private Sub CkbSakhti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbFogholadeSaKhtiKar.CheckedChanged
        grpSaKhti.Enabled = CkbFogholadeSaKhtiKar.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub CkbTahilat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbTahilat.CheckedChanged
        GrpTashilat.Enabled = CkbTahilat.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub CkbMasoliat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbMasoliat.CheckedChanged
        GrpSetMasoliat.Enabled = CkbMasoliat.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub CkbManategh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbManateghMahrom.CheckedChanged
        GrpManategh.Enabled = CkbManateghMahrom.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub CkbMahromiatRosta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbMahromiatRosta.CheckedChanged
        GrpSetRosta.Enabled = CkbMahromiatRosta.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub Ckbbarjastegi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ckbbarjastegi.CheckedChanged
        GrpSetBarjestegi.Enabled = Ckbbarjastegi.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub CkbJazb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbJazb.CheckedChanged
        GrpSetJazb.Enabled = CkbJazb.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub

    ''' <summary>
    ''' Ckb_Tadil can be checked only after the load handler has enabled it.
    ''' </summary>
    Private Sub Ckb_Tadil_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ckb_Tadil.CheckedChanged
        GrpSetTadil.Enabled = Ckb_Tadil.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    ''' <summary>
    ''' CkbHamtarazri is itself enabled only through CmbMadrak_SelectedValueChanged, so this group
    ''' can open only after a qualifying madrak value is chosen.
    ''' </summary>
    Private Sub CkbHamtarazri_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbHamtarazri.CheckedChanged
        GrpSetHamtarazi.Enabled = CkbHamtarazri.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub CkbAboHava_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbAboHava.CheckedChanged
        GrpSetAbohava.Enabled = CkbAboHava.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    Private Sub CkbJazbModiran_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbJazbModiran.CheckedChanged
        GrpJazbModiran.Enabled = CkbJazbModiran.Checked And _SelectHokm = ClsGlobal._SelectHokm._None
    End Sub
    ''' <summary>
    ''' Each radio handler makes the percentage the only input when the button is checked, and locks
    ''' it to leave the two amounts editable when it is not. A radio button raises CheckedChanged
    ''' both when it is checked and when it is unchecked, so choosing the sibling button runs this
    ''' with the opposite state.
    ''' </summary>
    Private Sub RdoDarsadFogholAdeShoghl_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoDarsadFogholAdeShoghl.CheckedChanged
        NumDarsadFogholAdeShoghl.Enabled = RdoDarsadFogholAdeShoghl.Checked
        NumDarsadFogholAdeShoghl.ReadOnly = Not RdoDarsadFogholAdeShoghl.Checked
        NumFogholAdeShoghlNew.Enabled = Not RdoDarsadFogholAdeShoghl.Checked
        NumFogholAdeShoghlold.Enabled = Not RdoDarsadFogholAdeShoghl.Checked
        NumFogholAdeShoghlNew.ReadOnly = RdoDarsadFogholAdeShoghl.Checked
        NumFogholAdeShoghlold.ReadOnly = RdoDarsadFogholAdeShoghl.Checked
    End Sub
    Private Sub RdoDarsadSakhti_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoDarsadSaKhti.CheckedChanged
        numDarsadSaKhti.Enabled = RdoDarsadSaKhti.Checked
        numDarsadSaKhti.ReadOnly = Not RdoDarsadSaKhti.Checked
        NumSaKhtiKarNew.Enabled = Not RdoDarsadSaKhti.Checked
        NumSaKhtiKarOld.Enabled = Not RdoDarsadSaKhti.Checked
        NumSaKhtiKarNew.ReadOnly = RdoDarsadSaKhti.Checked
        NumSaKhtiKarOld.ReadOnly = RdoDarsadSaKhti.Checked
    End Sub
    ''' <summary>
    ''' The same exchange of inputs between the percentage field and the two amount fields, applied
    ''' to the Tashilat controls.
    ''' </summary>
    Private Sub RdoTashilat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoTashilat.CheckedChanged
        NumDarsadTashilat.Enabled = RdoTashilat.Checked
        NumDarsadTashilat.ReadOnly = Not RdoTashilat.Checked
        NumTashilatNew.Enabled = Not RdoTashilat.Checked
        NumTashilatold.Enabled = Not RdoTashilat.Checked
        NumTashilatNew.ReadOnly = RdoTashilat.Checked
        NumTashilatold.ReadOnly = RdoTashilat.Checked
    End Sub
    Private Sub RdoMasoliat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoMasoliat.CheckedChanged
        NumDarsadHaghMasoliat.Enabled = RdoMasoliat.Checked
        NumDarsadHaghMasoliat.ReadOnly = Not RdoMasoliat.Checked
        NumHaghMasoliatNew.Enabled = Not RdoMasoliat.Checked
        NumHaghMasoliatold.Enabled = Not RdoMasoliat.Checked
        NumHaghMasoliatNew.ReadOnly = RdoMasoliat.Checked
        NumHaghMasoliatold.ReadOnly = RdoMasoliat.Checked
    End Sub
    Private Sub RdoManategh_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoManategh.CheckedChanged
        NumDarsadManategh.Enabled = RdoManategh.Checked
        NumDarsadManategh.ReadOnly = Not RdoManategh.Checked
        NumManateghNew.Enabled = Not RdoManategh.Checked
        NumManateghold.Enabled = Not RdoManategh.Checked
        NumManateghNew.ReadOnly = RdoManategh.Checked
        NumManateghold.ReadOnly = RdoManategh.Checked
    End Sub
    ''' <summary>
    ''' When RdoRosta is cleared, the amount fields become editable, and NumRostaOld_ValueChanged
    ''' can then derive the percentage back from a typed old amount.
    ''' </summary>
    Private Sub RdoRosta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoRosta.CheckedChanged
        NumDarsadMahromiatRosta.Enabled = RdoRosta.Checked
        NumDarsadMahromiatRosta.ReadOnly = Not RdoRosta.Checked
        NumMahromiatRostaNew.Enabled = Not RdoRosta.Checked
        NumMahromiatRostaold.Enabled = Not RdoRosta.Checked
        NumMahromiatRostaNew.ReadOnly = RdoRosta.Checked
        NumMahromiatRostaold.ReadOnly = RdoRosta.Checked
    End Sub
    Private Sub RdoBarjestegi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoBarjestegi.CheckedChanged
        NumDarsadBarjestegi.Enabled = RdoBarjestegi.Checked
        NumDarsadBarjestegi.ReadOnly = Not RdoBarjestegi.Checked
        NumBarjestegiNew.Enabled = Not RdoBarjestegi.Checked
        NumBarjestegiold.Enabled = Not RdoBarjestegi.Checked
        NumBarjestegiNew.ReadOnly = RdoBarjestegi.Checked
        NumBarjestegiold.ReadOnly = RdoBarjestegi.Checked
    End Sub
    Private Sub RdoJazb_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoJazb.CheckedChanged
        NumDarsadJazb.Enabled = RdoJazb.Checked
        NumDarsadJazb.ReadOnly = Not RdoJazb.Checked
        NumJazbNew.Enabled = Not RdoJazb.Checked
        NumJazbold.Enabled = Not RdoJazb.Checked
        NumJazbNew.ReadOnly = RdoJazb.Checked
        NumJazbold.ReadOnly = RdoJazb.Checked
    End Sub
    Private Sub RdoAboHava_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoAboHava.CheckedChanged
        NumDarsadAbohava.Enabled = RdoAboHava.Checked
        NumDarsadAbohava.ReadOnly = Not RdoAboHava.Checked
        NumAboHavaNew.Enabled = Not RdoAboHava.Checked
        NumAboHavaold.Enabled = Not RdoAboHava.Checked
        NumAboHavaNew.ReadOnly = RdoAboHava.Checked
        NumAboHavaold.ReadOnly = RdoAboHava.Checked
    End Sub
    Private Sub RdoJazbModiran_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RdoJazbModiran.CheckedChanged
        NumDarsadJazbModiran.Enabled = RdoJazbModiran.Checked
        NumDarsadJazbModiran.ReadOnly = Not RdoJazbModiran.Checked
        NumJazbmodiranNew.Enabled = Not RdoJazbModiran.Checked
        NumJazbModiranOld.Enabled = Not RdoJazbModiran.Checked
        NumJazbmodiranNew.ReadOnly = RdoJazbModiran.Checked
        NumJazbModiranOld.ReadOnly = RdoJazbModiran.Checked
    End Sub

    ''' <summary>
    ''' Each amount is base × 0.01 × percent, with the base from _Calc_Mabna for the matching group
    ''' and the integer first four characters of TxtDtNew. Example: a base of 4,000,000 at 15% gives
    ''' 600,000. A TxtDtNew shorter than four characters makes Substring throw. Results must fall
    ''' within each field's Minimum–Maximum range, or the Value setter throws.
    ''' </summary>
    Private Sub NumDarsadFogholAdeShoghl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadFogholAdeShoghl.ValueChanged
        NumFogholAdeShoghlNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadFogholAdeShoghl.Value)
        NumFogholAdeShoghlold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadFogholAdeShoghl.Value)
    End Sub
    Private Sub numDarsadSakhti_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDarsadSaKhti.ValueChanged
        NumSaKhtiKarNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(numDarsadSaKhti.Value)
        NumSaKhtiKarOld.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(numDarsadSaKhti.Value)
    End Sub
    Private Sub NumDarsadTashilat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadTashilat.ValueChanged
        NumTashilatNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadTashilat.Value)
        NumTashilatold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadTashilat.Value)
    End Sub
    ''' <summary>
    ''' This handler runs on every change, including one written by NumMasoliatOld_GotFocus. In that
    ''' case it overwrites the amount that was just typed with the value rebuilt from the floored
    ''' percentage.
    ''' </summary>
    Private Sub NumDarsadHaghMasoliat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadHaghMasoliat.ValueChanged
        NumHaghMasoliatNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadHaghMasoliat.Value)
        NumHaghMasoliatold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadHaghMasoliat.Value)
    End Sub
    Private Sub NumDarsadManategh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadManategh.ValueChanged
        NumManateghNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadManategh.Value)
        NumManateghold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadManategh.Value)
    End Sub
    ''' <summary>
    ''' This handler has no ActiveControl guard, so it also runs when NumRostaOld_ValueChanged
    ''' writes the percentage. Both amounts are then rebuilt from the floored value.
    ''' </summary>
    Private Sub NumDarsadMahromiatRosta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadMahromiatRosta.ValueChanged
        NumMahromiatRostaNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadMahromiatRosta.Value)
        NumMahromiatRostaold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadMahromiatRosta.Value)
    End Sub
    Private Sub NumDarsadBarjestegi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadBarjestegi.ValueChanged
        NumBarjestegiNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadBarjestegi.Value)
        NumBarjestegiold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadBarjestegi.Value)
    End Sub
    Private Sub NumDarsadAbohava_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadAbohava.ValueChanged
        NumAboHavaNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadAbohava.Value)
        NumAboHavaold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadAbohava.Value)
    End Sub
    ''' <summary>
    ''' The base here is not the grade base. It is the new and old totals that _Calc_Sum_Jazb writes
    ''' into _HoghNew and _HoghOld from the grid's data and the full decree date.
    ''' </summary>
    Private Sub NumDarsadJazb_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadJazb.ValueChanged
        ' Both totals start at 0, so if _Calc_Sum_Jazb leaves them untouched, both amounts come
        ' out as 0. Unlike the grade-base handlers, the whole TxtDtNew text is passed, not just
        ' its prefix. CLng rounds half to even. Example: a total of 3,333,335 at 10% gives
        ' 333,333.5, which becomes 333,334.
        Dim _HoghNew As Long = 0, _HoghOld As Long = 0
        _Calc_Sum_Jazb(TxtDtNew.Text, _HoghNew, _HoghOld, GrdInfoNew.DataSource)
        NumJazbNew.Value = CLng(_HoghNew * 0.01 * CDbl(NumDarsadJazb.Value))
        NumJazbold.Value = CLng(_HoghOld * 0.01 * CDbl(NumDarsadJazb.Value))
    End Sub
    Private Sub NumDarsadJazbModiran_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadJazbModiran.ValueChanged
        ' The same totals as the Jazb percentage, recomputed on each change, feed the Jazb modiran
        ' pair. The same CLng rounding applies.
        Dim _HoghNew As Long = 0, _HoghOld As Long = 0
        _Calc_Sum_Jazb(TxtDtNew.Text, _HoghNew, _HoghOld, GrdInfoNew.DataSource)
        NumJazbmodiranNew.Value = CLng(_HoghNew * 0.01 * CDbl(NumDarsadJazbModiran.Value))
        NumJazbModiranOld.Value = CLng(_HoghOld * 0.01 * CDbl(NumDarsadJazbModiran.Value))
    End Sub
    ''' <summary>
    ''' Uses the grade base from _Calc_Mabna, not the grid totals from _Calc_Sum_Estesnaii.
    ''' </summary>
    Private Sub NumDarsadEstesnaii_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadEstesnaii.ValueChanged
        NumEstesnaiiNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadEstesnaii.Value)
        NumEstesnaiiold.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadEstesnaii.Value)
    End Sub
    Private Sub NumDarsadMaskan_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumDarsadMaskan.ValueChanged
        Dim _HoghNew As Long = 0, _HoghOld As Long = 0
        _Calc_Sum_Estesnaii(_HoghNew, _HoghOld, GrdInfoNew.DataSource)
        ' The amounts are built only from _Calc_Mabna and the percentage; _HoghNew and _HoghOld do
        ' not enter these two lines.
        NumMaskanNew.Value = _Calc_Mabna(NumGorohNew.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadMaskan.Value)
        NumMaskanOld.Value = _Calc_Mabna(NumGorohPast.Value, CInt(TxtDtNew.Text.Substring(0, 4))) * 0.01 * CDbl(NumDarsadMaskan.Value)
    End Sub
    ''' <summary>
    ''' These group handlers do not check _SelectHokm, so the groups follow their checkboxes in
    ''' every selection mode.
    ''' </summary>
    Private Sub CkbMaskan_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbMaskan.CheckedChanged
        GrpMaskan.Enabled = CkbMaskan.Checked
    End Sub
    Private Sub CkbHaghNavarMarzi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbHaghNavarMarzi.CheckedChanged
        GrpHaghNavarMarzi.Enabled = CkbHaghNavarMarzi.Checked
    End Sub
    Private Sub CkbEstesnaii_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbEstesnaii.CheckedChanged
        GrpEstesnaii.Enabled = CkbEstesnaii.Checked
    End Sub
    Private Sub CkbAfzayeshBasiji_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbAfzayeshBasiji.CheckedChanged
        GrpAfzayeshSanavatiBasiji.Enabled = CkbAfzayeshBasiji.Checked
    End Sub
    ''' <summary>
    ''' This item has no percentage field. The checkbox alone enables the group and unlocks both
    ''' amount fields for direct entry.
    ''' </summary>
    Private Sub CkbHadeaghal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbHadeaghal.CheckedChanged
        grphadeaghal.Enabled = CkbHadeaghal.Checked
        numHadeaghalNew.Enabled = CkbHadeaghal.Checked
        numHadeaghalOld.Enabled = CkbHadeaghal.Checked
        numHadeaghalNew.ReadOnly = Not CkbHadeaghal.Checked
        numHadeaghalOld.ReadOnly = Not CkbHadeaghal.Checked
    End Sub
    ''' <summary>
    ''' Like the Hadeaghal handler, it ties the group, both fields' Enabled state and their ReadOnly
    ''' state to the one checkbox, with no percentage field or _SelectHokm gate.
    ''' </summary>
    Private Sub CkbTafavotTatbighBefore88_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkbTafavotTatbighBefore88.CheckedChanged
        GrpTafavotTatbighBefore88.Enabled = CkbTafavotTatbighBefore88.Checked
        NumTafavotTatbighBefore88New.Enabled = CkbTafavotTatbighBefore88.Checked
        NumTafavotTatbighBefore88Old.Enabled = CkbTafavotTatbighBefore88.Checked
        NumTafavotTatbighBefore88New.ReadOnly = Not CkbTafavotTatbighBefore88.Checked
        NumTafavotTatbighBefore88Old.ReadOnly = Not CkbTafavotTatbighBefore88.Checked
    End Sub
End Class
