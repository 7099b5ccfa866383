''' <summary>
''' Form that collects the details of an order of type BedehiBazneshastegi for one person, computes
''' its payment items, and saves the order together with those items. The caller sets _Id_Prs, and
''' optionally _Nserial and _Var_Jensiat, then calls _intialize to fill the combos and grid value
''' lists before the form is used. BtnHesab builds a fresh item table from the group, the execution
''' date and the combo values, and binds it to GrdInfo, where the user may still edit it. BtnOk
''' validates the form and asks for confirmation. It then inserts or updates the order header and
''' replaces the order's item rows with the grid contents, closing with OK only when every save
''' succeeds.
''' </summary>
Public Class FrmInsertHokmBedehiHamahang

    ''' <summary>
    ''' Defaults to Mard. It is passed unchanged as the gender argument to
    ''' _Calc_Hadeaghal_Daryafti_Base when the Taavin item is computed, so the caller must set it
    ''' before BtnHesab is clicked.
    ''' </summary>
    Public _Var_Jensiat As ClsGlobal._Jensiat = ClsGlobal._Jensiat.Mard
    ''' <summary>
    ''' A value of -1 means no order has been saved yet, so BtnOk inserts and stores the new key
    ''' here; any other value makes BtnOk update that order instead. If an insert succeeds but its
    ''' item rows fail, this keeps the new key, so the next OK takes the update path.
    ''' </summary>
    Public _Nserial As Long = -1
    ''' <summary>
    ''' Written as _Id_TbPrs of the saved order; nothing in this form checks it, so the caller must
    ''' set it before OK is clicked.
    ''' </summary>
    Public _Id_Prs As Long = -1

    ''' <summary>
    ''' Must run before the form is used. Until the combos have data sources, every SelectedIndex
    ''' stays -1 and _Validation fails, and the grid columns have no value lists. Each combo gets a
    ''' fresh ClsDomain for its own domain, showing Name_Domain and keeping Id_Domain as the
    ''' selected value.
    ''' </summary>
    Public Sub _intialize()
        Dim _Domain As ClsDomain
        _Domain = New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
        CmbMadrak.ValueMember = "Id_Domain"
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.DataSource = _Domain
        _Domain = New ClsDomain(ClsGlobal._Enum._Maghta, False)
        CmbMaghta.ValueMember = "Id_Domain"
        CmbMaghta.DisplayMember = "Name_Domain"
        CmbMaghta.DataSource = _Domain
        _Domain = New ClsDomain(ClsGlobal._Enum._Post, False)
        CmbPost.ValueMember = "Id_Domain"
        CmbPost.DisplayMember = "Name_Domain"
        CmbPost.DataSource = _Domain
        _Domain = New ClsDomain(ClsGlobal._Enum._Rasteh, False)
        CmbRasteh.ValueMember = "Id_Domain"
        CmbRasteh.DisplayMember = "Name_Domain"
        CmbRasteh.DataSource = _Domain
        _Domain = New ClsDomain(ClsGlobal._Enum._ReshtehShoghli, False)
        CmbReshtehShoghli.ValueMember = "Id_Domain"
        CmbReshtehShoghli.DisplayMember = "Name_Domain"
        CmbReshtehShoghli.DataSource = _Domain
        _Domain = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
        CmbRotbe.ValueMember = "Id_Domain"
        CmbRotbe.DisplayMember = "Name_Domain"
        CmbRotbe.DataSource = _Domain
        _Domain = New ClsDomain(ClsGlobal._Enum._Taahol, False)
        CmbTaahol.ValueMember = "Id_Domain"
        CmbTaahol.DisplayMember = "Name_Domain"
        CmbTaahol.DataSource = _Domain
        ' Both grid columns are filled from the same view sorted by Name_Domain. SharhePardakht
        ' maps an id to its name and CodePardakht maps an id to itself, so one stored CodePardakht
        ' shows as both a description and a code.
        Dim dv As New DataView
        dv.Table = New ClsDomain(ClsGlobal._Enum._Item_CodePardakht_MashmolKosor, False)
        dv.Sort = "Name_Domain"
        GrdInfo.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(dv, "Id_Domain", "Name_Domain")
        GrdInfo.RootTable.Columns("CodePardakht").ValueList.PopulateValueList(dv, "Id_Domain", "Id_Domain")

    End Sub

