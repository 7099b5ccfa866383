' Opens the full record behind a double-clicked grid row in a modal FrmStage580 window. It takes
' the ID_TbH580 value from the current row and builds a search criterion holding only that ID. It
' passes this to ClsTbH580Access._SearchView, then copies each non-null column of the first result
' row into the form's controls or fields. Last, it sets the form state, calls LoadData six times,
' and shows the form as a dialog.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmInfobaz
    Inherits System.Windows.Forms.Form

    Private Sub grdinfo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdinfo.DoubleClick
        ' Exits quietly when the grid has no current row, so a double-click on an empty grid does
        ' nothing.
        If IsDBNull(grdinfo.CurrentRow) Or IsNothing(grdinfo.CurrentRow) Then Exit Sub
        ' OrElse stops at the first true test, so CStr only runs on a value already known to be
        ' neither DBNull nor Nothing. A row whose ID is missing or blank also exits before any
        ' form is built.
        If IsDBNull(grdinfo.CurrentRow.Cells("ID_TbH580").Value) OrElse IsNothing(grdinfo.CurrentRow.Cells("ID_TbH580").Value) OrElse CStr(grdinfo.CurrentRow.Cells("ID_TbH580").Value) = "" Then Exit Sub



        ' The form is created and _intialize runs before any value from the record is written into
        ' its controls.
        Dim FrmSt580 As New FrmStage580
        FrmSt580._intialize()

        ' Only _ID_TbH580 is set on the criterion, so the search is narrowed by that one ID.
        Dim InfoView As New ClsTbH580View.InfoTable
        InfoView._ID_TbH580 = grdinfo.CurrentRow.Cells("ID_TbH580").Value

        Dim _View As ClsTbH580View
        Dim ACC As New ClsTbH580Access
        ' Everything below reads _View.Rows(0) with no count check. The search must return at least
        ' one row for this ID, or the first read throws.
        _View = ACC._SearchView(InfoView, Nothing, Nothing)


        ' The two keys go into form fields, not into visible controls.
        If Not IsDBNull(_View.Rows(0)("ID_TbH580")) Then FrmSt580._Nserial_TbH580 = _View.Rows(0)("ID_TbH580")
        If Not IsDBNull(_View.Rows(0)("ID_TbPrs")) Then FrmSt580._Nserial = _View.Rows(0)("ID_TbPrs")
        If Not IsDBNull(_View.Rows(0)("Name")) Then FrmSt580.TxtName.Text = _View.Rows(0)("Name")
        If Not IsDBNull(_View.Rows(0)("Family")) Then FrmSt580.TxtFamily.Text = _View.Rows(0)("Family")
        If Not IsDBNull(_View.Rows(0)("NFather")) Then FrmSt580.TxtNFather.Text = _View.Rows(0)("NFather")
        If Not IsDBNull(_View.Rows(0)("ShSh")) Then FrmSt580.TxtShShenasname.Text = _View.Rows(0)("ShSh")
        If Not IsDBNull(_View.Rows(0)("ShMostakhdem")) Then FrmSt580.TxtShMostakhdem.Text = _View.Rows(0)("ShMostakhdem")
        If Not IsDBNull(_View.Rows(0)("MSodor")) Then FrmSt580.TxtMsodor.Text = _View.Rows(0)("MSodor")
        If Not IsDBNull(_View.Rows(0)("Mborn")) Then FrmSt580.TxtMborn.Text = _View.Rows(0)("Mborn")
        ' A six-character date gets "13" put in front, and any other length is copied unchanged.
        ' For example, "650101" becomes "13650101".
        If Not IsDBNull(_View.Rows(0)("DtBorn")) Then
            If CStr(_View.Rows(0)("DtBorn")).Length = 6 Then
                FrmSt580.txtDtBorn.Text = "13" + CStr(_View.Rows(0)("DtBorn"))
            Else
                FrmSt580.txtDtBorn.Text = _View.Rows(0)("DtBorn")
            End If
        End If
        ' For combo boxes, a null column clears the selection with SelectedIndex -1. A few combos
        ' further down, such as CmbNbank and CmbCodePost, have no Else branch, so they keep
        ' whatever selection they had after _intialize.
        If Not IsDBNull(_View.Rows(0)("Jensiat")) Then FrmSt580.CmbJensiat.SelectedValue = _View.Rows(0)("Jensiat") Else FrmSt580.CmbJensiat.SelectedIndex = -1


        If Not IsDBNull(_View.Rows(0)("Type_TbH580")) Then FrmSt580._Var_TypeBazneshastegi = _View.Rows(0)("Type_TbH580")
        If Not IsDBNull(_View.Rows(0)("dtEjra")) Then FrmSt580._DtEjra_Global = _View.Rows(0)("dtEjra")

        ' Assigning to a NumericUpDown's Value throws ArgumentOutOfRangeException if the stored
        ' number lies outside the control's Minimum..Maximum range.
        If Not IsDBNull(_View.Rows(0)("Sabghe")) Then FrmSt580.NumSanavat.Value = _View.Rows(0)("Sabghe")
        If Not IsDBNull(_View.Rows(0)("Month")) Then FrmSt580.NumMah.Value = _View.Rows(0)("Month")
        If Not IsDBNull(_View.Rows(0)("Day")) Then FrmSt580.NumRoz.Value = _View.Rows(0)("Day")
        If Not IsDBNull(_View.Rows(0)("CMeli")) Then FrmSt580.TxtCmeli.Text = _View.Rows(0)("CMeli")
        If Not IsDBNull(_View.Rows(0)("Address")) Then FrmSt580.TxtAddress.Text = _View.Rows(0)("Address")
        If Not IsDBNull(_View.Rows(0)("Bimeh")) Then FrmSt580.CkbDarman.Checked = _View.Rows(0)("Bimeh")
        If Not IsDBNull(_View.Rows(0)("Cshobe")) Then FrmSt580.TxtCshobe.Text = _View.Rows(0)("Cshobe")
        If Not IsDBNull(_View.Rows(0)("dtEstekhdam")) Then
            ' _View(0) reads the same first row as _View.Rows(0). The same six-character rule as
            ' the birth date applies here and for DtMadrak.
            If CStr(_View(0)("dtEstekhdam")).Length = 6 Then
                FrmSt580.txtDtEstekhdam.Text = "13" + (_View(0)("dtEstekhdam"))
            Else
                FrmSt580.txtDtEstekhdam.Text = _View(0)("dtEstekhdam")
            End If
        End If
        If Not IsDBNull(_View.Rows(0)("DtMadrak")) Then
            If CStr(_View(0)("DtMadrak")).Length = 6 Then
                FrmSt580.txtDtMadrak.Text = "13" + (_View(0)("DtMadrak"))
            Else
                FrmSt580.txtDtMadrak.Text = _View(0)("DtMadrak")
            End If
        End If
        ' CInt converts the stored value before it is assigned to the numeric control, and it
        ' rounds any fractional value.
        If Not IsDBNull(_View.Rows(0)("GorohErfaghi")) Then FrmSt580.NumGorohErfaghi.Value = CInt(_View.Rows(0)("GorohErfaghi"))
        If Not IsDBNull(_View.Rows(0)("GorohTashvighi")) Then FrmSt580.NumGorohTashvighi.Value = CInt(_View.Rows(0)("GorohTashvighi"))
        If Not IsDBNull(_View.Rows(0)("Isar")) Then FrmSt580.CmbIsar.SelectedValue = _View.Rows(0)("Isar") Else FrmSt580.CmbIsar.SelectedIndex = -1
        If Not IsDBNull(_View.Rows(0)("kPosti")) Then FrmSt580.TxtKPosti.Text = _View.Rows(0)("kPosti")
        If Not IsDBNull(_View.Rows(0)("madrak")) Then FrmSt580.CmbMadrak.SelectedValue = _View.Rows(0)("madrak") Else FrmSt580.CmbMadrak.SelectedIndex = -1
        If Not IsDBNull(_View.Rows(0)("Mah_Tajil_TbH580")) Then FrmSt580.NumMahTajil.Value = CInt(_View.Rows(0)("Mah_Tajil_TbH580"))
        If Not IsDBNull(_View.Rows(0)("Mob")) Then FrmSt580.Txtmob.Text = _View.Rows(0)("Mob")
        ' This combo is matched by its displayed Text rather than by SelectedValue. The same is
        ' true of CmbNamePost below, while CmbCodePost is set from ID_TbPost by value.
        If Not IsDBNull(_View.Rows(0)("MsBargharari")) Then FrmSt580.cmbMostanad.Text = _View.Rows(0)("MsBargharari") Else FrmSt580.cmbMostanad.SelectedIndex = -1
        If Not IsDBNull(_View.Rows(0)("Nbank")) Then FrmSt580.CmbNbank.SelectedValue = _View.Rows(0)("Nbank")
        If Not IsDBNull(_View.Rows(0)("Nshobe")) Then FrmSt580.TxtNshobe.Text = _View.Rows(0)("Nshobe")
        If Not IsDBNull(_View.Rows(0)("ID_TbPost")) Then FrmSt580.CmbCodePost.SelectedValue = _View.Rows(0)("ID_TbPost")
        If Not IsDBNull(_View.Rows(0)("Post")) Then FrmSt580.CmbNamePost.Text = _View.Rows(0)("Post")
        If Not IsDBNull(_View.Rows(0)("Raste")) Then FrmSt580.CmbRaste.SelectedValue = _View.Rows(0)("Raste") Else FrmSt580.CmbRaste.SelectedIndex = -1
        If Not IsDBNull(_View.Rows(0)("ReshteMadrak")) Then FrmSt580.TxtReshteMadrak.Text = _View.Rows(0)("ReshteMadrak")
        If Not IsDBNull(_View.Rows(0)("RotbeShoghli")) Then FrmSt580.CmbRotbe.SelectedValue = _View.Rows(0)("RotbeShoghli") Else FrmSt580.CmbRotbe.SelectedIndex = -1
        If Not IsDBNull(_View.Rows(0)("PerfectTalent")) Then FrmSt580.CmbPerfectTalent.SelectedValue = _View.Rows(0)("PerfectTalent") Else FrmSt580.CmbPerfectTalent.SelectedIndex = -1

        If Not IsDBNull(_View.Rows(0)("Roz_Tajil_TbH580")) Then FrmSt580.NumRozTajil.Value = CInt(_View.Rows(0)("Roz_Tajil_TbH580"))
        If Not IsDBNull(_View.Rows(0)("Sabghe")) Then FrmSt580.NumSanavat.Value = _View.Rows(0)("Sabghe")
        If Not IsDBNull(_View.Rows(0)("Sal_Tajil_TbH580")) Then FrmSt580.NumSalTajil.Value = CInt(_View.Rows(0)("Sal_Tajil_TbH580"))

        If Not IsDBNull(_View.Rows(0)("serialSh")) Then FrmSt580.TxtSerial.Text = _View.Rows(0)("serialSh")
        ' A numeric series value is matched against the combo's value list, and any other value is
        ' placed as display text. For example, "3" goes to SelectedValue, while a letter goes to
        ' Text.
        If Not IsDBNull(_View.Rows(0)("SeriHarf")) Then
            If IsNumeric(_View.Rows(0)("SeriHarf")) Then
                FrmSt580.CmbSeriHarf.SelectedValue = _View.Rows(0)("SeriHarf")
            Else
                FrmSt580.CmbSeriHarf.Text = _View.Rows(0)("SeriHarf")
            End If
        Else : FrmSt580.CmbSeriHarf.SelectedIndex = -1
        End If
        If Not IsDBNull(_View.Rows(0)("SeriNumber")) Then FrmSt580.TxtSeriNumber.Text = _View.Rows(0)("SeriNumber")
        If Not IsDBNull(_View.Rows(0)("ShHesab")) Then FrmSt580.txtShHesab.Text = _View.Rows(0)("ShHesab")
        If Not IsDBNull(_View.Rows(0)("Tabaghe")) Then FrmSt580.numTabagheh.Value = CInt(_View.Rows(0)("Tabaghe"))
        If Not IsDBNull(_View.Rows(0)("TabagheTashvighi")) Then FrmSt580.NumTabagheTashvighi.Value = CInt(_View.Rows(0)("TabagheTashvighi"))
        If Not IsDBNull(_View.Rows(0)("Tedad")) Then FrmSt580.NumDarman.Value = CInt(_View.Rows(0)("Tedad"))
        If Not IsDBNull(_View.Rows(0)("Tel")) Then FrmSt580.TxtTel.Text = _View.Rows(0)("Tel")
        If Not IsDBNull(_View.Rows(0)("TypeEstekhdam")) Then FrmSt580.CmbTypeEstekhdam.SelectedValue = _View.Rows(0)("TypeEstekhdam") Else FrmSt580.CmbTypeEstekhdam.SelectedIndex = -1 'Typeestekhdam
        If Not IsDBNull(_View.Rows(0)("TypeSandoughBazneshastegi")) Then FrmSt580.CmbBimebAZNESHASTEGI.SelectedValue = _View.Rows(0)("TypeSandoughBazneshastegi") Else FrmSt580.CmbBimebAZNESHASTEGI.SelectedIndex = -1 'TypeSandoughBazneshastegi
        If Not IsDBNull(_View.Rows(0)("Code")) Then FrmSt580.TxtCode.Text = _View.Rows(0)("Code")
        If Not IsDBNull(_View.Rows(0)("Sn_Form")) Then FrmSt580.TxtSn.Text = _View.Rows(0)("Sn_Form")
        If Not IsDBNull(_View.Rows(0)("Dt_Form")) Then FrmSt580.TxtDt.Text = _View.Rows(0)("Dt_Form")

        ' The state is set to _None before LoadData runs. LoadData is then called for indexes 0
        ' through 5, each time with True.
        FrmSt580._Form_State = ClsGlobal._state._None
        For i As Integer = 0 To 5
            FrmSt580.LoadData(i, True)
        Next
        ' Manual start position together with Maximized opens the window filling the screen, with
        ' no centring step.
        FrmSt580.StartPosition = FormStartPosition.Manual
        FrmSt580.WindowState = FormWindowState.Maximized
        ' ShowDialog blocks until the user closes the form. A form shown this way is not disposed
        ' on close, so Dispose releases it here.
        FrmSt580.ShowDialog()
        FrmSt580.Dispose()
    End Sub
End Class
