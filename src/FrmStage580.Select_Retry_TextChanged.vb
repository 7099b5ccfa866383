' Keeps the form's lookup combos, import commands and header and grid layout in step with what the
' user does. Choosing a post code copies it into the name combo and then derives a second post
' value through FrmMain._Match_Item_By_Calrorio. The select buttons either feed that same path or
' write straight into a lookup combo from a picker dialog. The retry commands reopen
' FrmInsertDataExcel for the record in TxtCode and, on OK, rerun the matching auto handler. The
' name fields collapse repeated spaces, and the two SizeChanged handlers compute control sizes and
' positions from the container's current size.
Imports Janus.Windows.GridEX


Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Work happens only once _initialized is set, so nothing is matched or cleared while the form
    ''' is still loading; the derived lookup needs a value that is not null, not DBNull and numeric.
    ''' </summary>
    Private Sub CmbCodePost_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbCodePost.SelectedValueChanged
        If Not IsNothing(CmbCodePost.SelectedValue) And Not IsDBNull(CmbCodePost.SelectedValue) And IsNumeric(CmbCodePost.SelectedValue) And _initialized Then
            ' This is set first because the call below reads CmbNamePost.Text, which must already
            ' show the post just chosen.
            CmbNamePost.SelectedValue = CmbCodePost.SelectedValue
            ' The inner call matches CmbRaste.Text against a fresh search of the Rasteh table, and
            ' its result becomes an argument of the outer call. The outer call works on
            ' CmbNamePost.Text against a fresh search of the Post table, with the selected code as
            ' its last argument. Both tables are searched again on every change.
            Dim _Value_ID_Post As Long = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post,
                                                "Index_TbXPost", "ID_TbXPost", CmbNamePost.Text,
                                                New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable(), ClsGlobal._TypeDataBase.None, ""),
                                                     "Rasteh_TbXPost",
                                                        FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh,
                                                        "Text_TbXRasteh", "Code_TbXRasteh", CmbRaste.Text, New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable(), ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1),
                                                     IIf(IsNumeric(CmbCodePost.SelectedValue), CmbCodePost.SelectedValue, -1))
            CmbCodePostCalrorio.SelectedValue = _Value_ID_Post
        Else
            If _initialized Then
                ' Reached for a null, DBNull or non-numeric code, for example after the code combo
                ' is cleared; both dependent combos are cleared so they never keep a stale match.
                CmbCodePostCalrorio.SelectedIndex = -1
                CmbNamePost.SelectedIndex = -1
            End If
        End If

    End Sub

    Private Sub BtnSelectPost_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSelectPost.Click
        ' The picker lists the Post table. On OK, the current row's ID becomes the code combo's
        ' value, which raises CmbCodePost_SelectedValueChanged above and so also refreshes the
        ' name and derived post combos. Cancel leaves every combo as it was.
        Dim _Selectform As New FrmSelectBaseTable With {._Current_Tables = ClsGlobal._BaseTables._Post}
        If _Selectform.ShowDialog = Windows.Forms.DialogResult.OK Then
            CmbCodePost.SelectedValue = _Selectform.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        ' The dialog is disposed on both outcomes, because a form shown with ShowDialog is not
        ' disposed when it closes.
        _Selectform.Dispose()
    End Sub

    Private Sub BtnSelectXPost_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSelectXPost.Click
        ' Same picker pattern, but the ID goes straight into the derived post combo and skips the
        ' code-to-name matching above.
        Dim _Selectform As New FrmSelectBaseTable With {._Current_Tables = ClsGlobal._BaseTables._XPost}
        If _Selectform.ShowDialog = Windows.Forms.DialogResult.OK Then
            CmbCodePostCalrorio.SelectedValue = _Selectform.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        _Selectform.Dispose()
    End Sub

    Private Sub BtnSelectXCity_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSelectXCity.Click
        ' Like the pickers below, this one writes its ID straight into a single lookup combo and
        ' touches neither post combo.
        Dim _Selectform As New FrmSelectBaseTable With {._Current_Tables = ClsGlobal._BaseTables._XCity}
        If _Selectform.ShowDialog = Windows.Forms.DialogResult.OK Then
            CmbCodeMsodorCalrorio.SelectedValue = _Selectform.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        _Selectform.Dispose()
    End Sub

    Private Sub BtnSelectXmadrak_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSelectXMadrak.Click
        Dim _Selectform As New FrmSelectBaseTable With {._Current_Tables = ClsGlobal._BaseTables._XMadrak}
        If _Selectform.ShowDialog = Windows.Forms.DialogResult.OK Then
            CmbCodeMadrakCalrorio.SelectedValue = _Selectform.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        _Selectform.Dispose()
    End Sub

    Private Sub BtnSelectXedufield_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSelectXEduField.Click
        Dim _Selectform As New FrmSelectBaseTable With {._Current_Tables = ClsGlobal._BaseTables._XEduField}
        If _Selectform.ShowDialog = Windows.Forms.DialogResult.OK Then
            CmbCodeReshteMadrakCalrorio.SelectedValue = _Selectform.GrdInfo.CurrentRow.Cells("ID").Value
        End If
        _Selectform.Dispose()
    End Sub

    Private Sub BtnRetryReceiveHokmFile_UpdateHistory_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRetryReceiveHokmFile_UpdateHistory.Click
        ' The import form is placed manually, tied to the record in TxtCode and marked as a
        ' recall; the selection value decides which import it runs.
        Dim _InserDataExcel As New FrmInsertDataExcel With {.StartPosition = FormStartPosition.Manual}
        _InserDataExcel._Code_For_Validation = TxtCode.Text
        _InserDataExcel._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        _InserDataExcel._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_UpdateAll
        If _InserDataExcel.ShowDialog = DialogResult.OK Then
            ' On OK the hokm auto step runs again, with Nothing for both sender and args;
            ' cancelling skips it.
            BtnAutoHokm_Click(Nothing, Nothing)
        End If
        _InserDataExcel.Dispose()
    End Sub

    Private Sub BtnRetryReceiveHokmFile_DeleteHistory_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRetryReceiveHokmFile_DeleteHistory.Click
        Dim _InserDataExcel As New FrmInsertDataExcel With {.StartPosition = FormStartPosition.Manual}
        _InserDataExcel._Code_For_Validation = TxtCode.Text
        _InserDataExcel._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        ' This command differs from the update-history command only in this selection value.
        _InserDataExcel._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_DeleteAll
        If _InserDataExcel.ShowDialog = DialogResult.OK Then
            BtnAutoHokm_Click(Nothing, Nothing)
        End If
        _InserDataExcel.Dispose()
    End Sub

    Private Sub BtnRetryReceiveForm502File_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnRetryReceiveForm502File.Click
        Dim _InserDataExcel As New FrmInsertDataExcel With {.StartPosition = FormStartPosition.Manual}
        _InserDataExcel._Code_For_Validation = TxtCode.Text
        _InserDataExcel._Type_Recall = FrmInsertDataExcel.Recall.Recalled
        _InserDataExcel._Selection = FrmInsertDataExcel._Select.Savabegh502
        If _InserDataExcel.ShowDialog = DialogResult.OK Then
            ' Here the 502 auto handler reruns instead of the hokm one.
            BtnAuto502_Click(Nothing, Nothing)
        End If
        _InserDataExcel.Dispose()

    End Sub

    Private Sub TxtNAme_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtName.TextChanged
        ' Replace works on pairs that do not overlap, so one pass can leave pairs behind: four
        ' spaces become two and then one, and three spaces also take two passes. Setting Text
        ' inside its own TextChanged raises the event again, so a nested call may finish the
        ' cleanup before the outer loop checks again and stops.
        While TxtName.Text.Contains("  ")
            TxtName.Text = TxtName.Text.Replace("  ", " ")
        End While
    End Sub

    Private Sub TxtFamily_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFamily.TextChanged
        ' Same double-space collapse as TxtName.
        While TxtFamily.Text.Contains("  ")
            TxtFamily.Text = TxtFamily.Text.Replace("  ", " ")
        End While
    End Sub

    Private Sub TxtNFather_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtNFather.TextChanged
        ' Same double-space collapse as TxtName.
        While TxtNFather.Text.Contains("  ")
            TxtNFather.Text = TxtNFather.Text.Replace("  ", " ")
        End While
    End Sub

    Private Sub TxtMborn_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMborn.TextChanged
        ' Same double-space collapse as TxtName.
        While TxtMborn.Text.Contains("  ")
            TxtMborn.Text = TxtMborn.Text.Replace("  ", " ")
        End While
    End Sub

   
    Private Sub GrpHeader_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GrpHeader.SizeChanged

        'K=Floor((W-140)/12)
        'Is_IF=K<50
        'Then K = 50

        Dim _BaseWidth As Integer = IIf(Math.Floor((GrpHeader.Size.Width - 140) / 12) < 50, 50, Math.Floor((GrpHeader.Size.Width - 140) / 12))
        Dim _TotalWidth As Integer = _BaseWidth * 12
        ' With base 71 the total is 852, and 852+140=992 < 1000, so the spare space is spread out:
        ' the cell width becomes floor((1000-(426+140))/6)=72. At width 992 the test fails and
        ' cells stay 71. Whenever the 50 minimum applies the test fails too, because the width is
        ' then under 740.
        Dim _IsIf As Boolean = _TotalWidth + 140 < GrpHeader.Size.Width
        Dim _CellWidth As Integer = IIf(_IsIf, Math.Floor((GrpHeader.Size.Width - ((_BaseWidth * 6) + 140)) / 6), _BaseWidth)

        ' AutoSize is turned off so the assigned label width sticks. Only X changes: each label
        ' sits at the right edge or 2 px left of the previous input, and each input sits 2 px left
        ' of its label. There are two chains of six label/input pairs, Code through Taahol and
        ' CMeli through Jensiat, which gives the 12 cells the width formula divides by.
        LblCode.AutoSize = False
        LblCode.Size = New Size(_CellWidth, LblCode.Size.Height)
        LblCode.Location = New Point(GrpHeader.Size.Width - _CellWidth - 2, LblCode.Location.Y)
        TxtCode.Size = New Size(_CellWidth, TxtCode.Size.Height)
        TxtCode.Location = New Point(LblCode.Location.X - _CellWidth - 2, TxtCode.Location.Y)

        LblCMeli.AutoSize = False
        LblCMeli.Size = New Size(_CellWidth, LblCMeli.Size.Height)
        LblCMeli.Location = New Point(GrpHeader.Size.Width - _CellWidth - 2, LblCMeli.Location.Y)
        TxtCmeli.Size = New Size(_CellWidth, TxtCmeli.Size.Height)
        TxtCmeli.Location = New Point(LblCMeli.Location.X - _CellWidth - 2, TxtCmeli.Location.Y)


        ' Each X comes from a control moved just above, so these blocks must keep this order; a
        ' block run earlier would read a location that is not yet updated.
        LblName.AutoSize = False
        LblName.Size = New Size(_CellWidth, LblName.Size.Height)
        LblName.Location = New Point(TxtCode.Location.X - _CellWidth - 2, LblName.Location.Y)
        TxtName.Size = New Size(_CellWidth, TxtName.Size.Height)
        TxtName.Location = New Point(LblName.Location.X - _CellWidth - 2, TxtName.Location.Y)

        LblDtBorn.AutoSize = False
        LblDtBorn.Size = New Size(_CellWidth, LblDtBorn.Size.Height)
        LblDtBorn.Location = New Point(TxtCmeli.Location.X - _CellWidth - 2, LblDtBorn.Location.Y)
        txtDtBorn.Size = New Size(_CellWidth, txtDtBorn.Size.Height)
        txtDtBorn.Location = New Point(LblDtBorn.Location.X - _CellWidth - 2, txtDtBorn.Location.Y)


        LblFamily.AutoSize = False
        LblFamily.Size = New Size(_CellWidth, LblFamily.Size.Height)
        LblFamily.Location = New Point(TxtName.Location.X - _CellWidth - 2, LblFamily.Location.Y)
        TxtFamily.Size = New Size(_CellWidth, TxtFamily.Size.Height)
        TxtFamily.Location = New Point(LblFamily.Location.X - _CellWidth - 2, TxtFamily.Location.Y)

        LblNFather.AutoSize = False
        LblNFather.Size = New Size(_CellWidth, LblNFather.Size.Height)
        LblNFather.Location = New Point(txtDtBorn.Location.X - _CellWidth - 2, LblNFather.Location.Y)
        TxtNFather.Size = New Size(_CellWidth, TxtNFather.Size.Height)
        TxtNFather.Location = New Point(LblNFather.Location.X - _CellWidth - 2, TxtNFather.Location.Y)

        LblShShenas.AutoSize = False
        LblShShenas.Size = New Size(_CellWidth, LblShShenas.Size.Height)
        LblShShenas.Location = New Point(TxtFamily.Location.X - _CellWidth - 2, LblShShenas.Location.Y)
        TxtShShenasname.Size = New Size(_CellWidth, TxtShShenasname.Size.Height)
        TxtShShenasname.Location = New Point(LblShShenas.Location.X - _CellWidth - 2, TxtShShenasname.Location.Y)

        LblshMostakhdem.AutoSize = False
        LblshMostakhdem.Size = New Size(_CellWidth, LblshMostakhdem.Size.Height)
        LblshMostakhdem.Location = New Point(TxtNFather.Location.X - _CellWidth - 2, LblshMostakhdem.Location.Y)
        TxtShMostakhdem.Size = New Size(_CellWidth, TxtShMostakhdem.Size.Height)
        TxtShMostakhdem.Location = New Point(LblshMostakhdem.Location.X - _CellWidth - 2, TxtShMostakhdem.Location.Y)

        LblMborn.AutoSize = False
        LblMborn.Size = New Size(_CellWidth, LblMborn.Size.Height)
        LblMborn.Location = New Point(TxtShShenasname.Location.X - _CellWidth - 2, LblMborn.Location.Y)
        TxtMborn.Size = New Size(_CellWidth, TxtMborn.Size.Height)
        TxtMborn.Location = New Point(LblMborn.Location.X - _CellWidth - 2, TxtMborn.Location.Y)

        LblMsodor.AutoSize = False
        LblMsodor.Size = New Size(_CellWidth, LblMsodor.Size.Height)
        LblMsodor.Location = New Point(TxtShMostakhdem.Location.X - _CellWidth - 2, LblMsodor.Location.Y)
        TxtMsodor.Size = New Size(_CellWidth, TxtMsodor.Size.Height)
        TxtMsodor.Location = New Point(LblMsodor.Location.X - _CellWidth - 2, TxtMsodor.Location.Y)

        LblTaahol.AutoSize = False
        LblTaahol.Size = New Size(_CellWidth, LblTaahol.Size.Height)
        LblTaahol.Location = New Point(TxtMborn.Location.X - _CellWidth - 2, LblTaahol.Location.Y)
        CmbTaahol.Size = New Size(_CellWidth, CmbTaahol.Size.Height)
        CmbTaahol.Location = New Point(LblTaahol.Location.X - _CellWidth - 2, CmbTaahol.Location.Y)

        LblJensiat.AutoSize = False
        LblJensiat.Size = New Size(_CellWidth, LblJensiat.Size.Height)
        LblJensiat.Location = New Point(TxtMsodor.Location.X - _CellWidth - 2, LblJensiat.Location.Y)
        CmbJensiat.Size = New Size(_CellWidth, CmbJensiat.Size.Height)
        CmbJensiat.Location = New Point(LblJensiat.Location.X - _CellWidth - 2, CmbJensiat.Location.Y)

    End Sub


    Private Sub TbpTwo_SizeChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TbpTwo.SizeChanged
        ' The layout depends on the form type; any type not tested here leaves the grids
        ' unchanged.
        If _Var_Type_For_Form = ClsGlobal._Type_For_Form._Form580 Or
            _Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor Then

            ' Each height is a third of the tab height less 40. Grids two and three split grid
            ' one's width less a 10 px gap, so a width of 810 gives 400 each. The / operator
            ' yields a Double, which is rounded to Integer when the Size is built.
            grdInfoOne.Size = New Size(grdInfoOne.Width, (TbpTwo.Height - 40) / 3)
            GrdinfoTwo.Size = New Size((grdInfoOne.Width - 10) / 2, (TbpTwo.Height - 40) / 3)
            GrdinfoThree.Size = New Size((grdInfoOne.Width - 10) / 2, (TbpTwo.Height - 40) / 3)

            ' Grid three is placed 10 px below grid one first, then grid two 10 px right of grid
            ' three, because grid two's position is read from grid three.
            GrdinfoThree.Location = New Point(GrdinfoThree.Location.X, grdInfoOne.Location.Y + grdInfoOne.Height + 10)
            GrdinfoTwo.Location = New Point(GrdinfoThree.Location.X + GrdinfoThree.Width + 10, GrdinfoThree.Location.Y)

            ' Grid four gets a third of the height below the middle row. For example, H=640 gives
            ' 200 px.
            GrdinfoFour.Size = New Size(grdInfoOne.Width, (TbpTwo.Height - 40) / 3)
            GrdinfoFour.Location = New Point(GrdinfoFour.Location.X, GrdinfoThree.Location.Y + GrdinfoThree.Height + 10)

        ElseIf _Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor Then


            ' This type uses halves and leaves grid four's size and position untouched; for
            ' example, a height of 640 gives 300 px per grid.
            grdInfoOne.Size = New Size(grdInfoOne.Width, (TbpTwo.Height - 40) / 2)
            GrdinfoTwo.Size = New Size((grdInfoOne.Width - 10) / 2, (TbpTwo.Height - 40) / 2)
            GrdinfoThree.Size = New Size((grdInfoOne.Width - 10) / 2, (TbpTwo.Height - 40) / 2)

            GrdinfoThree.Location = New Point(GrdinfoThree.Location.X, grdInfoOne.Location.Y + grdInfoOne.Height + 10)
            GrdinfoTwo.Location = New Point(GrdinfoThree.Location.X + GrdinfoThree.Width + 10, GrdinfoThree.Location.Y)

        End If
    End Sub

  
End Class
