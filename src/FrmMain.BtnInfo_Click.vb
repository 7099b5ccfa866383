' Opens a personnel record for viewing from the ribbon's info command. A modal picker lets the
' user choose a person, then the fields of the selected grid row are copied into an MDI child form
' owned by this window. Which child form is filled, and which columns it gets, depends on
' _Current_Software: one module fills FrmPrs, two others share FrmInfobaz, and Tashvighat does
' nothing. Every value is read from the picker's grid before the picker is disposed, so all reads
' must stay above each Dispose call. Empty cells become empty text, zero, one, the control's
' Minimum or an unselected combo, depending on the field.
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports System
Imports Janus.Windows.Ribbon
Imports CrystalDecisions.CrystalReports.Engine

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The Select Case covers only four module values. Any other value of _Current_Software leaves
    ''' the handler without opening anything. ShowDialog is modal, so the code after it in each
    ''' branch waits until the picker closes.
    ''' </summary>
    Private Sub BtnInfo_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnInfo.Click
        Select Case _Current_Software
            ' In this module the record opens in FrmPrs. Cell values are written to its controls'
            ' Text, not to SelectedValue, so combo text must match the displayed wording.
            Case _Faraiand.HoghoghOMazaya
                Dim Search As New FrmSelectPrsJanus
                ' Set before ShowDialog so the picker already has its mode when it loads; both
                ' branches use the same FormViewPrs mode.
                Search._SelectedType = ClsPrs._SelectedType.FormViewPrs
                ' Fields are copied only when the picker closes with OK; on cancel nothing is
                ' touched except the Dispose below. Every read assumes GrdInfo.CurrentRow is the
                ' row the user confirmed.
                If (Search.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    ' FrmPrs used by its type name refers to the form's default instance, so each
                    ' click reuses the same form object and its previous contents until they are
                    ' overwritten here.
                    FrmPrs.MdiParent = Me
                    ' Runs before any field is assigned, so anything it puts into these controls
                    ' is replaced by the values copied below.
                    FrmPrs._Initalize()
                    FrmPrs.Text = "اطلاعات پرسنل"
                    FrmPrs.MdiParent = Me
                    ' IIf returns Object and evaluates both branches, and the result is converted
                    ' late-bound to the target type. Example: a DBNull ID_TbPrs gives nserial = 0;
                    ' a stored 57 gives 57.
                    FrmPrs.nserial = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value), 0, Search.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value)
                    FrmPrs.TxtCmeli.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("CMeli").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("CMeli").Value)
                    FrmPrs.TxtCode.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Code").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("Code").Value)
                    FrmPrs.txtDtBorn.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("DtBorn").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("DtBorn").Value)
                    FrmPrs.txtDtEstekhdam.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value)
                    FrmPrs.txtDtMadrak.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("DtMadrak").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("DtMadrak").Value)
                    ' If() is used instead of IIf wherever _FixFarsi is applied, because If()
                    ' evaluates only the chosen branch. With IIf, _FixFarsi would also be called
                    ' with the DBNull value even when the empty string is returned.
                    FrmPrs.CmbEstekhdam.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value))
                    FrmPrs.TxtFamily.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Family").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("Family").Value)
                    FrmPrs.CmbIsar.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Isar").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("Isar").Value))
                    FrmPrs.CmbJensiat.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Jensiat").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("Jensiat").Value))
                    FrmPrs.CmbJensiat.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Jensiat").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("Jensiat").Value))
                    FrmPrs.CmbMadrak.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("madrak").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("madrak").Value))
                    FrmPrs.TxtMsodor.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("MSodor").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("MSodor").Value)
                    FrmPrs.TxtName.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Name").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("Name").Value)
                    FrmPrs.TxtNFather.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("NFather").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("NFather").Value)
                    FrmPrs.TxtPost.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Post").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("Post").Value)
                    FrmPrs.CmbRaste.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Raste").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("Raste").Value))
                    FrmPrs.TxtReshteMadrak.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value)
                    FrmPrs.CmbRotbe.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value))
                    FrmPrs.CmbPerfectTalent.Text = If(IsDBNull(Search.GrdInfo.CurrentRow.Cells("PerfectTalent").Value), String.Empty, _FixFarsi(Search.GrdInfo.CurrentRow.Cells("PerfectTalent").Value))
                    ' An empty Sabghe shows as 0 here, while the FrmInfobaz branch uses 1 for the
                    ' same column.
                    FrmPrs.NumSanavat.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Sabghe").Value), 0, Search.GrdInfo.CurrentRow.Cells("Sabghe").Value)
                    FrmPrs.TxtSerialShenash.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("serialSh").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("serialSh").Value)
                    FrmPrs.TxtShMostakhdem.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value)
                    FrmPrs.TxtShShenasname.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("ShSh").Value), String.Empty, Search.GrdInfo.CurrentRow.Cells("ShSh").Value)
                    ' An empty Tabaghe falls back to the control's own Minimum rather than a fixed
                    ' number, so the shown value is always one the control accepts; the two group
                    ' fields below follow the same rule.
                    FrmPrs.numTabagheh.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value), FrmPrs.numTabagheh.Minimum, Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value)
                    FrmPrs.NumGorohTashvighi.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("GorohTashvighi").Value), FrmPrs.NumGorohTashvighi.Minimum, Search.GrdInfo.CurrentRow.Cells("GorohTashvighi").Value)
                    FrmPrs.NumGorohErfaghi.Text = IIf(IsDBNull(Search.GrdInfo.CurrentRow.Cells("GorohErfaghi").Value), FrmPrs.NumGorohErfaghi.Minimum, Search.GrdInfo.CurrentRow.Cells("GorohErfaghi").Value)
                    ' Shown only after every field is filled, so the form never appears with stale
                    ' or partial values from this selection.
                    FrmPrs.Show()
                End If
                ' Reached on both OK and cancel, and only after all cells have been read, since
                ' the grid belongs to the picker.
                Search.Dispose()
            ' No action is taken for this module; the handler simply ends.
            Case _Faraiand.Tashvighat

            ' Both modules open the same FrmInfobaz form with the same picker mode; the column set
            ' below includes retirement, bank and service-length fields that the other branch does
            ' not read.
            Case _Faraiand.Bazneshastegi, _Faraiand.BedehiOKoaor
                Dim Search As New FrmSelectPrsJanus
                Search._SelectedType = ClsPrs._SelectedType.FormViewPrs
                If (Search.ShowDialog = Windows.Forms.DialogResult.OK) Then
                    ' Both conditions of And are evaluated, not short-circuited, but each only
                    ' inspects CurrentRow, so a missing row falls through to the error message
                    ' instead of failing.
                    If Not IsNothing(Search.GrdInfo.CurrentRow) And Not IsDBNull(Search.GrdInfo.CurrentRow) Then
                        ' Called first, before MdiParent and Text are set, so its effects on the
                        ' fields are replaced by the assignments that follow.
                        FrmInfobaz._intialize()
                        FrmInfobaz.MdiParent = Me
                        FrmInfobaz.Text = "اطلاعات پرسنل"
                        ' Each line tests DBNull and Nothing before copying; a row without an ID
                        ' leaves _Nserial at -1, unlike the 0 used for FrmPrs.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value) Then FrmInfobaz._Nserial = Search.GrdInfo.CurrentRow.Cells("ID_TbPrs").Value Else FrmInfobaz._Nserial = -1
                        ' Cell values go straight into Text with late-bound conversion; an empty
                        ' or missing Address clears the box, so nothing from a previously viewed
                        ' person remains.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Address").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Address").Value) Then FrmInfobaz.TxtAddress.Text = Search.GrdInfo.CurrentRow.Cells("Address").Value Else FrmInfobaz.TxtAddress.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Tel").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Tel").Value) Then FrmInfobaz.TxtTel.Text = Search.GrdInfo.CurrentRow.Cells("Tel").Value Else FrmInfobaz.TxtTel.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Mob").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Mob").Value) Then FrmInfobaz.Txtmob.Text = Search.GrdInfo.CurrentRow.Cells("Mob").Value Else FrmInfobaz.Txtmob.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("kPosti").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("kPosti").Value) Then FrmInfobaz.TxtKPosti.Text = Search.GrdInfo.CurrentRow.Cells("kPosti").Value Else FrmInfobaz.TxtKPosti.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("CMeli").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("CMeli").Value) Then FrmInfobaz.TxtCmeli.Text = Search.GrdInfo.CurrentRow.Cells("CMeli").Value Else FrmInfobaz.TxtCmeli.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Code").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Code").Value) Then FrmInfobaz.TxtCode.Text = Search.GrdInfo.CurrentRow.Cells("Code").Value Else FrmInfobaz.TxtCode.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("DtBorn").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("DtBorn").Value) Then FrmInfobaz.txtDtBorn.Text = Search.GrdInfo.CurrentRow.Cells("DtBorn").Value Else FrmInfobaz.txtDtBorn.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value) Then FrmInfobaz.txtDtEstekhdam.Text = Search.GrdInfo.CurrentRow.Cells("dtEstekhdam").Value Else FrmInfobaz.txtDtEstekhdam.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("DtMadrak").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("DtMadrak").Value) Then FrmInfobaz.txtDtMadrak.Text = Search.GrdInfo.CurrentRow.Cells("DtMadrak").Value Else FrmInfobaz.txtDtMadrak.Text = String.Empty
                        ' TypeEstekhdam is written to the same combo that
                        ' TypeSandoughBazneshastegi sets further down, so the later assignment is
                        ' the one that remains.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value) Then FrmInfobaz.CmbBimebAZNESHASTEGI.SelectedValue = Search.GrdInfo.CurrentRow.Cells("TypeEstekhdam").Value Else FrmInfobaz.CmbBimebAZNESHASTEGI.SelectedIndex = -1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Family").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Family").Value) Then FrmInfobaz.TxtFamily.Text = Search.GrdInfo.CurrentRow.Cells("Family").Value Else FrmInfobaz.TxtFamily.Text = String.Empty
                        ' Combos here are matched by SelectedValue against their value member,
                        ' without _FixFarsi. A DBNull or missing cell sets SelectedIndex to -1, so
                        ' no item is selected rather than keeping the previous person's choice.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Isar").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Isar").Value) Then FrmInfobaz.CmbIsar.SelectedValue = Search.GrdInfo.CurrentRow.Cells("Isar").Value Else FrmInfobaz.CmbIsar.SelectedIndex = -1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Jensiat").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Jensiat").Value) Then FrmInfobaz.CmbJensiat.SelectedValue = Search.GrdInfo.CurrentRow.Cells("Jensiat").Value Else FrmInfobaz.CmbJensiat.SelectedIndex = -1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("madrak").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("madrak").Value) Then FrmInfobaz.CmbMadrak.SelectedValue = Search.GrdInfo.CurrentRow.Cells("madrak").Value Else FrmInfobaz.CmbMadrak.SelectedIndex = -1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("MSodor").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("MSodor").Value) Then FrmInfobaz.TxtMsodor.Text = Search.GrdInfo.CurrentRow.Cells("MSodor").Value Else FrmInfobaz.TxtMsodor.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Name").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Name").Value) Then FrmInfobaz.TxtName.Text = Search.GrdInfo.CurrentRow.Cells("Name").Value Else FrmInfobaz.TxtName.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("NFather").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("NFather").Value) Then FrmInfobaz.TxtNFather.Text = Search.GrdInfo.CurrentRow.Cells("NFather").Value Else FrmInfobaz.TxtNFather.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Post").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Post").Value) Then FrmInfobaz.TxtPost.Text = Search.GrdInfo.CurrentRow.Cells("Post").Value Else FrmInfobaz.TxtPost.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Mborn").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Mborn").Value) Then FrmInfobaz.TxtMborn.Text = Search.GrdInfo.CurrentRow.Cells("Mborn").Value Else FrmInfobaz.TxtMborn.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Raste").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Raste").Value) Then FrmInfobaz.CmbRaste.SelectedValue = Search.GrdInfo.CurrentRow.Cells("Raste").Value Else FrmInfobaz.CmbRaste.SelectedIndex = -1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value) Then FrmInfobaz.TxtReshteMadrak.Text = Search.GrdInfo.CurrentRow.Cells("ReshteMadrak").Value Else FrmInfobaz.TxtReshteMadrak.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value) Then FrmInfobaz.CmbRotbe.SelectedValue = Search.GrdInfo.CurrentRow.Cells("RotbeShoghli").Value Else FrmInfobaz.CmbRotbe.SelectedIndex = -1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("PerfectTalent").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("PerfectTalent").Value) Then FrmInfobaz.CmbPerfectTalent.SelectedValue = Search.GrdInfo.CurrentRow.Cells("PerfectTalent").Value Else FrmInfobaz.CmbPerfectTalent.SelectedIndex = -1
                        ' Rank is read here but not in the FrmPrs branch.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Rank").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Rank").Value) Then FrmInfobaz.CmbRank.SelectedValue = Search.GrdInfo.CurrentRow.Cells("Rank").Value Else FrmInfobaz.CmbRank.SelectedIndex = -1
                        ' A missing GradeRotbe resets the control to 0 instead of keeping its
                        ' earlier value.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("GradeRotbe").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("GradeRotbe").Value) Then FrmInfobaz.NumGradeRotbe.Value = Search.GrdInfo.CurrentRow.Cells("GradeRotbe").Value Else FrmInfobaz.NumGradeRotbe.Value = 0
                        ' A missing Sabghe defaults to 1 in this form, compared with 0 for FrmPrs.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Sabghe").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Sabghe").Value) Then FrmInfobaz.NumSanavat.Value = Search.GrdInfo.CurrentRow.Cells("Sabghe").Value Else FrmInfobaz.NumSanavat.Value = 1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("serialSh").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("serialSh").Value) Then FrmInfobaz.TxtSerial.Text = Search.GrdInfo.CurrentRow.Cells("serialSh").Value Else FrmInfobaz.TxtSerial.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) Then FrmInfobaz.TxtShMostakhdem.Text = Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value Else FrmInfobaz.TxtShMostakhdem.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("ShSh").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("ShSh").Value) Then FrmInfobaz.TxtShShenasname.Text = Search.GrdInfo.CurrentRow.Cells("ShSh").Value Else FrmInfobaz.TxtShShenasname.Text = String.Empty
                        ' Tabaghe is assigned again further down from the same cell; there an
                        ' empty cell sets Value to 1 instead of Text, and that later assignment is
                        ' the one that remains.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value) Then FrmInfobaz.numTabagheh.Text = Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value Else FrmInfobaz.numTabagheh.Text = 1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Cshobe").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Cshobe").Value) Then FrmInfobaz.TxtCShobe.Text = Search.GrdInfo.CurrentRow.Cells("Cshobe").Value Else FrmInfobaz.TxtCShobe.Text = String.Empty
                        ' Retirement and death dates are copied as text, like the other dates;
                        ' empty cells clear the boxes.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("dtBazneshastegi").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("dtBazneshastegi").Value) Then FrmInfobaz.txtDtBazneshastegi.Text = Search.GrdInfo.CurrentRow.Cells("dtBazneshastegi").Value Else FrmInfobaz.txtDtBazneshastegi.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("DtFot").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("DtFot").Value) Then FrmInfobaz.txtDtFot.Text = Search.GrdInfo.CurrentRow.Cells("DtFot").Value Else FrmInfobaz.txtDtFot.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("TypeSandoughBazneshastegi").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("TypeSandoughBazneshastegi").Value) Then FrmInfobaz.CmbBimebAZNESHASTEGI.SelectedValue = Search.GrdInfo.CurrentRow.Cells("TypeSandoughBazneshastegi").Value Else FrmInfobaz.CmbBimebAZNESHASTEGI.SelectedIndex = -1
                        ' The bank combo follows the same SelectedValue rule, with -1 meaning no
                        ' bank is selected.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Nbank").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Nbank").Value) Then FrmInfobaz.CmbNbank.SelectedValue = Search.GrdInfo.CurrentRow.Cells("Nbank").Value Else FrmInfobaz.CmbNbank.SelectedIndex = -1
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Nshobe").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Nshobe").Value) Then FrmInfobaz.TxtNshobe.Text = Search.GrdInfo.CurrentRow.Cells("Nshobe").Value Else FrmInfobaz.TxtNshobe.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("serialSh").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("serialSh").Value) Then FrmInfobaz.TxtSerial.Text = Search.GrdInfo.CurrentRow.Cells("serialSh").Value Else FrmInfobaz.TxtSerial.Text = String.Empty
                        ' SeriHarf and SeriNumber are two separate columns that fill two separate
                        ' boxes; neither is combined or checked here.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("SeriHarf").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("SeriHarf").Value) Then FrmInfobaz.TxtSeriHorof.Text = Search.GrdInfo.CurrentRow.Cells("SeriHarf").Value Else FrmInfobaz.TxtSeriHorof.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("SeriNumber").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("SeriNumber").Value) Then FrmInfobaz.TxtSeriNumber.Text = Search.GrdInfo.CurrentRow.Cells("SeriNumber").Value Else FrmInfobaz.TxtSeriNumber.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("ShHesab").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("ShHesab").Value) Then FrmInfobaz.txtShHesab.Text = Search.GrdInfo.CurrentRow.Cells("ShHesab").Value Else FrmInfobaz.txtShHesab.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value) Then FrmInfobaz.TxtShMostakhdem.Text = Search.GrdInfo.CurrentRow.Cells("ShMostakhdem").Value Else FrmInfobaz.TxtShMostakhdem.Text = String.Empty
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value) Then FrmInfobaz.numTabagheh.Text = Search.GrdInfo.CurrentRow.Cells("Tabaghe").Value Else FrmInfobaz.numTabagheh.Value = 1
                        ' Tedad, Month and Day fill three numeric controls; any empty cell resets
                        ' its control to 0.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Tedad").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Tedad").Value) Then FrmInfobaz.NumDarman.Value = Search.GrdInfo.CurrentRow.Cells("Tedad").Value Else FrmInfobaz.NumDarman.Value = 0
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Month").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Month").Value) Then FrmInfobaz.NumMah.Value = Search.GrdInfo.CurrentRow.Cells("Month").Value Else FrmInfobaz.NumMah.Value = 0
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Day").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Day").Value) Then FrmInfobaz.NumRoz.Value = Search.GrdInfo.CurrentRow.Cells("Day").Value Else FrmInfobaz.NumRoz.Value = 0
                        ' The Bimeh cell is converted late-bound to Boolean for Checked; an empty
                        ' or missing cell leaves the box unchecked.
                        If Not IsDBNull(Search.GrdInfo.CurrentRow.Cells("Bimeh").Value) And Not IsNothing(Search.GrdInfo.CurrentRow.Cells("Bimeh").Value) Then FrmInfobaz.CkbDarman.Checked = Search.GrdInfo.CurrentRow.Cells("Bimeh").Value Else FrmInfobaz.CkbDarman.Checked = False
                        ' Shown only after every field above has been assigned, so the form opens
                        ' already filled. A window left open has loaded its lists already: they are
                        ' read again for this person.
                        If FrmInfobaz.Visible Then FrmInfobaz.LoadData()
                        ' Opens the window, or keeps it open if it is already showing, with the
                        ' values just assigned.
                        FrmInfobaz.Show()
                    Else
                        ' Reached only when the confirmed picker has no current row; nothing is
                        ' opened and the form's fields are left as they were.
                        MsgBox("خطا", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "خطا")
                    End If
                End If
                ' Disposed on OK, cancel and the error path alike, only after every cell this
                ' branch needs has been read.
                Search.Dispose()
        End Select
    End Sub

End Class
