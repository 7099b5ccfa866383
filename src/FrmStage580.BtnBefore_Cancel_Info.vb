' Handles the Back, Cancel and personnel-info buttons of a tabbed, step-by-step form. Back reads
' which tab is selected, then shows and selects another tab, hides the current one and reloads
' data through LoadData or _LoadData_Takafol. On TbpInfo, Back cancels and closes the form
' instead. Back and Cancel both reset the shared field _Modify_Row to -1 before doing anything
' else. The info button fills a separate FrmInfobaz dialog from a lookup of the person held in
' _Nserial, then shows that dialog modally.
Partial Public Class FrmStage580
    Inherits System.Windows.Forms.Form

    Private Sub BtnBefore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBefore.Click

        _Modify_Row = -1
        ' BtnRetryInfo starts every Back click disabled. Only the TbpTwo, TbpOther and
        ' _Fot-with-_Flg_Fot branches, which land on TbpInfo, enable it again. The _Change branch
        ' also lands on TbpInfo but leaves it disabled.
        Me.BtnRetryInfo.Enabled = Janus.Windows.UI.InheritableBoolean.False
        ' Tabs are matched by their Name strings, so renaming a tab page in the designer changes
        ' which case runs.
        Select Case Me.TbMain.SelectedTab.Name
            Case TbpInfo.Name
                ' On TbpInfo there is no earlier tab, so Back behaves exactly like Cancel and
                ' closes the dialog with a Cancel result.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()
            Case TbpOne.Name
                ' From TbpOne, Back returns to TbpTwo. TbpTwo is selected before it is made
                ' visible, and TbpOne is hidden afterwards.
                TbpTwo.Selected = True
                TbpTwo.TabVisible = True
                TbpOne.TabVisible = False
                ' LoadData runs four times, with arguments 1, 2, 3 and 4, each time with False, so
                ' all four data sets are refreshed before TbpTwo is used again.
                For i As Integer = 1 To 4
                    LoadData(i, False)
                Next
                ' VB's Or evaluates both comparisons. Back is hidden for the _BedehiKosor and
                ' _MoafiatAzKosor form types, so those flows cannot step back past TbpTwo.
                If _Var_Type_For_Form = ClsGlobal._Type_For_Form._BedehiKosor Or _Var_Type_For_Form = ClsGlobal._Type_For_Form._MoafiatAzKosor Then
                    BtnBefore.Visible = False
                End If
            Case TbpTwo.Name
                ' And binds tighter than Or, so this reads as (_View_Takafol And 1100 <=
                ' _CurrentMantaghe < 1200) Or _CurrentMantaghe = _Test. For example,
                ' _CurrentMantaghe 1150 with _View_Takafol True goes to TbpOther. The same value
                ' with _View_Takafol False goes to TbpInfo. The _Test value always goes to
                ' TbpOther, whatever _View_Takafol is.
                If ClsGlobal._View_Takafol And (ClsGlobal._CurrentMantaghe >= 1100 And ClsGlobal._CurrentMantaghe < 1200) Or ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Test Then
                    ' The TbpOther step sits between TbpInfo and TbpTwo only in this case, so Back
                    ' stays visible here and _LoadData_Takafol reloads its contents.
                    Me.TbpOther.TabVisible = True
                    Me.TbpOther.Selected = True
                    Me.TbpTwo.TabVisible = False
                    Me.BtnBefore.Visible = True
                    _LoadData_Takafol(False)
                Else
                    ' Back is hidden on TbpInfo because a click there would hit the first case and
                    ' cancel the whole form.
                    Me.TbpInfo.TabVisible = True
                    Me.TbpTwo.TabVisible = False
                    Me.TbpInfo.Selected = True
                    Me.BtnRetryInfo.Enabled = Janus.Windows.UI.InheritableBoolean.True
                    Me.BtnBefore.Visible = False
                End If
            Case TbpOther.Name
                ' From TbpOther, Back always returns to TbpInfo, with the same button states as
                ' the non-TbpOther path from TbpTwo.
                Me.TbpInfo.TabVisible = True
                Me.BtnBefore.Visible = False
                Me.TbpInfo.Selected = True
                Me.TbpOther.TabVisible = False
                Me.BtnRetryInfo.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Case TbpThree.Name
                ' Where Back goes from TbpThree depends on _Var_TypeBazneshastegi, and only _Fot
                ' and _Change select a new tab. TbpThree itself is hidden after this Select in
                ' every case.
                Select Case _Var_TypeBazneshastegi
                    Case ClsGlobal._TypeBazneshastegi._Fot
                        ' For _Fot, _Flg_Fot decides the target: True goes straight to TbpInfo
                        ' with BtnRetryInfo enabled, and False goes to TbpOne.
                        If _Flg_Fot = True Then
                            Me.TbpInfo.TabVisible = True
                            Me.TbpInfo.Selected = True
                            Me.BtnRetryInfo.Enabled = Janus.Windows.UI.InheritableBoolean.True
                        Else
                            Me.TbpOne.TabVisible = True
                            Me.TbpOne.Selected = True
                        End If
                        ' LoadData(0, False) runs for _Fot whichever tab was chosen above.
                        LoadData(0, False)
                    Case ClsGlobal._TypeBazneshastegi._Change
                        ' _Change returns to TbpInfo without calling LoadData and without changing
                        ' Back's visibility.
                        Me.TbpInfo.TabVisible = True
                        Me.TbpInfo.Selected = True
                End Select
                Me.TbpThree.TabVisible = False
        End Select
        ' Runs after every case, including the TbpInfo case that has already called Close, and
        ' puts the Next button's caption back to this fixed text.
        Me.BtnNext.Text = "مرحله بعد"

    End Sub
    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click

        ' Cancel ignores the current tab entirely: it clears _Modify_Row, sets a Cancel result and
        ' closes.
        _Modify_Row = -1
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    Private Sub BtnInfo_Click(ByVal sender As Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnInfo.Click

        ' The dialog is only filled and shown here. Nothing is read back from it after ShowDialog
        ' returns, so any edits made in it are not used by this method.
        Dim _frminfobaz As New FrmInfobaz
        ' _intialize runs before any field is set, so values assigned below are not replaced by
        ' whatever it sets up.
        _frminfobaz._intialize()
        _frminfobaz.Text = "اطلاعات پرسنل"
        _frminfobaz._Nserial = _Nserial
        Dim _rowInfo As New ClsPrs.InfoTable
        _rowInfo._ID_TbPrs = _Nserial
        Dim _classInfo As New ClsPrsAccess
        ' The person is looked up by _Nserial as _ID_TbPrs. Every field below is read from the
        ' first row of the result only.
        Dim _tblInfo As ClsPrs = _classInfo._Search(_rowInfo, ClsGlobal._TypeDataBase.None, String.Empty)
        ' Each column is checked for both DBNull and Nothing. VB's And evaluates both tests, which
        ' is harmless here because neither can throw. Text boxes fall back to an empty string.
        If Not IsDBNull(_tblInfo.Rows(0)("Address")) And Not IsNothing(_tblInfo.Rows(0)("Address")) Then
            _frminfobaz.TxtAddress.Text = _tblInfo.Rows(0)("Address")
        Else
            _frminfobaz.TxtAddress.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Tel")) And Not IsNothing(_tblInfo.Rows(0)("Tel")) Then
            _frminfobaz.TxtTel.Text = _tblInfo.Rows(0)("Tel")
        Else
            _frminfobaz.TxtTel.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Mob")) And Not IsNothing(_tblInfo.Rows(0)("Mob")) Then
            _frminfobaz.Txtmob.Text = _tblInfo.Rows(0)("Mob")
        Else
            _frminfobaz.Txtmob.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("kPosti")) And Not IsNothing(_tblInfo.Rows(0)("kPosti")) Then
            _frminfobaz.TxtKPosti.Text = _tblInfo.Rows(0)("kPosti")
        Else
            _frminfobaz.TxtKPosti.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("CMeli")) And Not IsNothing(_tblInfo.Rows(0)("CMeli")) Then
            _frminfobaz.TxtCmeli.Text = _tblInfo.Rows(0)("CMeli")
        Else
            _frminfobaz.TxtCmeli.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Code")) And Not IsNothing(_tblInfo.Rows(0)("Code")) Then
            _frminfobaz.TxtCode.Text = _tblInfo.Rows(0)("Code")
        Else
            _frminfobaz.TxtCode.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("DtBorn")) And Not IsNothing(_tblInfo.Rows(0)("DtBorn")) Then
            _frminfobaz.txtDtBorn.Text = _tblInfo.Rows(0)("DtBorn")
        Else
            _frminfobaz.txtDtBorn.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("dtEstekhdam")) And Not IsNothing(_tblInfo.Rows(0)("dtEstekhdam")) Then
            _frminfobaz.txtDtEstekhdam.Text = _tblInfo.Rows(0)("dtEstekhdam")
        Else
            _frminfobaz.txtDtEstekhdam.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("DtMadrak")) And Not IsNothing(_tblInfo.Rows(0)("DtMadrak")) Then
            _frminfobaz.txtDtMadrak.Text = _tblInfo.Rows(0)("DtMadrak")
        Else
            _frminfobaz.txtDtMadrak.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("TypeEstekhdam")) And Not IsNothing(_tblInfo.Rows(0)("TypeEstekhdam")) Then
            ' This combo is assigned again later from TypeSandoughBazneshastegi. That later value,
            ' or its -1 reset, is what the dialog shows.
            _frminfobaz.CmbBimebAZNESHASTEGI.SelectedValue = _tblInfo.Rows(0)("TypeEstekhdam")
        Else
            ' SelectedIndex -1 leaves the combo with no item selected when the column is empty.
            _frminfobaz.CmbBimebAZNESHASTEGI.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Family")) And Not IsNothing(_tblInfo.Rows(0)("Family")) Then
            _frminfobaz.TxtFamily.Text = _tblInfo.Rows(0)("Family")
        Else
            _frminfobaz.TxtFamily.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Isar")) And Not IsNothing(_tblInfo.Rows(0)("Isar")) Then
            _frminfobaz.CmbIsar.SelectedValue = _tblInfo.Rows(0)("Isar")
        Else
            _frminfobaz.CmbIsar.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Jensiat")) And Not IsNothing(_tblInfo.Rows(0)("Jensiat")) Then
            _frminfobaz.CmbJensiat.SelectedValue = _tblInfo.Rows(0)("Jensiat")
        Else
            _frminfobaz.CmbJensiat.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("madrak")) And Not IsNothing(_tblInfo.Rows(0)("madrak")) Then
            _frminfobaz.CmbMadrak.SelectedValue = _tblInfo.Rows(0)("madrak")
        Else
            _frminfobaz.CmbMadrak.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("MSodor")) And Not IsNothing(_tblInfo.Rows(0)("MSodor")) Then
            _frminfobaz.TxtMsodor.Text = _tblInfo.Rows(0)("MSodor")
        Else
            _frminfobaz.TxtMsodor.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Name")) And Not IsNothing(_tblInfo.Rows(0)("Name")) Then
            _frminfobaz.TxtName.Text = _tblInfo.Rows(0)("Name")
        Else
            _frminfobaz.TxtName.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("NFather")) And Not IsNothing(_tblInfo.Rows(0)("NFather")) Then
            _frminfobaz.TxtNFather.Text = _tblInfo.Rows(0)("NFather")
        Else
            _frminfobaz.TxtNFather.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Post")) And Not IsNothing(_tblInfo.Rows(0)("Post")) Then
            _frminfobaz.TxtPost.Text = _tblInfo.Rows(0)("Post")
        Else
            _frminfobaz.TxtPost.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Mborn")) And Not IsNothing(_tblInfo.Rows(0)("Mborn")) Then
            _frminfobaz.TxtMborn.Text = _tblInfo.Rows(0)("Mborn")
        Else
            _frminfobaz.TxtMborn.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Raste")) And Not IsNothing(_tblInfo.Rows(0)("Raste")) Then
            _frminfobaz.CmbRaste.SelectedValue = _tblInfo.Rows(0)("Raste")
        Else
            _frminfobaz.CmbRaste.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("ReshteMadrak")) And Not IsNothing(_tblInfo.Rows(0)("ReshteMadrak")) Then
            _frminfobaz.TxtReshteMadrak.Text = _tblInfo.Rows(0)("ReshteMadrak")
        Else
            _frminfobaz.TxtReshteMadrak.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("RotbeShoghli")) And Not IsNothing(_tblInfo.Rows(0)("RotbeShoghli")) Then
            _frminfobaz.CmbRotbe.SelectedValue = _tblInfo.Rows(0)("RotbeShoghli")
        Else
            _frminfobaz.CmbRotbe.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("PerfectTalent")) And Not IsNothing(_tblInfo.Rows(0)("PerfectTalent")) Then
            _frminfobaz.CmbPerfectTalent.SelectedValue = _tblInfo.Rows(0)("PerfectTalent")
        Else
            _frminfobaz.CmbPerfectTalent.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Rank")) And Not IsNothing(_tblInfo.Rows(0)("Rank")) Then
            _frminfobaz.CmbRank.SelectedValue = _tblInfo.Rows(0)("Rank")
        Else
            _frminfobaz.CmbRank.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("GradeRotbe")) And Not IsNothing(_tblInfo.Rows(0)("GradeRotbe")) Then
            ' Numeric controls take their values from the row by implicit conversion. When the
            ' column is empty, GradeRotbe falls back to 0.
            _frminfobaz.NumGradeRotbe.Value = _tblInfo.Rows(0)("GradeRotbe")
        Else
            _frminfobaz.NumGradeRotbe.Value = 0
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Sabghe")) And Not IsNothing(_tblInfo.Rows(0)("Sabghe")) Then
            ' Sabghe defaults to 1, not 0, when the column is empty, unlike the other numeric
            ' controls in this method.
            _frminfobaz.NumSanavat.Value = _tblInfo.Rows(0)("Sabghe")
        Else
            _frminfobaz.NumSanavat.Value = 1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("serialSh")) And Not IsNothing(_tblInfo.Rows(0)("serialSh")) Then
            _frminfobaz.TxtSerial.Text = _tblInfo.Rows(0)("serialSh")
        Else
            _frminfobaz.TxtSerial.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("ShMostakhdem")) And Not IsNothing(_tblInfo.Rows(0)("ShMostakhdem")) Then
            _frminfobaz.TxtShMostakhdem.Text = _tblInfo.Rows(0)("ShMostakhdem")
        Else
            _frminfobaz.TxtShMostakhdem.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("ShSh")) And Not IsNothing(_tblInfo.Rows(0)("ShSh")) Then
            _frminfobaz.TxtShShenasname.Text = _tblInfo.Rows(0)("ShSh")
        Else
            _frminfobaz.TxtShShenasname.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Tabaghe")) And Not IsNothing(_tblInfo.Rows(0)("Tabaghe")) Then
            ' numTabagheh is set through Text here, so the default 1 becomes the string "1". A
            ' later block sets the same control again.
            _frminfobaz.numTabagheh.Text = _tblInfo.Rows(0)("Tabaghe")
        Else
            _frminfobaz.numTabagheh.Text = 1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Cshobe")) And Not IsNothing(_tblInfo.Rows(0)("Cshobe")) Then
            _frminfobaz.TxtCShobe.Text = _tblInfo.Rows(0)("Cshobe")
        Else
            _frminfobaz.TxtCShobe.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("dtBazneshastegi")) And Not IsNothing(_tblInfo.Rows(0)("dtBazneshastegi")) Then
            _frminfobaz.txtDtBazneshastegi.Text = _tblInfo.Rows(0)("dtBazneshastegi")
        Else
            _frminfobaz.txtDtBazneshastegi.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("DtFot")) And Not IsNothing(_tblInfo.Rows(0)("DtFot")) Then
            _frminfobaz.txtDtFot.Text = _tblInfo.Rows(0)("DtFot")
        Else
            _frminfobaz.txtDtFot.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("TypeSandoughBazneshastegi")) And Not IsNothing(_tblInfo.Rows(0)("TypeSandoughBazneshastegi")) Then
            ' This is the final assignment to CmbBimebAZNESHASTEGI, so it overrides the earlier
            ' TypeEstekhdam value.
            _frminfobaz.CmbBimebAZNESHASTEGI.SelectedValue = _tblInfo.Rows(0)("TypeSandoughBazneshastegi")
        Else
            _frminfobaz.CmbBimebAZNESHASTEGI.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Nbank")) And Not IsNothing(_tblInfo.Rows(0)("Nbank")) Then
            _frminfobaz.CmbNbank.SelectedValue = _tblInfo.Rows(0)("Nbank")
        Else
            _frminfobaz.CmbNbank.SelectedIndex = -1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Nshobe")) And Not IsNothing(_tblInfo.Rows(0)("Nshobe")) Then
            _frminfobaz.TxtNshobe.Text = _tblInfo.Rows(0)("Nshobe")
        Else
            _frminfobaz.TxtNshobe.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("serialSh")) And Not IsNothing(_tblInfo.Rows(0)("serialSh")) Then
            ' Reassigns TxtSerial from the same serialSh column already read above, so the box
            ' ends with the same content.
            _frminfobaz.TxtSerial.Text = _tblInfo.Rows(0)("serialSh")
        Else
            _frminfobaz.TxtSerial.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("SeriHarf")) And Not IsNothing(_tblInfo.Rows(0)("SeriHarf")) Then
            _frminfobaz.TxtSeriHorof.Text = _tblInfo.Rows(0)("SeriHarf")
        Else
            _frminfobaz.TxtSeriHorof.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("SeriNumber")) And Not IsNothing(_tblInfo.Rows(0)("SeriNumber")) Then
            _frminfobaz.TxtSeriNumber.Text = _tblInfo.Rows(0)("SeriNumber")
        Else
            _frminfobaz.TxtSeriNumber.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("ShHesab")) And Not IsNothing(_tblInfo.Rows(0)("ShHesab")) Then
            _frminfobaz.txtShHesab.Text = _tblInfo.Rows(0)("ShHesab")
        Else
            _frminfobaz.txtShHesab.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("ShMostakhdem")) And Not IsNothing(_tblInfo.Rows(0)("ShMostakhdem")) Then
            ' TxtShMostakhdem is also refilled from the same column as before, with the same
            ' result.
            _frminfobaz.TxtShMostakhdem.Text = _tblInfo.Rows(0)("ShMostakhdem")
        Else
            _frminfobaz.TxtShMostakhdem.Text = String.Empty
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Tabaghe")) And Not IsNothing(_tblInfo.Rows(0)("Tabaghe")) Then
            _frminfobaz.numTabagheh.Text = _tblInfo.Rows(0)("Tabaghe")
        Else
            ' This second Tabaghe block decides numTabagheh's final state. An empty column sets
            ' Value to 1, while a filled column still goes through Text.
            _frminfobaz.numTabagheh.Value = 1
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Tedad")) And Not IsNothing(_tblInfo.Rows(0)("Tedad")) Then
            _frminfobaz.NumDarman.Value = _tblInfo.Rows(0)("Tedad")
        Else
            ' Tedad, Month and Day each default to 0 when their columns are empty.
            _frminfobaz.NumDarman.Value = 0
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Month")) And Not IsNothing(_tblInfo.Rows(0)("Month")) Then
            _frminfobaz.NumMah.Value = _tblInfo.Rows(0)("Month")
        Else
            _frminfobaz.NumMah.Value = 0
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Day")) And Not IsNothing(_tblInfo.Rows(0)("Day")) Then
            _frminfobaz.NumRoz.Value = _tblInfo.Rows(0)("Day")
        Else
            _frminfobaz.NumRoz.Value = 0
        End If
        If Not IsDBNull(_tblInfo.Rows(0)("Bimeh")) And Not IsNothing(_tblInfo.Rows(0)("Bimeh")) Then
            ' Bimeh is converted implicitly to Boolean for the check box, and an empty column
            ' leaves it unchecked.
            _frminfobaz.CkbDarman.Checked = _tblInfo.Rows(0)("Bimeh")
        Else
            _frminfobaz.CkbDarman.Checked = False
        End If
        ' ShowDialog blocks until the dialog closes. A form shown modally is not disposed on
        ' close, so Dispose releases it explicitly.
        _frminfobaz.ShowDialog()
        _frminfobaz.Dispose()

    End Sub
End Class
