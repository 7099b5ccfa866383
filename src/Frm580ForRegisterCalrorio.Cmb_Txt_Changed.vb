' Keeps the form's paired combo boxes in step and cleans typed input. Each code combo and its name
' combo copy their SelectedValue to each other, and every copy is guarded by _Loaded, so nothing
' propagates while the lists are still being filled. An empty, DBNull or non-numeric value clears
' the partner instead. Typed keys in the name combos pass through _FixFarsi_For_Calrorio, and text
' boxes collapse runs of spaces. Free text and the post pair, together with the CmbRaste text, are
' matched through FrmMain._Match_Item_By_Calrorio to set CalroRio code combos, while the person
' grid feeds _Nserial and _Nserial_Prs to BtnLevel.
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the two IDs of the current record row into _Nserial and _Nserial_Prs, then clicks
    ''' BtnLevel so its handler works on them. -1 marks an ID that is absent or DBNull, or a row
    ''' that is not a record; for example, a group header row sets both fields to -1.
    ''' </summary>
    Private Sub GrdInfoPrs_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfoPrs.DoubleClick
        If Not IsNothing(GrdInfoPrs.CurrentRow) And Not IsDBNull(GrdInfoPrs.CurrentRow) Then
            If GrdInfoPrs.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                If Not IsDBNull(GrdInfoPrs.CurrentRow.Cells("ID_ClsPrintAllForm").Value) And Not IsNothing(GrdInfoPrs.CurrentRow.Cells("ID_ClsPrintAllForm").Value) Then
                    ' CLng throws on a value that is present but not numeric, so such a cell does
                    ' not fall back to -1.
                    _Nserial = CLng(GrdInfoPrs.CurrentRow.Cells("ID_ClsPrintAllForm").Value)
                Else
                    _Nserial = -1
                End If
                If Not IsDBNull(GrdInfoPrs.CurrentRow.Cells("ID_TbPrs").Value) And Not IsNothing(GrdInfoPrs.CurrentRow.Cells("ID_TbPrs").Value) Then
                    _Nserial_Prs = CLng(GrdInfoPrs.CurrentRow.Cells("ID_TbPrs").Value)
                Else
                    _Nserial_Prs = -1
                End If

            Else
                _Nserial = -1
                _Nserial_Prs = -1
            End If
        Else
            _Nserial = -1
            _Nserial_Prs = -1
        End If
        ' This runs on every path, so BtnLevel's handler also runs when both IDs are -1.
        BtnLevel.PerformClick()
    End Sub
    ''' <summary>
    ''' BtnLevel is enabled only while the current row is a data record, and is disabled when there
    ''' is no current row or the row is a header or total row.
    ''' </summary>
    Private Sub GrdInfoPrs_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdInfoPrs.SelectionChanged
        If Not IsDBNull(GrdInfoPrs.CurrentRow) And Not IsNothing(GrdInfoPrs.CurrentRow) Then
            If GrdInfoPrs.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                BtnLevel.Enabled = True
            Else
                BtnLevel.Enabled = False
            End If
        Else
            BtnLevel.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Example of the mirroring: picking code 12 here selects the item with value 12 in
    ''' CmbDastgahCalrorio. That raises its handler, which sets this combo to 12 again. Because 12
    ''' is already selected, the index does not change, no further event is raised, and the round
    ''' trip ends.
    ''' </summary>
    Private Sub CmbCodeDastgahCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCodeDastgahCalrorio.SelectedValueChanged
        ' Before _Loaded is true both branches do nothing, so binding the lists during load
        ' neither copies values nor clears the partner.
        If Not IsNothing(CmbCodeDastgahCalrorio.SelectedValue) And Not IsDBNull(CmbCodeDastgahCalrorio.SelectedValue) And IsNumeric(CmbCodeDastgahCalrorio.SelectedValue) And _Loaded Then
            CmbDastgahCalrorio.SelectedValue = CmbCodeDastgahCalrorio.SelectedValue
        Else
            If _Loaded Then
                ' A cleared or unmatched code clears the name combo, whose own handler then finds
                ' no numeric value and clears this combo again, which is harmless.
                CmbDastgahCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub

    Private Sub CmbDastgahCalrorio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbDastgahCalrorio.KeyPress
        ' IIf evaluates both arguments, so _FixFarsi_For_Calrorio is called for every key, a space
        ' included, and only its result is discarded for a space. The Object result is converted
        ' back to Char on assignment.
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, _FixFarsi_For_Calrorio(e.KeyChar))
    End Sub

    ''' <summary>
    ''' This is the reverse direction of the pair and follows the same rules, so either combo can
    ''' drive the other.
    ''' </summary>
    Private Sub CmbDastgahCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbDastgahCalrorio.SelectedValueChanged
        If Not IsNothing(CmbDastgahCalrorio.SelectedValue) And Not IsDBNull(CmbDastgahCalrorio.SelectedValue) And IsNumeric(CmbDastgahCalrorio.SelectedValue) And _Loaded Then
            CmbCodeDastgahCalrorio.SelectedValue = CmbDastgahCalrorio.SelectedValue
        Else
            If _Loaded Then
                CmbCodeDastgahCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' This handler is wired to SelectedIndexChanged rather than SelectedValueChanged, but it
    ''' mirrors the code into Cmb_Calrorio_ShahrestanMantaghe in the same way.
    ''' </summary>
    Private Sub CmbCodeShahrestanMahlKhedmatCalrorio_IndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Calrorio_CodeShahrestanMantaghe.SelectedIndexChanged
        If Not IsNothing(Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue) And Not IsDBNull(Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue) And IsNumeric(Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue) And _Loaded Then
            Cmb_Calrorio_ShahrestanMantaghe.SelectedValue = Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue
        Else
            If _Loaded Then
                Cmb_Calrorio_ShahrestanMantaghe.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' This uses the same per-key mapping as the other name combos, and a space is never changed.
    ''' </summary>
    Private Sub CmbShahrestanMahlKhedmatCalrorio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Calrorio_ShahrestanMantaghe.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, _FixFarsi_For_Calrorio(e.KeyChar))
    End Sub
    Private Sub CmbShahrestanMahlKhedmatCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Calrorio_ShahrestanMantaghe.SelectedValueChanged
        If Not IsNothing(Cmb_Calrorio_ShahrestanMantaghe.SelectedValue) And Not IsDBNull(Cmb_Calrorio_ShahrestanMantaghe.SelectedIndex) And IsNumeric(Cmb_Calrorio_ShahrestanMantaghe.SelectedValue) And _Loaded Then
            Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue = Cmb_Calrorio_ShahrestanMantaghe.SelectedValue
        Else
            If _Loaded Then
                ' This runs when the name combo has no usable value after load, and leaves the
                ' code combo with no selection.
                Cmb_Calrorio_CodeShahrestanMantaghe.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the issuing-place pair; its code combo drives Cmb_Calrorio_Msodor under the same
    ''' _Loaded and numeric checks.
    ''' </summary>
    Private Sub CmbCodemsodorCalrorio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Calrorio_CodeMsodor.SelectedValueChanged
        If Not IsNothing(Cmb_Calrorio_CodeMsodor.SelectedValue) And Not IsDBNull(Cmb_Calrorio_CodeMsodor.SelectedValue) And IsNumeric(Cmb_Calrorio_CodeMsodor.SelectedValue) And _Loaded Then
            Cmb_Calrorio_Msodor.SelectedValue = Cmb_Calrorio_CodeMsodor.SelectedValue
        Else
            If _Loaded Then
                Cmb_Calrorio_Msodor.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub CmbMsodorCalrorio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_Calrorio_Msodor.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, _FixFarsi_For_Calrorio(e.KeyChar))
    End Sub
    ''' <summary>
    ''' This is the reverse mirror of the Msodor pair.
    ''' </summary>
    Private Sub CmbmsodorCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Calrorio_Msodor.SelectedValueChanged
        If Not IsNothing(Cmb_Calrorio_Msodor.SelectedValue) And Not IsDBNull(Cmb_Calrorio_Msodor.SelectedValue) And IsNumeric(Cmb_Calrorio_Msodor.SelectedValue) And _Loaded Then
            Cmb_Calrorio_CodeMsodor.SelectedValue = Cmb_Calrorio_Msodor.SelectedValue
        Else
            If _Loaded Then
                Cmb_Calrorio_CodeMsodor.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the CmbCodeMadrakCalrorio and CmbMadrakCalrorio pair, with the same copy and clear
    ''' rules as above.
    ''' </summary>
    Private Sub CmbCodeMadrakCalrorio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCodeMadrakCalrorio.SelectedValueChanged
        If Not IsNothing(CmbCodeMadrakCalrorio.SelectedValue) And Not IsDBNull(CmbCodeMadrakCalrorio.SelectedValue) And IsNumeric(CmbCodeMadrakCalrorio.SelectedValue) And _Loaded Then
            CmbMadrakCalrorio.SelectedValue = CmbCodeMadrakCalrorio.SelectedValue
        Else
            If _Loaded Then
                CmbMadrakCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub CmbMadrakCalrorio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbMadrakCalrorio.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, _FixFarsi_For_Calrorio(e.KeyChar))
    End Sub
    ''' <summary>
    ''' This is the reverse mirror for the Madrak pair.
    ''' </summary>
    Private Sub CmbMadrakCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbMadrakCalrorio.SelectedValueChanged
        If Not IsNothing(CmbMadrakCalrorio.SelectedValue) And Not IsDBNull(CmbMadrakCalrorio.SelectedValue) And IsNumeric(CmbMadrakCalrorio.SelectedValue) And _Loaded Then
            CmbCodeMadrakCalrorio.SelectedValue = CmbMadrakCalrorio.SelectedValue
        Else
            If _Loaded Then
                CmbCodeMadrakCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Normalises the typed text, then turns it into a CalroRio code by lookup and selects that
    ''' code, which in turn selects the matching name.
    ''' </summary>
    Private Sub txtReshteMadrak_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtReshteMadrak.TextChanged
        ' Example: "a    b" becomes "a  b" on the first pass and "a b" on the second. Each
        ' assignment to Text raises this handler again, and that nested call collapses the spaces
        ' and runs the lookup itself. The loop ends because every pass shortens the text.
        While TxtReshteMadrak.Text.Contains("  ")
            TxtReshteMadrak.Text = TxtReshteMadrak.Text.Replace("  ", " ")
        End While
        ' Length is an Integer and _Loaded is a Boolean, so And works bitwise, with True counting
        ' as -1. For example, 5 And True gives 5, which is treated as true. Empty text gives 0,
        ' and _Loaded False gives 0, so either one sends control to the Else branch.
        If TxtReshteMadrak.Text.Length And _Loaded Then
            Dim _Tmp_CodeReshteMadrak As Long
            ' Matches the text against the Text_TbXEduField and ID_TbXEduField columns of the full
            ' table returned by _Search_ClsTbXEduFieldData. The table is fetched again on every
            ' change of text.
            _Tmp_CodeReshteMadrak = FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._ReshtehMadrakTasili, "Text_TbXEduField", "ID_TbXEduField", TxtReshteMadrak.Text, New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, _TypeDataBase.None, ""), String.Empty, 0, -1)
            ' Setting the code combo also selects the name combo through
            ' CmbCodeReshteMadrakCalrorio_ValueChanged.
            CmbCodeReshteMadrakCalrorio.SelectedValue = _Tmp_CodeReshteMadrak
        Else
            If _Loaded Then
                ' Empty text after load clears the code combo, and its handler then clears
                ' CmbReshteMadrakCalrorio too.
                CmbCodeReshteMadrakCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies the code into the name combo. This also completes the chain started by the text
    ''' lookup in txtReshteMadrak_TextChanged.
    ''' </summary>
    Private Sub CmbCodeReshteMadrakCalrorio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCodeReshteMadrakCalrorio.SelectedValueChanged
        If Not IsNothing(CmbCodeReshteMadrakCalrorio.SelectedValue) And Not IsDBNull(CmbCodeReshteMadrakCalrorio.SelectedValue) And IsNumeric(CmbCodeReshteMadrakCalrorio.SelectedValue) And _Loaded Then
            CmbReshteMadrakCalrorio.SelectedValue = CmbCodeReshteMadrakCalrorio.SelectedValue
        Else
            If _Loaded Then
                CmbReshteMadrakCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub CmbReshteMadrakCalrorio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbReshteMadrakCalrorio.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, _FixFarsi_For_Calrorio(e.KeyChar))
    End Sub
    ''' <summary>
    ''' This is the reverse mirror of the Reshte pair, so a name picked from the list also sets its
    ''' code.
    ''' </summary>
    Private Sub CmbReshteMadrakCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbReshteMadrakCalrorio.SelectedValueChanged
        If Not IsNothing(CmbReshteMadrakCalrorio.SelectedValue) And Not IsDBNull(CmbReshteMadrakCalrorio.SelectedValue) And IsNumeric(CmbReshteMadrakCalrorio.SelectedValue) And _Loaded Then
            CmbCodeReshteMadrakCalrorio.SelectedValue = CmbReshteMadrakCalrorio.SelectedValue
        Else
            If _Loaded Then
                CmbCodeReshteMadrakCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' This is the CalroRio post pair, set directly or through the lookup in
    ''' CmbCodePost_SelectedValueChanged and CmbNamePost_SelectedValueChanged.
    ''' </summary>
    Private Sub CmbCodepostCalrorio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCodePostCalrorio.SelectedValueChanged
        If Not IsNothing(CmbCodePostCalrorio.SelectedValue) And Not IsDBNull(CmbCodePostCalrorio.SelectedValue) And IsNumeric(CmbCodePostCalrorio.SelectedValue) And _Loaded Then
            CmbPostCalrorio.SelectedValue = CmbCodePostCalrorio.SelectedValue
        Else
            If _Loaded Then
                CmbPostCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub CmbPostCalrorio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbPostCalrorio.KeyPress
        e.KeyChar = IIf(e.KeyChar = " ", e.KeyChar, _FixFarsi_For_Calrorio(e.KeyChar))
    End Sub
    ''' <summary>
    ''' This is the reverse mirror of the CalroRio post pair.
    ''' </summary>
    Private Sub CmbpostCalrorio_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbPostCalrorio.SelectedValueChanged
        If Not IsNothing(CmbPostCalrorio.SelectedValue) And Not IsDBNull(CmbPostCalrorio.SelectedValue) And IsNumeric(CmbPostCalrorio.SelectedValue) And _Loaded Then
            CmbCodePostCalrorio.SelectedValue = CmbPostCalrorio.SelectedValue
        Else
            If _Loaded Then
                CmbCodePostCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' CmbCodePost and CmbNamePost form a second pair. Unlike the other pairs, each change also
    ''' recomputes the matching CmbCodePostCalrorio value.
    ''' </summary>
    Private Sub CmbCodePost_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbCodePost.SelectedValueChanged
        If IsNumeric(CmbCodePost.SelectedValue) And Not IsNothing(CmbCodePost.SelectedValue) And Not IsDBNull(CmbCodePost.SelectedValue) And _Loaded Then
            ' The name combo is set before the lookup so that CmbNamePost.Text, which the lookup
            ' matches on, already shows the newly chosen post.
            CmbNamePost.SelectedValue = CmbCodePost.SelectedValue
            Dim _Tmp_CodePostCalrorio As Long
            ' The inner call turns CmbRaste.Text into a Rasteh code. The outer call then uses it
            ' with the Rasteh_TbXPost column, the post name and the selected post value to pick
            ' the CalroRio post code.
            _Tmp_CodePostCalrorio = FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, _TypeDataBase.None, ""), "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, _TypeDataBase.None, ""), String.Empty, 0, -1), CmbCodePost.SelectedValue)
            ' Assigning the code chains through CmbCodepostCalrorio_ValueChanged, so
            ' CmbPostCalrorio follows as well.
            CmbCodePostCalrorio.SelectedValue = _Tmp_CodePostCalrorio
        Else
            If _Loaded Then
                ' Clearing the name combo raises its own handler, which clears CmbCodePostCalrorio as
                ' well.
                CmbNamePost.SelectedIndex = -1
                CmbCodePostCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    Private Sub CmbNamePost_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbNamePost.SelectedValueChanged
        If IsNumeric(CmbNamePost.SelectedValue) And Not IsNothing(CmbNamePost.SelectedValue) And Not IsDBNull(CmbNamePost.SelectedValue) And _Loaded Then
            ' Setting CmbCodePost raises CmbCodePost_SelectedValueChanged, which runs the same
            ' lookup before this handler continues.
            CmbCodePost.SelectedValue = CmbNamePost.SelectedValue
            Dim _Tmp_CodePostCalrorio As Long
            ' This uses the same lookup as CmbCodePost_SelectedValueChanged, so either combo of
            ' the pair yields the same CalroRio post code.
            _Tmp_CodePostCalrorio = FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", CmbNamePost.Text, New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, _TypeDataBase.None, ""), "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(_MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, _TypeDataBase.None, ""), String.Empty, 0, -1), CmbNamePost.SelectedValue)
            CmbCodePostCalrorio.SelectedValue = _Tmp_CodePostCalrorio
        Else
            If _Loaded Then
                ' When the name has no usable value after load, both the local post code and the
                ' CalroRio post code are cleared.
                CmbCodePost.SelectedIndex = -1
                CmbCodePostCalrorio.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' When the tab becomes visible after load, the person data is reloaded. If it becomes visible
    ''' before _Loaded is set, TmrMain is stopped instead, and hiding the tab does neither.
    ''' </summary>
    Private Sub TbpSelectPrs_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbpSelectPrs.VisibleChanged
        If TbpSelectPrs.TabVisible And _Loaded Then
            _LoadData_Prs()
        Else
            If TbpSelectPrs.TabVisible Then
                TmrMain.Stop()
            End If
        End If
        ' _Cancel is set to True on every visibility change, whether the tab is shown or hidden.
        _Cancel = True
    End Sub
    Private Sub TbpCalrorio_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbpCalrorio.VisibleChanged
        If TbpCalrorio.TabVisible And (WbrMain.ReadyState = WebBrowserReadyState.Complete Or WbrMain.ReadyState = WebBrowserReadyState.Interactive) Then
        End If
    End Sub
    ''' <summary>
    ''' This uses the same space collapsing as the other text boxes, with a nested TextChanged on
    ''' each assignment and a loop that ends once no double space is left.
    ''' </summary>
    Private Sub TxtNAme_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtName.TextChanged
        While TxtName.Text.Contains("  ")
            TxtName.Text = TxtName.Text.Replace("  ", " ")
        End While
    End Sub
    ''' <summary>
    ''' Collapses runs of spaces in the family name text in the same way.
    ''' </summary>
    Private Sub TxtFamily_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFamily.TextChanged
        While TxtFamily.Text.Contains("  ")
            TxtFamily.Text = TxtFamily.Text.Replace("  ", " ")
        End While
    End Sub
    ''' <summary>
    ''' Collapses runs of spaces in the father's name text in the same way.
    ''' </summary>
    Private Sub TxtNFather_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNFather.TextChanged
        While TxtNFather.Text.Contains("  ")
            TxtNFather.Text = TxtNFather.Text.Replace("  ", " ")
        End While
    End Sub
    ''' <summary>
    ''' Collapses runs of spaces in TxtMsodor; unlike TxtReshteMadrak, no lookup follows.
    ''' </summary>
    Private Sub Txtmsodor_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMsodor.TextChanged
        While TxtMsodor.Text.Contains("  ")
            TxtMsodor.Text = TxtMsodor.Text.Replace("  ", " ")
        End While
    End Sub

    ''' <summary>
    ''' Collapses runs of spaces in TxtMborn; this handler only normalises the text and sets no
    ''' combo.
    ''' </summary>
    Private Sub TxtMborn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMborn.TextChanged
        While TxtMborn.Text.Contains("  ")
            TxtMborn.Text = TxtMborn.Text.Replace("  ", " ")
        End While
    End Sub


End Class
