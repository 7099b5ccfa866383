' Opens the personnel-edit flow from the main form's ribbon. A picker form lets the user choose a
' person, and the cells of the chosen grid row are copied into the edit form that matches the
' current software mode. ClsGlobal._Current_Software picks the path: one mode returns at once, two
' modes share FrmInsertPrsBazneshastegi, and HoghoghOMazaya uses FrmInsertPrsJanus. Data moves one
' way, from frmSelectPrs.GrdInfo.CurrentRow cells into text boxes, combos and numeric controls,
' with a blank or default value wherever a cell is DBNull or Nothing. The picker must close with
' OK before any copying, and its grid is still read after it closes, so it is disposed only at the
' end.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Janus.Windows.GridEX

Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Click handler for the ribbon's edit command. It never reads sender or e. The picker is
    ''' created first, shown in a mode that depends on the software type, and its current row then
    ''' feeds a second, modal edit form. No value is returned and nothing is saved here; whatever
    ''' happens to the edited data happens inside the edit forms while their ShowDialog calls run.
    ''' </summary>
    Private Sub btnEditInfo_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnEditInfo.Click
        ' The picker is built before any test so that every path can reach its grid. Each exit
        ' path disposes it exactly once: the early return below, the Tashvighat branch, or the
        ' final Dispose after the Select.
        Dim frmSelectPrs As New FrmSelectPrsJanus
        ' If IsDBNull reports the grid's current row as DBNull, the picker is disposed here and
        ' the handler returns before any dialog opens. The colon joins both statements onto the If
        ' line, so each runs only when the condition is true.
        If IsDBNull(frmSelectPrs.GrdInfo.CurrentRow) And IsDBNull(frmSelectPrs.GrdInfo.CurrentRow) Then frmSelectPrs.Dispose() : Exit Sub
        ' Branches on the global software mode. Tashvighat does nothing. Bazneshastegi and
        ' BedehiOKoaor share one edit form. HoghoghOMazaya uses another form. Any other value
        ' matches no Case and goes straight to the Dispose at the end of the handler.
        Select Case ClsGlobal._Current_Software
            Case ClsGlobal._Faraiand.Tashvighat
                ' This branch returns with Exit Sub, so the common Dispose after End Select is
                ' never reached from here. The picker has to be released on this line instead.
                frmSelectPrs.Dispose()
                Exit Sub
            Case ClsGlobal._Faraiand.Bazneshastegi, ClsGlobal._Faraiand.BedehiOKoaor
                ' The picker's selection mode is assigned before ShowDialog, so the picker runs
                ' its dialog with this mode already in place. The HoghoghOMazaya branch assigns
                ' EditPrs instead.
                frmSelectPrs._SelectedType = ClsPrs._SelectedType.EditBazneshastegi
                ' ShowDialog blocks until the picker closes. Only an OK result leads to the edit
                ' form. Cancel or any other result skips to the shared Dispose. A form closed from
                ' ShowDialog is hidden, not disposed, so GrdInfo and its CurrentRow can still be
                ' read below.
                If frmSelectPrs.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Dim FrmEdit As New FrmInsertPrsBazneshastegi
                    ' The edit state is assigned before _intialize is called, so that call runs
                    ' with the form already in Edit state. The copying below comes after
                    ' _intialize, so the values it writes are the ones present when the dialog
                    ' opens.
                    FrmEdit._State = FrmInsertPrsBazneshastegi.State.Edit
                    FrmEdit._intialize()
                    ' Sets the window caption, in Persian, that the user sees on the edit dialog.
                    FrmEdit.Text = "ویرایش اطلاعات پرسنل"
                    ' Every field below follows this pattern. A cell value is copied only when it
                    ' is neither DBNull nor Nothing; otherwise the control gets a blank default.
                    ' VB's And evaluates both tests, and neither test throws on either kind of
                    ' missing value. Example: a DBNull ID cell fails the first test, so _Nserial
                    ' becomes -1.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) Then
                        ' The row's ID_TbPrs key goes into the edit form's _Nserial. When the key
                        ' is missing, -1 is stored instead.
                        FrmEdit._Nserial = frmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value
                    Else
                        FrmEdit._Nserial = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMoafiatKosor").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMoafiatKosor").Value) Then
                        ' The cell's Object value is assigned straight to a String property, which
                        ' relies on VB's implicit conversion. A value that cannot convert to text
                        ' would throw here rather than fall back to String.Empty.
                        FrmEdit.TxtDtMoafiat.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMoafiatKosor").Value
                    Else
                        FrmEdit.TxtDtMoafiat.Text = String.Empty
                    End If
                    ' Contact fields (address, phone, mobile, postal code) are copied as plain
                    ' text using the same missing-value rule. Each missing one leaves its text box
                    ' empty.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Address").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Address").Value) Then
                        FrmEdit.TxtAddress.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Address").Value
                    Else
                        FrmEdit.TxtAddress.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tel").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tel").Value) Then
                        FrmEdit.Txtel.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Tel").Value
                    Else
                        FrmEdit.Txtel.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mob").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mob").Value) Then
                        FrmEdit.Txtmob.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Mob").Value
                    Else
                        FrmEdit.Txtmob.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("kPosti").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("kPosti").Value) Then
                        FrmEdit.TxtKPosti.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("kPosti").Value
                    Else
                        FrmEdit.TxtKPosti.Text = String.Empty
                    End If
                    ' The national-code and personnel-code cells are copied as text with no length
                    ' or format check at this point.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("CMeli").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("CMeli").Value) Then
                        FrmEdit.TxtCmeli.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("CMeli").Value
                    Else
                        FrmEdit.TxtCmeli.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Code").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Code").Value) Then
                        FrmEdit.TxtCode.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Code").Value
                    Else
                        FrmEdit.TxtCode.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value) Then
                        ' A six-character date gets the century digits "13" put in front, and any
                        ' other length is copied unchanged. Example: "650412" becomes "13650412",
                        ' while "13650412" or "6504" pass through as they are. CStr turns the cell
                        ' value into text before the length is measured.
                        If CStr(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value).Length = 6 Then
                            FrmEdit.txtDtBorn.Text = "13" & frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value
                        Else
                            FrmEdit.txtDtBorn.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value
                        End If
                    Else
                        FrmEdit.txtDtBorn.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value) Then
                        ' The hire date uses the same rule. A six-character value such as "701105"
                        ' is shown as "13701105"; other lengths are not changed.
                        If CStr(frmSelectPrs.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value).Length = 6 Then
                            FrmEdit.txtDtEstekhdam.Text = "13" & frmSelectPrs.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value
                        Else
                            FrmEdit.txtDtEstekhdam.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value
                        End If
                    Else
                        FrmEdit.txtDtEstekhdam.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMadrak").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMadrak").Value) Then
                        ' The degree date gets the same six-character widening as the birth and
                        ' hire dates.
                        If CStr(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMadrak").Value).Length = 6 Then
                            FrmEdit.txtDtMadrak.Text = "13" & frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMadrak").Value
                        Else
                            FrmEdit.txtDtMadrak.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("DtMadrak").Value
                        End If
                    Else
                        FrmEdit.txtDtMadrak.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) Then
                        ' Combo fields are set through SelectedValue from the cell value. When the
                        ' cell is missing, SelectedIndex -1 leaves the combo with no item
                        ' selected.
                        FrmEdit.CmbBimebAZNESHASTEGI.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value
                    Else
                        FrmEdit.CmbBimebAZNESHASTEGI.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Family").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Family").Value) Then
                        FrmEdit.TxtFamily.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Family").Value
                    Else
                        FrmEdit.TxtFamily.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Isar").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Isar").Value) Then
                        ' The Isar, hire-type, gender, marital-status, spouse-status and degree
                        ' combos all use this SelectedValue / SelectedIndex -1 pair, each fed from
                        ' its own column.
                        FrmEdit.CmbIsar.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("Isar").Value
                    Else
                        FrmEdit.CmbIsar.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) Then
                        FrmEdit.CmbTypeEstekhdam.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value
                    Else
                        FrmEdit.CmbTypeEstekhdam.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Jensiat").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Jensiat").Value) Then
                        FrmEdit.CmbJensiat.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("Jensiat").Value
                    Else
                        FrmEdit.CmbJensiat.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Status_Taahol").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Status_Taahol").Value) Then
                        FrmEdit.CmbStatus_Taahol.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("Status_Taahol").Value
                    Else
                        FrmEdit.CmbStatus_Taahol.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("StatusWife_TbPrs").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("StatusWife_TbPrs").Value) Then
                        FrmEdit.CmbStatusWife.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("StatusWife_TbPrs").Value
                    Else
                        FrmEdit.CmbStatusWife.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("madrak").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("madrak").Value) Then
                        FrmEdit.CmbMadrak.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("madrak").Value
                    Else
                        FrmEdit.CmbMadrak.SelectedIndex = -1
                    End If
                    ' Place of issue, name, father's name, post and place of birth are copied as
                    ' text, each falling back to String.Empty.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("MSodor").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("MSodor").Value) Then
                        FrmEdit.TxtMsodor.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("MSodor").Value
                    Else
                        FrmEdit.TxtMsodor.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Name").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Name").Value) Then
                        FrmEdit.TxtName.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Name").Value
                    Else
                        FrmEdit.TxtName.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("NFather").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("NFather").Value) Then
                        FrmEdit.TxtNFather.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("NFather").Value
                    Else
                        FrmEdit.TxtNFather.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Post").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Post").Value) Then
                        FrmEdit.TxtPost.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Post").Value
                    Else
                        FrmEdit.TxtPost.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mborn").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mborn").Value) Then
                        FrmEdit.TxtMborn.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Mborn").Value
                    Else
                        FrmEdit.TxtMborn.Text = String.Empty
                    End If
                    ' Category, rank, talent and grade fields are set the same way. Combos take
                    ' SelectedValue, and the grade numeric control takes Value with 0 as its
                    ' fallback.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Raste").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Raste").Value) Then
                        FrmEdit.CmbRaste.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("Raste").Value
                    Else
                        FrmEdit.CmbRaste.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value) Then
                        FrmEdit.TxtReshteMadrak.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value
                    Else
                        FrmEdit.TxtReshteMadrak.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value) Then
                        FrmEdit.CmbRotbe.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value
                    Else
                        FrmEdit.CmbRotbe.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("PerfectTalent").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("PerfectTalent").Value) Then
                        FrmEdit.CmbPerfectTalent.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("PerfectTalent").Value
                    Else
                        FrmEdit.CmbPerfectTalent.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Rank").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Rank").Value) Then
                        FrmEdit.CmbRank.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("Rank").Value
                    Else
                        FrmEdit.CmbRank.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("GradeRotbe").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("GradeRotbe").Value) Then
                        ' The cell value is assigned straight to Value with no range check. The
                        ' fallback is 0, which differs from the HoghoghOMazaya branch, where
                        ' numeric controls fall back to their Minimum.
                        FrmEdit.NumGradeRotbe.Value = frmSelectPrs.GrdInfo.CurrentRow.Cells("GradeRotbe").Value
                    Else
                        FrmEdit.NumGradeRotbe.Value = 0
                    End If
                    ' Identity-document fields (serial, employee number, certificate number) are
                    ' copied as text.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("serialSh").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("serialSh").Value) Then
                        FrmEdit.TxtSerial.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("serialSh").Value
                    Else
                        FrmEdit.TxtSerial.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) Then
                        FrmEdit.TxtShMostakhdem.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value
                    Else
                        FrmEdit.TxtShMostakhdem.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShSh").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShSh").Value) Then
                        FrmEdit.TxtShShenasname.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("ShSh").Value
                    Else
                        FrmEdit.TxtShShenasname.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tabaghe").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tabaghe").Value) Then
                        ' Tabaghe is written through Text, not Value. When the cell is missing,
                        ' the Integer 1 is converted implicitly to the text "1".
                        FrmEdit.numTabagheh.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Tabaghe").Value
                    Else
                        FrmEdit.numTabagheh.Text = 1
                    End If
                    ' Branch code, pension-fund type, bank and branch name follow. The bank and
                    ' fund combos use SelectedValue, and the branch fields use Text.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Cshobe").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Cshobe").Value) Then
                        FrmEdit.txtCShobe.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Cshobe").Value
                    Else
                        FrmEdit.txtCShobe.Text = String.Empty
                    End If
                    ' This assignment runs after the TypeEstekhdam assignment to the same combo
                    ' earlier in the block. Its result, taken from TypeSandoughBazneshastegi or
                    ' cleared to -1, is what the combo holds when the edit dialog opens.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeSandoughBazneshastegi").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeSandoughBazneshastegi").Value) Then
                        FrmEdit.CmbBimebAZNESHASTEGI.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeSandoughBazneshastegi").Value
                    Else
                        FrmEdit.CmbBimebAZNESHASTEGI.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Nbank").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Nbank").Value) Then
                        FrmEdit.CmbNbank.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("Nbank").Value
                    Else
                        FrmEdit.CmbNbank.SelectedIndex = -1
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Nshobe").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Nshobe").Value) Then
                        FrmEdit.TxtNshobe.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Nshobe").Value
                    Else
                        FrmEdit.TxtNshobe.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("serialSh").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("serialSh").Value) Then
                        FrmEdit.TxtSerial.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("serialSh").Value
                    Else
                        FrmEdit.TxtSerial.Text = String.Empty
                    End If
                    ' The letter part and the number part of the document series are kept in
                    ' separate columns and separate text boxes.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("SeriHarf").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("SeriHarf").Value) Then
                        FrmEdit.TxtSeriHorof.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("SeriHarf").Value
                    Else
                        FrmEdit.TxtSeriHorof.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("SeriNumber").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("SeriNumber").Value) Then
                        FrmEdit.TxtSeriNumber.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("SeriNumber").Value
                    Else
                        FrmEdit.TxtSeriNumber.Text = String.Empty
                    End If
                    ' The account number is copied as text, so leading zeros survive as long as
                    ' the cell value already holds them as text.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShHesab").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShHesab").Value) Then
                        FrmEdit.txtShHesab.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("ShHesab").Value
                    Else
                        FrmEdit.txtShHesab.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) Then
                        FrmEdit.TxtShMostakhdem.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value
                    Else
                        FrmEdit.TxtShMostakhdem.Text = String.Empty
                    End If
                    ' Here Tabaghe's fallback sets Value to 1 rather than Text. Since this runs
                    ' after the earlier Tabaghe block, this pass decides the control's final
                    ' state.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tabaghe").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tabaghe").Value) Then
                        FrmEdit.numTabagheh.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Tabaghe").Value
                    Else
                        FrmEdit.numTabagheh.Value = 1
                    End If
                    ' StateBaz drives the CmbStateBaz combo through SelectedValue, and a missing
                    ' value clears the selection.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("StateBaz").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("StateBaz").Value) Then
                        FrmEdit.CmbStateBaz.SelectedValue = frmSelectPrs.GrdInfo.CurrentRow.Cells("StateBaz").Value
                    Else
                        FrmEdit.CmbStateBaz.SelectedIndex = -1
                    End If
                    ' The SnDaftarKol value goes to its own text box with the usual empty-string
                    ' fallback.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("SnDaftarKol").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("SnDaftarKol").Value) Then
                        FrmEdit.TxtSndaftarKol.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("SnDaftarKol").Value
                    Else
                        FrmEdit.TxtSndaftarKol.Text = String.Empty
                    End If
                    ' GradeRotbe is applied again just before the dialog opens, so this final
                    ' assignment decides NumGradeRotbe's value.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("GradeRotbe").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("GradeRotbe").Value) Then
                        FrmEdit.NumGradeRotbe.Value = frmSelectPrs.GrdInfo.CurrentRow.Cells("GradeRotbe").Value
                    Else
                        FrmEdit.NumGradeRotbe.Value = 0
                    End If
                    ' The Edit state is assigned once more right before the modal call, so the
                    ' form opens in Edit state even if _intialize changed _State.
                    FrmEdit._State = FrmInsertPrsBazneshastegi.State.Edit
                    ' Opens the edit form modally, and the handler waits until it closes. The
                    ' dialog result is not checked here. The form is disposed immediately after it
                    ' closes because nothing else holds it.
                    FrmEdit.ShowDialog()
                    FrmEdit.Dispose()
                End If
            ' This branch differs from the one above in several ways. The picker runs in EditPrs
            ' mode and the target is FrmInsertPrsJanus with an _Action property. No initialise
            ' call is made. Dates are copied verbatim without the "13" widening, and combos are
            ' filled through Text rather than SelectedValue.
            Case ClsGlobal._Faraiand.HoghoghOMazaya
                frmSelectPrs._SelectedType = ClsPrs._SelectedType.EditPrs
                ' ShowDialog is called here without parentheses, which VB allows. As in the other
                ' branch, only an OK result goes on to the edit form.
                If frmSelectPrs.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim FrmEdit As New FrmInsertPrsJanus
                    ' _Action is set to Edit both before and after the caption is set. Since both
                    ' assignments use the same value, the form ends up in Edit state either way.
                    FrmEdit._Action = FrmInsertPrsJanus.Action.Edit
                    FrmEdit.Text = "تغییر مشخصات پرسنل"
                    FrmEdit._Action = FrmInsertPrsJanus.Action.Edit
                    ' The personnel key goes into _nserial, with -1 when the cell is missing, just
                    ' as the other branch uses _Nserial.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) Then
                        FrmEdit._nserial = frmSelectPrs.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value
                    Else
                        FrmEdit._nserial = -1
                    End If
                    ' Contact and code fields are copied as text with the same DBNull/Nothing
                    ' fallback as in the first branch.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Address").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Address").Value) Then
                        FrmEdit.TxtAddress.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Address").Value
                    Else
                        FrmEdit.TxtAddress.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tel").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Tel").Value) Then
                        FrmEdit.Txtel.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Tel").Value
                    Else
                        FrmEdit.Txtel.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mob").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mob").Value) Then
                        FrmEdit.Txtmob.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Mob").Value
                    Else
                        FrmEdit.Txtmob.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("kPosti").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("kPosti").Value) Then
                        FrmEdit.TxtKPosti.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("kPosti").Value
                    Else
                        FrmEdit.TxtKPosti.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("CMeli").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("CMeli").Value) Then
                        FrmEdit.TxtCmeli.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("CMeli").Value
                    Else
                        FrmEdit.TxtCmeli.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Code").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Code").Value) Then
                        FrmEdit.TxtCode.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Code").Value
                    Else
                        FrmEdit.TxtCode.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value) Then
                        ' The birth date is taken exactly as stored. Unlike the first branch, a
                        ' six-character value such as "650412" is shown as "650412" with nothing
                        ' added.
                        FrmEdit.txtDtBorn.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("DtBorn").Value
                    Else
                        FrmEdit.txtDtBorn.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("GorohErfaghi").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("GorohErfaghi").Value) Then
                        ' CInt converts the cell value before it is assigned, so a non-numeric
                        ' value throws InvalidCastException. A fractional one rounds to the
                        ' nearest even integer, so 2.5 becomes 2 and 3.5 becomes 4. A missing cell
                        ' selects the control's Minimum.
                        FrmEdit.NumGorohErfaghi.Value = CInt(frmSelectPrs.GrdInfo.CurrentRow.Cells("GorohErfaghi").Value)
                    Else
                        FrmEdit.NumGorohErfaghi.Value = FrmEdit.NumGorohErfaghi.Minimum
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("GorohTashvighi").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("GorohTashvighi").Value) Then
                        ' The incentive group follows the same CInt conversion and Minimum
                        ' fallback as the supplementary group above.
                        FrmEdit.numGoroTashvighi.Value = CInt(frmSelectPrs.GrdInfo.CurrentRow.Cells("GorohTashvighi").Value)
                    Else
                        FrmEdit.numGoroTashvighi.Value = FrmEdit.numGoroTashvighi.Minimum
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) Then
                        ' Hire type, gender and degree are applied by setting the combo's Text to
                        ' the cell value, not by SelectedValue. A missing cell sets Text to
                        ' String.Empty.
                        FrmEdit.cmbEstekhdam.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value
                    Else
                        FrmEdit.cmbEstekhdam.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Family").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Family").Value) Then
                        FrmEdit.TxtFamily.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Family").Value
                    Else
                        FrmEdit.TxtFamily.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Jensiat").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Jensiat").Value) Then
                        FrmEdit.CmbJensiat.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Jensiat").Value
                    Else
                        FrmEdit.CmbJensiat.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("madrak").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("madrak").Value) Then
                        FrmEdit.cmbMadrak.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("madrak").Value
                    Else
                        FrmEdit.cmbMadrak.Text = String.Empty
                    End If
                    ' Place of issue, name, father's name, post and place of birth are copied as
                    ' text with empty fallbacks, the same as in the first branch.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("MSodor").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("MSodor").Value) Then
                        FrmEdit.TxtMsodor.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("MSodor").Value
                    Else
                        FrmEdit.TxtMsodor.Text = String.Empty
                    End If
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Name").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Name").Value) Then
                        FrmEdit.TxtName.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Name").Value
                    Else
                        FrmEdit.TxtName.Text = String.Empty
                    End If

                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("NFather").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("NFather").Value) Then
                        FrmEdit.TxtNFather.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("NFather").Value
                    Else
                        FrmEdit.TxtNFather.Text = String.Empty
                    End If

                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Post").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Post").Value) Then
                        FrmEdit.TxtPost.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Post").Value
                    Else
                        FrmEdit.TxtPost.Text = String.Empty
                    End If

                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mborn").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("Mborn").Value) Then
                        FrmEdit.TxtMBorn.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("Mborn").Value
                    Else
                        FrmEdit.TxtMBorn.Text = String.Empty
                    End If

                    ' The field of study and the certificate number are the last values copied
                    ' before the dialog opens.
                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value) Then
                        FrmEdit.TxtReshteMadrak.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value
                    Else
                        FrmEdit.TxtReshteMadrak.Text = String.Empty
                    End If

                    If Not IsDBNull(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShSh").Value) And Not IsNothing(frmSelectPrs.GrdInfo.CurrentRow.Cells("ShSh").Value) Then
                        FrmEdit.TxtShShenasname.Text = frmSelectPrs.GrdInfo.CurrentRow.Cells("ShSh").Value
                    Else
                        FrmEdit.TxtShShenasname.Text = String.Empty
                    End If
                    ' Opens FrmInsertPrsJanus modally and disposes it once it closes. The dialog
                    ' result is ignored here too.
                    FrmEdit.ShowDialog()
                    FrmEdit.Dispose()
                End If
        End Select
        ' Reached after either edit branch finishes, after a non-OK picker result, or when the
        ' software mode matches no Case. The early return and the Tashvighat branch dispose the
        ' picker themselves and never get here.
        frmSelectPrs.Dispose()
    End Sub
End Class