#Region "Validation"
    ''' <summary>
    ''' Runs every check instead of stopping at the first, so each bad control gets its own error
    ''' mark, and returns True only when no check failed. Earlier marks are cleared first so that
    ''' fixed fields lose their icons.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim _Is_OK As Boolean = True
        err.Clear()
        If CmbMadrak.SelectedIndex = -1 Then
            err.SetError(CmbMadrak, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        If CmbMaghta.SelectedIndex = -1 Then
            err.SetError(CmbMaghta, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        ' Post is the one combo that may hold typed text. It fails only when nothing is selected
        ' and the text is blank, which matches BtnOk, where the typed text is saved when no item
        ' is selected.
        If CmbPost.SelectedIndex = -1 And CmbPost.Text.Trim = String.Empty Then
            err.SetError(CmbPost, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        If CmbRasteh.SelectedIndex = -1 Then
            err.SetError(CmbRasteh, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        If CmbReshtehShoghli.SelectedIndex = -1 Then
            err.SetError(CmbReshtehShoghli, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        If CmbRotbe.SelectedIndex = -1 Then
            err.SetError(CmbRotbe, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        If CmbTaahol.SelectedIndex = -1 Then
            err.SetError(CmbTaahol, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        ' A group of 0 counts as missing; the group feeds _Calc_Mabna and _calc_FogholadeShoghl in
        ' BtnHesab.
        If NumGoroh.Value = 0 Then
            err.SetError(NumGoroh, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If

        If TxtSnHokm.Text = String.Empty Then
            err.SetError(TxtSnHokm, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        End If
        ' Empty text gets the IsNull message, while non-empty text that Validate_Date does not
        ' report as Valid gets the InVaild message, so one field never shows both.
        If TxtDtEjra.Text = String.Empty Then
            err.SetError(TxtDtEjra, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        ElseIf ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            err.SetError(TxtDtEjra, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            _Is_OK = False
        End If
        If TxtDtSodor.Text = String.Empty Then
            err.SetError(TxtDtSodor, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.IsNull, "", ""))
            _Is_OK = False
        ElseIf ClsGlobal.Validate_Date(TxtDtSodor.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) <> ClsGlobal.ValidationResult.Valid Then
            err.SetError(TxtDtSodor, ClsGlobal.Get_Msg_Validation(ClsGlobal.ValidationResult.InVaild, "", ""))
            _Is_OK = False
        End If
        Return _Is_OK
    End Function
#End Region

    ''' <summary>
    ''' Does nothing unless the execution date is filled and valid, and in that case the grid keeps
    ''' its previous contents. Each click builds a new ClsTbItemHokm table and rebinds GrdInfo to
    ''' it, so earlier manual grid edits are discarded.
    ''' </summary>
    Private Sub BtnHesab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHesab.Click
        Dim _SumHoghughVaMazayaEghlami As Long = 0
        Dim _FogholadeShoghl As Long = 0
        Dim _Taavin As Long
        ' The Substring calls below read the date at fixed positions: for "1390/05/12" they give
        ' "1390", "05" and "12". Text shorter than ten characters that passes validation would
        ' therefore throw there.
        If TxtDtEjra.Text <> String.Empty And ClsGlobal.Validate_Date(TxtDtEjra.Text, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid Then
            Dim _Dt As New ClsTbItemHokm
            Dim _Dr As System.Data.DataRow
            Dim Dv As New DataView

            _Dr = _Dt.NewRow
            ' The Hoghugh row is always added, even when the computed amount is 0.
            _SumHoghughVaMazayaEghlami = ClsGlobal._Calc_Mabna(NumGoroh.Value, TxtDtEjra.Text.Substring(0, 4))
            _Dr.Item("FiNew") = _SumHoghughVaMazayaEghlami
            _Dr.Item("CodePardakht") = ClsGlobal._Item_CodePardakht.Hoghugh
            _Dt.Rows.Add(_Dr)


            ' When no post is selected from the list, typed post text is not used for the
            ' calculation. The fixed _Seraiedar post (37) stands in for it.
            If CmbPost.SelectedIndex <> -1 Then
                _FogholadeShoghl = ClsGlobal._calc_FogholadeShoghl(TxtDtEjra.Text.Substring(0, 4), TxtDtEjra.Text.Substring(5, 2), TxtDtEjra.Text.Substring(8, 2), CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, NumGoroh.Value, CmbPost.SelectedValue, CmbRasteh.SelectedValue, 0, ClsGlobal._Faraiand.Bazneshastegi, "")
            Else
                _FogholadeShoghl = ClsGlobal._calc_FogholadeShoghl(TxtDtEjra.Text.Substring(0, 4), TxtDtEjra.Text.Substring(5, 2), TxtDtEjra.Text.Substring(8, 2), CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, NumGoroh.Value, ClsGlobal._Post._Seraiedar, CmbRasteh.SelectedValue, 0, ClsGlobal._Faraiand.Bazneshastegi, "")

            End If
            _Dr = _Dt.NewRow
            _Dr.Item("FiNew") = _FogholadeShoghl
            _Dr.Item("CodePardakht") = ClsGlobal._Item_CodePardakht.FogholadeShoghl
            ' The row is built either way but only added when non-zero, so a 0 result leaves no
            ' FogholadeShoghl line in the grid or in the saved items.
            If _FogholadeShoghl <> 0 Then
                _Dt.Rows.Add(_Dr)
            End If

            If numSanavati.Value <> 0 Then
                _Dr = _Dt.NewRow
                _Dr.Item("FiNew") = numSanavati.Value
                _Dr.Item("CodePardakht") = ClsGlobal._Item_CodePardakht.MozayaSanavati
                _Dt.Rows.Add(_Dr)
            End If

            ' _Jam becomes the base for the Taavin item below. Which rows count, and how they are
            ' valued, depends on the first four characters of the date read as an integer.
            Dim _Jam As Long = 0

            ' Below 1385 the total is the sum of FiNew over rows whose code is in the listed set.
            ' For example, Hoghugh 5,000,000 plus MozayaSanavati 300,000 gives _Jam = 5,300,000,
            ' since the Taavin row is not yet in the table.
            If CType(TxtDtEjra.Text.Substring(0, 4), Integer) < 1381 Then
                For i As Integer = 0 To _Dt.Rows.Count - 1
                    Dim _CodePardakht = _Dt.Rows(i).Item("CodePardakht")
                    If _CodePardakht = ClsGlobal._Item_CodePardakht.Hoghugh OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.FogholadeShoghl OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.MozayaEstesaghamatShoghli OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.MozayaSanavati OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.MozayaTahsilaat Then
                        _Jam = _Jam + _Dt.Rows(i).Item("FiNew")
                    End If
                Next
            ElseIf CType(TxtDtEjra.Text.Substring(0, 4), Integer) < 1385 Then
                For i As Integer = 0 To _Dt.Rows.Count - 1
                    Dim _CodePardakht = _Dt.Rows(i).Item("CodePardakht")
                    If _CodePardakht = ClsGlobal._Item_CodePardakht.Hoghugh OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.FogholadeShoghl OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.MozayaEstesaghamatShoghli OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.MozayaSanavati OrElse _CodePardakht = ClsGlobal._Item_CodePardakht.MozayaTahsilaat Then
                        _Jam = _Jam + _Dt.Rows(i).Item("FiNew")
                    End If
                Next
            Else
                ' From 1385 on, Hoghugh and FogholadeShoghl are recomputed with the same calls
                ' used to build their rows, while MozayaSanavati still takes the FiNew copied from
                ' numSanavati. VB Select Case does not fall through, so the
                ' MozayaEstesaghamatShoghli case adds nothing.
                For i As Integer = 0 To _Dt.Rows.Count - 1
                    Dim _CodePardakht = _Dt.Rows(i).Item("CodePardakht")
                    Select Case _CodePardakht
                        Case ClsGlobal._Item_CodePardakht.Hoghugh
                            ' Same group and same first four date characters as the Hoghugh row
                            ' above, so this adds the same amount that row holds.
                            _Jam += ClsGlobal._Calc_Mabna(NumGoroh.Value, TxtDtEjra.Text.Substring(0, 4))

                        Case ClsGlobal._Item_CodePardakht.FogholadeShoghl
                            If CmbPost.SelectedIndex <> -1 Then
                                _Jam += ClsGlobal._calc_FogholadeShoghl(TxtDtEjra.Text.Substring(0, 4), TxtDtEjra.Text.Substring(5, 2), TxtDtEjra.Text.Substring(8, 2), CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, NumGoroh.Value, CmbPost.SelectedValue, CmbRasteh.SelectedValue, 0, ClsGlobal._Faraiand.Bazneshastegi, "")
                            Else
                                _Jam += ClsGlobal._calc_FogholadeShoghl(TxtDtEjra.Text.Substring(0, 4), TxtDtEjra.Text.Substring(5, 2), TxtDtEjra.Text.Substring(8, 2), CmbMadrak.SelectedValue, CmbMaghta.SelectedValue, NumGoroh.Value, ClsGlobal._Post._Seraiedar, CmbRasteh.SelectedValue, 0, ClsGlobal._Faraiand.Bazneshastegi, "")

                            End If
                        Case ClsGlobal._Item_CodePardakht.MozayaEstesaghamatShoghli
                        Case ClsGlobal._Item_CodePardakht.MozayaSanavati
                            _Jam = _Jam + _Dt.Rows(i).Item("FiNew")
                        Case ClsGlobal._Item_CodePardakht.MozayaTahsilaat
                            _Jam += ClsGlobal._Calc_FogholadeBarjestegi(NumGoroh.Value, TxtDtEjra.Text.Substring(0, 4))
                    End Select
                Next
            End If

            Dv.RowFilter = "CodePardakht=" & ClsGlobal._Item_CodePardakht.Taavin

            If CmbPost.SelectedIndex <> -1 Then
                ' Taavin is computed from the first four date characters, the total _Jam,
                ' _Var_Jensiat and the selected marital status. A zero result adds no row.
                _Taavin = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(TxtDtEjra.Text.Substring(0, 4), _Jam, _Var_Jensiat, CmbTaahol.SelectedValue, "", True)
            Else
                _Taavin = ClsGlobal._Calc_Hadeaghal_Daryafti_Base(TxtDtEjra.Text.Substring(0, 4), _Jam, _Var_Jensiat, CmbTaahol.SelectedValue, "", True)

            End If
            If _Taavin <> 0 Then
                _Dr = _Dt.NewRow
                _Dr.Item("FiNew") = _Taavin
                _Dr.Item("CodePardakht") = ClsGlobal._Item_CodePardakht.Taavin
                _Dt.Rows.Add(_Dr)
            End If


            ' Replaces whatever the grid showed, including any rows the user typed in by hand.
            GrdInfo.DataSource = _Dt
        End If

    End Sub

    ''' <summary>
    ''' Nothing is saved unless _Validation passes and the user answers Yes to the confirmation
    ''' prompt. The saved items are read back from the grid rows, so any edits the user made in the
    ''' grid after BtnHesab are what get stored.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        If _Validation() Then

            If MsgBox("صحت بندهای پرداختی حكم را بررسی نمایید . آیا مطمئن هستید كه اطلاعات وارد شده صحیح می باشد؟", MsgBoxStyle.YesNo, "هشدار") = MsgBoxResult.Yes Then
                Dim _Tbhokms As New ClsTbHokms.InfoTable
                _Tbhokms._DtEjra = TxtDtEjra.Text
                _Tbhokms._DtSodor = TxtDtSodor.Text
                _Tbhokms._Reshte_Madrak = TxtReshtehTahsili.Text
                _Tbhokms._SnHokm = TxtSnHokm.Text
                _Tbhokms._Id_TbPrs = _Id_Prs
                _Tbhokms._Madrak = CmbMadrak.SelectedValue
                _Tbhokms._Maghta = CmbMaghta.SelectedValue
                ' Stores the selected id when a list item is chosen, and otherwise the typed text.
                _Tbhokms._Post = If(CmbPost.SelectedIndex <> -1, CmbPost.SelectedValue, CmbPost.Text)
                _Tbhokms._RASTEH = CmbRasteh.SelectedValue
                _Tbhokms._Reshteh_Shoghli = CmbReshtehShoghli.SelectedValue
                _Tbhokms._Rotbe = CmbRotbe.SelectedValue
                _Tbhokms._Taahol = CmbTaahol.SelectedValue
                _Tbhokms._Goroh = NumGoroh.Value
                _Tbhokms._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
                ' Insert path: _Insert returns the new key or -1. A result of -1 leaves _Nserial
                ' at -1 and the form open.
                If _Nserial = -1 Then
                    _Nserial = New misarel.ClsTbHokmsAccess()._Insert(_Tbhokms, ClsGlobal._TypeDataBase.None, "")
                    If _Nserial <> -1 Then
                        Dim _B As Boolean
                        ' Clears any item rows already stored under this key before writing the
                        ' grid rows, so the stored items end up matching the grid. The loop runs
                        ' only while _B is True, so a failed delete writes nothing and the first
                        ' failed item insert stops the rest.
                        _B = New ClsTbItemHokmAccess()._Delete_All(_Nserial)
                        Dim i As Integer = 0
                        Do While i < GrdInfo.RecordCount And _B
                            Dim _Nserial_TbItemHokm As Long
                            Dim _TbItemHokm As New ClsTbItemHokm.InfoTable
                            ' DBNull cells are skipped, which leaves that InfoTable field at its
                            ' default value.
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("CodePardakht").Value) Then
                                _TbItemHokm._CodePardakht = GrdInfo.GetRow(i).Cells("CodePardakht").Value
                            End If
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("FiNew").Value) Then
                                _TbItemHokm._FiNew = GrdInfo.GetRow(i).Cells("FiNew").Value
                            End If
                            _TbItemHokm._ID_TbHokm = _Nserial
                            _Nserial_TbItemHokm = New ClsTbItemHokmAccess()._Insert(_TbItemHokm, ClsGlobal._TypeDataBase.None, "")
                            If _Nserial_TbItemHokm = -1 Then _B = False
                            i += 1
                        Loop
                        ' Closes with OK only when the delete and every item insert succeeded. On
                        ' failure the form stays open with the header already saved under
                        ' _Nserial.
                        If _B Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                Else
                    ' Update path: performs the same delete-and-reinsert of items as the insert
                    ' path, but only when _Update reports success.
                    _Tbhokms._Id_TbHokms = _Nserial
                    If New misarel.ClsTbHokmsAccess()._Update(_Tbhokms) Then
                        Dim _B As Boolean
                        _B = New ClsTbItemHokmAccess()._Delete_All(_Nserial)
                        Dim i As Integer = 0
                        Do While i < GrdInfo.RecordCount And _B

                            Dim _Nserial_TbItemHokm As Long
                            Dim _TbItemHokm As New ClsTbItemHokm.InfoTable

                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("CodePardakht").Value) Then
                                _TbItemHokm._CodePardakht = GrdInfo.GetRow(i).Cells("CodePardakht").Value
                            End If
                            If Not IsDBNull(GrdInfo.GetRow(i).Cells("FiNew").Value) Then
                                _TbItemHokm._FiNew = GrdInfo.GetRow(i).Cells("FiNew").Value
                            End If
                            _TbItemHokm._ID_TbHokm = _Nserial
                            _Nserial_TbItemHokm = New ClsTbItemHokmAccess()._Insert(_TbItemHokm, ClsGlobal._TypeDataBase.None, "")
                            If _Nserial_TbItemHokm = -1 Then _B = False
                            i += 1
                        Loop
                        If _B Then
                            Me.DialogResult = Windows.Forms.DialogResult.OK
                            Me.Close()
                        End If
                    End If
                End If


            End If

        End If


    End Sub

    ''' <summary>
    ''' Closes without saving anything; a header or items written by an earlier OK attempt stay
    ''' stored.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
