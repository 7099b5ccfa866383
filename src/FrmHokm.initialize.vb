' Sets up the form from the date in TxtDtNew and the record held in objClsTbHokms, choosing one of
' two layouts by the year in the first four characters of that date. Years 1370 to 1387 hide the
' newer tabs, bind the plain combos to ClsDomain lists and fill them from the single row. From
' 1388 on, the older tabs are hidden and the Kh controls are bound and filled the same way, with
' year checks that unlock some score fields. In both layouts _SelectHokm decides whether
' past-value controls are shown and editable, and service time is passed to
' ClsGlobal.Calc_SanavatKhedmat when the stored DtEjra differs from the new date.
Partial Public Class FrmHokm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Call only after objClsTbHokms and _SelectHokm are set and TxtDtNew holds a date whose first
    ''' four characters parse as a number. Otherwise CDbl or Substring throws before any layout is
    ''' chosen. Each branch binds its combos before loading the row, because SelectedValue can only
    ''' find an item once DataSource and ValueMember are set.
    ''' </summary>
    Public Sub _initialize()

        ' Only a table with exactly one row fills the field. Zero rows or several rows leave
        ' TxtDtPast as it was.
        If objClsTbHokms.Rows.Count = 1 Then
            ' A DBNull DtEjra shows as an empty text box instead of failing the string assignment.
            TxtDtPast.Text = IIf(IsDBNull(objClsTbHokms.Rows(0)("DtEjra")), "", objClsTbHokms.Rows(0)("DtEjra"))
        End If

        BtnBefore.Visible = False

        ' The year is read from the first four characters, so "1385/06/10" gives 1385 and takes
        ' the middle branch. A year below 1370 matches no setup, so only the DtEjra text, the
        ' hidden BtnBefore and the final _intialized flag apply to it.
        If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1370 Then

        ElseIf CDbl(TxtDtNew.Text.Substring(0, 4)) < 1388 Then 'Before 1388

            'Sakhtar Jadid Hokm From 1388

            'Inactivate Tab Page
            TbpInfoKhadamat.TabVisible = False
            ' Only the tab that holds the older-layout controls stays visible, so the user sees
            ' only the fields that this branch fills.
            TbpScoreKhadamat.TabVisible = False
            TbpScoreHamahang.TabVisible = False
            TbpViewHokm.TabVisible = False

            'Column Madrrak
            CmbMadrak.DataSource = New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
            ' ValueMember is the key matched by SelectedValue below and DisplayMember is the text
            ' shown. The same two column names are used for every ClsDomain source in this method.
            CmbMadrak.ValueMember = "Id_Domain"
            CmbMadrak.DisplayMember = "Name_Domain"

            'Column Maghta
            CmbMaghta.DataSource = New ClsDomain(ClsGlobal._Enum._Maghta, False)
            CmbMaghta.ValueMember = "Id_Domain"
            CmbMaghta.DisplayMember = "Name_Domain"

            'Column Rasteh
            CmbRasteh.DataSource = New ClsDomain(ClsGlobal._Enum._Rasteh, False)
            CmbRasteh.ValueMember = "Id_Domain"
            CmbRasteh.DisplayMember = "Name_Domain"

            'Column Rotbe
            CmbRotbe.DataSource = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
            CmbRotbe.ValueMember = "Id_Domain"
            CmbRotbe.DisplayMember = "Name_Domain"

            'Column Post
            CmbPost.DataSource = New ClsDomain(ClsGlobal._Enum._Post, False)
            CmbPost.ValueMember = "Id_Domain"
            CmbPost.DisplayMember = "Name_Domain"

            'Column Taahol
            CmbTaahol.DataSource = New ClsDomain(ClsGlobal._Enum._Taahol, False)
            CmbTaahol.ValueMember = "Id_Domain"
            CmbTaahol.DisplayMember = "Name_Domain"

            'Column ReshtehShoghli
            CmbReshtehShoghli.DataSource = New ClsDomain(ClsGlobal._Enum._ReshtehShoghli, False)
            CmbReshtehShoghli.ValueMember = "Id_Domain"
            CmbReshtehShoghli.DisplayMember = "Name_Domain"

            'Column Estekhdam
            cmbTypeEsteKhdam.DataSource = New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)
            cmbTypeEsteKhdam.ValueMember = "Id_Domain"
            cmbTypeEsteKhdam.DisplayMember = "Name_Domain"

            ' Only the two _SelectHokm values tested here change the labels. Any other value
            ' leaves the past-group controls and the label text as designed.
            If _SelectHokm = ClsGlobal._SelectHokm._None Then
                LblGorohPast.Visible = False
                NumGorohPast.Visible = False
                LblGorohNew.Text = "گروه"
            ElseIf _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                LblGorohPast.Visible = True
                NumGorohPast.Visible = True
                LblGorohNew.Text = "گروه جديد"
            End If

            ' Every read below indexes Rows(0), so the exact count of one is what keeps the row
            ' lookups in range.
            If Not IsNothing(objClsTbHokms) Then
                If objClsTbHokms.Rows.Count = 1 Then

                    ' NumericUpDown rejects values outside its Minimum and Maximum with an
                    ' exception, so a stored group above the control's range stops the load here.
                    ' DBNull becomes 0, which must also lie in range.
                    NumGorohNew.Value = IIf(IsDBNull(objClsTbHokms.Rows(0)("Goroh")), 0, objClsTbHokms.Rows(0)("Goroh"))
                    NumGorohPast.Value = IIf(IsDBNull(objClsTbHokms.Rows(0)("Goroh_Past")), 0, objClsTbHokms.Rows(0)("Goroh_Past"))
                    ' A DBNull code selects value 0. The combo only shows an item if its ClsDomain
                    ' list has a matching Id_Domain.
                    CmbMadrak.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Madrak")), 0, objClsTbHokms.Rows(0)("Madrak"))
                    CmbMaghta.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Maghta")), 0, objClsTbHokms.Rows(0)("Maghta"))
                    CmbPost.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Post")), 0, objClsTbHokms.Rows(0)("Post"))
                    CmbRasteh.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RASTEH")), 0, objClsTbHokms.Rows(0)("RASTEH"))
                    CmbReshteh_Madrak.Text = IIf(IsDBNull(objClsTbHokms.Rows(0)("Reshte_Madrak")), String.Empty, objClsTbHokms.Rows(0)("Reshte_Madrak"))
                    CmbReshtehShoghli.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Reshteh_Shoghli")), 0, objClsTbHokms.Rows(0)("Reshteh_Shoghli"))
                    CmbRotbe.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RotbeShoghli")), 0, objClsTbHokms.Rows(0)("RotbeShoghli"))
                    ' If is the short-circuit operator, so CInt runs only for a non-null value.
                    ' With IIf both arms would be evaluated and CInt(DBNull) would throw even when
                    ' the guard is true.
                    CmbTaahol.SelectedValue = If(IsDBNull(objClsTbHokms.Rows(0)("Taahol")), 0, CInt(objClsTbHokms.Rows(0)("Taahol")))

                    CmbReshteh_Madrak.Text = IIf(IsDBNull(objClsTbHokms.Rows(0)("Reshte_Madrak")), "", objClsTbHokms.Rows(0)("Reshte_Madrak"))

                    ' The explicit If/Else keeps CInt away from DBNull for the same reason as the
                    ' Taahol line.
                    If IsDBNull(objClsTbHokms.Rows(0)("olad")) Then
                        NumOlad.Value = 0
                    Else
                        NumOlad.Value = CInt(objClsTbHokms.Rows(0)("olad"))
                    End If

                    If IsDBNull(objClsTbHokms.Rows(0)("Paye")) Then
                        NumPayeHamtarazi.Value = 0
                    Else
                        NumPayeHamtarazi.Value = CInt(objClsTbHokms.Rows(0)("Paye"))
                    End If

                    ' IIf returns Object, so the assignment to Integer depends on implicit
                    ' conversion. A DBNull year, month or day becomes 0.
                    Dim y As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("Sal")), 0, objClsTbHokms.Rows(0)("Sal"))
                    Dim m As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("Mah")), 0, objClsTbHokms.Rows(0)("Mah"))
                    Dim d As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("Roz")), 0, objClsTbHokms.Rows(0)("Roz"))
                    ' The service time is passed on only when the stored DtEjra differs from the
                    ' new date as trimmed text. For example, stored "1386/01/01" against new
                    ' "1387/01/01" triggers the call, while equal dates keep the stored y, m and
                    ' d. Text comparison means "1386/1/1" and "1386/01/01" count as different.
                    If (Not IsDBNull(objClsTbHokms.Rows(0)("DtEjra"))) AndAlso (objClsTbHokms.Rows(0)("DtEjra").ToString.Trim <> TxtDtNew.Text.Trim) Then
                        ' The inner DBNull test never picks 0 here, because the outer condition
                        ' has already excluded a null DtEjra.
                        ClsGlobal.Calc_SanavatKhedmat(IIf(IsDBNull(objClsTbHokms.Rows(0)("DtEjra")), 0, objClsTbHokms.Rows(0)("DtEjra")), TxtDtNew.Text, y, m, d)
                    End If
                    ' The year, day and month boxes receive whatever y, d and m hold after the
                    ' optional call, or the stored values when it was skipped.
                    numSal.Value = y
                    numRoz.Value = d
                    numMah.Value = m

                End If
            End If

        Else 'After from 1388

            'Inactivate Tab Page
            TbpInfoHamahang.TabVisible = False
            ' In this layout the tab with the older-layout fields is hidden instead of the
            ' Khadamat info tab, which is the reverse of the branch above.
            TbpScoreHamahang.TabVisible = False
            TbpViewHokm.TabVisible = False
            TbpScoreKhadamat.TabVisible = False

            'Column Madrrak
            CmbMadrakKh.DataSource = New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
            CmbMadrakKh.ValueMember = "Id_Domain"
            CmbMadrakKh.DisplayMember = "Name_Domain"

            'Column Maghta
            CmbMaghtaKh.DataSource = New ClsDomain(ClsGlobal._Enum._Maghta, False)
            CmbMaghtaKh.ValueMember = "Id_Domain"
            CmbMaghtaKh.DisplayMember = "Name_Domain"

            'Column Rasteh
            CmbRastehKh.DataSource = New ClsDomain(ClsGlobal._Enum._Rasteh, False)
            CmbRastehKh.ValueMember = "Id_Domain"
            CmbRastehKh.DisplayMember = "Name_Domain"

            'Column Rotbe Kh New
            CmbRotbeKhNew.DataSource = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
            CmbRotbeKhNew.ValueMember = "Id_Domain"
            CmbRotbeKhNew.DisplayMember = "Name_Domain"

            'Column Rotbe Kh old
            ' Each combo gets its own ClsDomain instance. If New and Old shared one source, they
            ' would share a binding position and selecting in one would move the other.
            CmbRotbeKhOld.DataSource = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
            CmbRotbeKhOld.ValueMember = "Id_Domain"
            CmbRotbeKhOld.DisplayMember = "Name_Domain"

            'Column Rotbe Herfei
            CmbRotbeHerfeiKhNew.DataSource = New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)
            CmbRotbeHerfeiKhNew.ValueMember = "Id_Domain"
            CmbRotbeHerfeiKhNew.DisplayMember = "Name_Domain"

            'Column Rotbe Herfei old
            CmbRotbeHerfeiKhOld.DataSource = New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)
            CmbRotbeHerfeiKhOld.ValueMember = "Id_Domain"
            CmbRotbeHerfeiKhOld.DisplayMember = "Name_Domain"

            'Column Post
            CmbPostKh.DataSource = New ClsTbPostAccess()._Search_ClsTbPostData(New ClsTbPostData.InfoTable, ClsGlobal._TypeDataBase.None, "")
            CmbPostKh.ValueMember = "ID_TbPost"
            CmbPostKh.DisplayMember = "Name_TbPost"

            'Column Taahol
            CmbTaaholKh.DataSource = New ClsDomain(ClsGlobal._Enum._Taahol, False)
            CmbTaaholKh.ValueMember = "Id_Domain"
            CmbTaaholKh.DisplayMember = "Name_Domain"

            'Column ReshtehShoghli
            CmbReshtehShoghliKh.DataSource = New ClsTbReshteShoghliAccess()._Search_ClsTbReshteShoghliData(New ClsTbReshteShoghliData.InfoTable, ClsGlobal._TypeDataBase.None, "")
            CmbReshtehShoghliKh.ValueMember = "ID_TbReshteShoghli"
            CmbReshtehShoghliKh.DisplayMember = "Name_TbReshteShoghli"

            ' For _None only the new-value labels change. Whether the past controls are visible is
            ' settled later by the block that follows the row load.
            If _SelectHokm = ClsGlobal._SelectHokm._None Then
                LblTabagheNew.Text = "طبقه شغلی :"
                LblRotbeKhNew.Text = "رتبه شغلی :"
                LblRotbeHerfeiKhNew.Text = "رتبه حرفه ای :"
                LblGradeKhNew.Text = "رتبه(نظام رتبه بندی):"
            ElseIf _SelectHokm = ClsGlobal._SelectHokm._vaghfe Then
                ' The _vaghfe layout shows the past class, job rank and professional rank beside
                ' their new values so that both can be read.
                LblTabagheOld.Visible = True
                NumTabagheOld.Visible = True
                LblRotbeKhOld.Visible = True
                CmbRotbeKhOld.Visible = True
                LblRotbeHerfeiKhOld.Visible = True
                CmbRotbeHerfeiKhOld.Visible = True
                LblTabagheNew.Text = "طبقه شغلی جديد"
                LblRotbeKhNew.Text = "رتبه شغلی جدید:"
                LblRotbeHerfeiKhNew.Text = "رتبه حرفه ای جدید:"
                LblGradeKhNew.Text = "رتبه جدید(نظام رتبه بندی):"
            End If

            cmbTypeEsteKhdamKh.DataSource = New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)
            cmbTypeEsteKhdamKh.ValueMember = "Id_Domain"
            cmbTypeEsteKhdamKh.DisplayMember = "Name_Domain"

            'Column StatusIsargar
            CmbTypeNesbatIsargarKh.DataSource = New ClsDomain(ClsGlobal._Enum._Nesbat, False)
            CmbTypeNesbatIsargarKh.ValueMember = "Id_Domain"
            CmbTypeNesbatIsargarKh.DisplayMember = "Name_Domain"

            'Column Status Isargari
            CmbStatusIsargari.DataSource = New ClsDomain(ClsGlobal._Enum._Isargari, False)
            CmbStatusIsargari.ValueMember = "Id_Domain"
            CmbStatusIsargari.DisplayMember = "Name_Domain"

            'Column Rank New
            CmbRankNew.DataSource = New ClsDomain(ClsGlobal._Enum._Rank, False)
            CmbRankNew.ValueMember = "Id_Domain"
            CmbRankNew.DisplayMember = "Name_Domain"

            'Column Rank Old
            CmbRankOld.DataSource = New ClsDomain(ClsGlobal._Enum._Rank, False)
            CmbRankOld.ValueMember = "Id_Domain"
            CmbRankOld.DisplayMember = "Name_Domain"

            ' The row is read only when exactly one row exists. Otherwise every control keeps its
            ' designer value, but the enabling rules further down still run.
            If objClsTbHokms.Rows.Count = 1 Then

                ' CInt turns the Object from IIf into an Integer before it reaches
                ' NumericUpDown.Value. An out-of-range group still throws there.
                NumTabagheNew.Value = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("Goroh")), 0, objClsTbHokms.Rows(0)("Goroh")))
                NumTabagheOld.Value = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("Goroh_Past")), 0, objClsTbHokms.Rows(0)("Goroh_Past")))

                ' A numeric Madrak is matched as a key. A non-numeric stored value is written as
                ' typed text into the combo instead. A DBNull value becomes 0, which is numeric,
                ' so it always takes the SelectedValue path.
                If IsNumeric(IIf(IsDBNull(objClsTbHokms.Rows(0)("Madrak")), 0, objClsTbHokms.Rows(0)("Madrak"))) Then
                    CmbMadrakKh.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Madrak")), 0, objClsTbHokms.Rows(0)("Madrak"))
                Else
                    CmbMadrakKh.Text = IIf(IsDBNull(objClsTbHokms.Rows(0)("Madrak")), 0, objClsTbHokms.Rows(0)("Madrak"))
                End If

                CmbMaghtaKh.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Maghta")), 0, objClsTbHokms.Rows(0)("Maghta"))

                ' Post follows the same rule. A numeric value selects by ID_TbPost, and free text
                ' is shown as it is.
                If IsNumeric(IIf(IsDBNull(objClsTbHokms.Rows(0)("Post")), 0, objClsTbHokms.Rows(0)("Post"))) Then
                    CmbPostKh.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Post")), 0, objClsTbHokms.Rows(0)("Post"))
                Else
                    CmbPostKh.Text = IIf(IsDBNull(objClsTbHokms.Rows(0)("Post")), 0, objClsTbHokms.Rows(0)("Post"))
                End If

                CmbRastehKh.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RASTEH")), 0, objClsTbHokms.Rows(0)("RASTEH"))
                CmbReshteh_MadrakKh.Text = IIf(IsDBNull(objClsTbHokms.Rows(0)("Reshte_Madrak")), String.Empty, objClsTbHokms.Rows(0)("Reshte_Madrak"))
                CmbReshtehShoghliKh.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Reshteh_Shoghli")), 0, objClsTbHokms.Rows(0)("Reshteh_Shoghli"))
                CmbRotbeKhNew.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RotbeShoghli")), 0, objClsTbHokms.Rows(0)("RotbeShoghli"))
                ' The past values are loaded here even for a _None record, and they are cleared
                ' again after this block for any record that is not _vaghfe.
                CmbRotbeKhOld.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RotbePast")), 0, objClsTbHokms.Rows(0)("RotbePast"))

                CmbRotbeHerfeiKhNew.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RotbeHerfei")), 0, objClsTbHokms.Rows(0)("RotbeHerfei"))
                CmbRotbeHerfeiKhOld.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RotbeHerfeiPast")), 0, objClsTbHokms.Rows(0)("RotbeHerfeiPast"))

                NumGradeKhNew.Value = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("Grade")), 0, objClsTbHokms.Rows(0)("Grade")))
                NumGradeKhOld.Value = CInt(IIf(IsDBNull(objClsTbHokms.Rows(0)("GradePast")), 0, objClsTbHokms.Rows(0)("GradePast")))

                CmbRankNew.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("Rank")), 0, objClsTbHokms.Rows(0)("Rank"))
                CmbRankOld.SelectedValue = IIf(IsDBNull(objClsTbHokms.Rows(0)("RankPast")), 0, objClsTbHokms.Rows(0)("RankPast"))
                CmbTaaholKh.SelectedValue = If(IsDBNull(objClsTbHokms.Rows(0)("Taahol")), 0, CInt(objClsTbHokms.Rows(0)("Taahol")))

                CmbReshteh_MadrakKh.Text = IIf(IsDBNull(objClsTbHokms.Rows(0)("Reshte_Madrak")), "", objClsTbHokms.Rows(0)("Reshte_Madrak"))

                If IsDBNull(objClsTbHokms.Rows(0)("olad")) Then
                    NumOladKh.Value = 0
                Else
                    NumOladKh.Value = CInt(objClsTbHokms.Rows(0)("olad"))
                End If

                Dim y As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("Sal")), 0, objClsTbHokms.Rows(0)("Sal"))
                Dim m As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("Mah")), 0, objClsTbHokms.Rows(0)("Mah"))
                Dim d As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("Roz")), 0, objClsTbHokms.Rows(0)("Roz"))

                ' The values passed to Calc_SanavatKhedmat in this layout are the Exp fields, not
                ' the Sal/Mah/Roz set read just above.
                Dim YExp As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("SalExp")), 0, objClsTbHokms.Rows(0)("SalExp"))
                Dim MExp As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("MahExp")), 0, objClsTbHokms.Rows(0)("MahExp"))
                Dim DExp As Integer = IIf(IsDBNull(objClsTbHokms.Rows(0)("RozExp")), 0, objClsTbHokms.Rows(0)("RozExp"))

                ' The test is the same as in the older layout: trimmed DtEjra text must differ
                ' from TxtDtNew before the Exp values go to Calc_SanavatKhedmat.
                If (Not IsDBNull(objClsTbHokms.Rows(0)("DtEjra"))) AndAlso (objClsTbHokms.Rows(0)("DtEjra").ToString.Trim <> TxtDtNew.Text.Trim) Then
                    ClsGlobal.Calc_SanavatKhedmat(IIf(IsDBNull(objClsTbHokms.Rows(0)("DtEjra")), 0, objClsTbHokms.Rows(0)("DtEjra")), TxtDtNew.Text, YExp, MExp, DExp)
                End If

                ' The Exp boxes show the values after the optional call, or the stored SalExp,
                ' MahExp and RozExp when the dates matched.
                NumSalExp.Value = YExp
                NumRozExp.Value = DExp
                NumMahExp.Value = MExp

                ' The date-based unlocking below applies only to a _None record. For _vaghfe the
                ' score fields keep their designer state apart from the enabling block after this
                ' one.
                If _SelectHokm = ClsGlobal._SelectHokm._None Then
                    ' Year 1392 counts only from month 3, read from the two characters at index 5.
                    ' For example, "1392/03/15" gives 1392 and 3 and unlocks the fields, while
                    ' "1392/02/30" does not. Because Or and And do not short-circuit, Substring(5,
                    ' 2) runs for every date, so TxtDtNew needs at least seven characters here.
                    If (CDbl(TxtDtNew.Text.Substring(0, 4)) > 1392) Or ((CDbl(TxtDtNew.Text.Substring(0, 4)) = 1392) And (CDbl(TxtDtNew.Text.Substring(5, 2)) > 2)) Then
                        NumEmtiazFogholAdeShoghlKhNew.ReadOnly = False
                        NumEmtiazFogholAdeShoghlKHOld.ReadOnly = False
                        NumEmtiazFogholAdeShoghlKhNew.Enabled = True
                        NumEmtiazFogholAdeShoghlKHOld.Enabled = True
                    End If

                    ' Years 1394 and later pass this test, and so does the last month of
                    ' 1393.
                    If (CDbl(TxtDtNew.Text.Substring(0, 4))) > 1393 Or (CDbl(TxtDtNew.Text.Substring(0, 4)) = 1393 And CDbl(TxtDtNew.Text.Substring(5, 2)) > 11) Then
                        ' Clearing ReadOnly and setting Enabled are both needed, because a
                        ' NumericUpDown that is enabled but read-only still refuses typed input.
                        NumScore_VigeNew.ReadOnly = False
                        NumScore_VigeOld.ReadOnly = False
                        NumScore_VigeNew.Enabled = True
                        NumScore_VigeOld.Enabled = True

                        ' NumVigeOld opens only up to year 1396.
                        If CDbl(TxtDtNew.Text.Substring(0, 4)) < 1397 Then
                            ' Together with the outer test, the range is month 12 of 1393 through
                            ' 1396. Year 1397 or later skips this and leaves NumVigeOld in its
                            ' designer state.
                            NumVigeOld.ReadOnly = False
                            NumVigeOld.Enabled = True
                        End If

                    End If
                    ' From year 1392 on, the Isargari51 pair is opened, for example "1392/01/01".
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) > 1391 Then
                        NumIsargari51New.ReadOnly = False
                        NumIsargari51Old.ReadOnly = False
                        NumIsargari51New.Enabled = True
                        NumIsargari51Old.Enabled = True
                    End If
                    ' The Tadil points and the Band 98 difference points below share the same
                    ' threshold and open from year 1398.
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) > 1397 Then
                        NumEmtiazTadilNew.ReadOnly = False
                        NumEmtiazTadilOld.ReadOnly = False
                        NumEmtiazTadilNew.Enabled = True
                        NumEmtiazTadilOld.Enabled = True
                    End If

                    If CDbl(TxtDtNew.Text.Substring(0, 4)) > 1397 Then
                        NumEmtiazTafavotBandYe98New.ReadOnly = False
                        NumEmtiazTafavotBandYe98Old.ReadOnly = False
                        NumEmtiazTafavotBandYe98New.Enabled = True
                        NumEmtiazTafavotBandYe98Old.Enabled = True
                    End If

                    ' These two fields open for year 1400 exactly, so 1399 and 1401 leave them
                    ' locked.
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) = 1400 Then
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.ReadOnly = False
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.ReadOnly = False
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400New.Enabled = True
                        NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Enabled = True
                    End If

                    ' Tarmim opens for year 1401 only.
                    If CDbl(TxtDtNew.Text.Substring(0, 4)) = 1401 Then
                        NumTarmimNew.ReadOnly = False
                        NumTarmimOld.ReadOnly = False
                        NumTarmimNew.Enabled = True
                        NumTarmimOld.Enabled = True
                    End If
                End If
            End If

            ' Each of these check boxes can be changed only for a _vaghfe record. For _None and
            ' any other value they are disabled.
            CkbAboHava.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbAfzayeshBasiji.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbAfzayeshSanavati.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            Ckbbarjastegi.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            Ckbbarjestegi.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbEstesnaii.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbFogholadeSaKhtiKar.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbHadeaghal.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbHamtarazri.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbJazb.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbJazbModiran.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbMahromiatRosta.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbManateghMahrom.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbMaskan.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            CkbMasoliat.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            Ckb_Tadil.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe

            ' This runs after the record is loaded, so the past job rank, professional rank, grade
            ' and rank read above are cleared here for a normal decree; a _vaghfe decree keeps them.
            CmbRotbeKhOld.Visible = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            ' SelectedIndex -1 leaves no item selected, so a normal record does not carry the past
            ' rank read from RotbePast.
            If _SelectHokm <> ClsGlobal._SelectHokm._vaghfe Then CmbRotbeKhOld.SelectedIndex = -1
            CmbRotbeHerfeiKhOld.Visible = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            If _SelectHokm <> ClsGlobal._SelectHokm._vaghfe Then CmbRotbeHerfeiKhOld.SelectedIndex = -1
            NumGradeKhOld.Visible = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            If _SelectHokm <> ClsGlobal._SelectHokm._vaghfe Then NumGradeKhOld.Value = 0
            CmbRankOld.Visible = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            If _SelectHokm <> ClsGlobal._SelectHokm._vaghfe Then CmbRankOld.SelectedIndex = -1

            ' These Enabled settings run after the date-based unlocking, so for a _None record an
            ' Old field opened above ends disabled again. For example, at 1395 NumScore_VigeOld
            ' has ReadOnly cleared above and then gets Enabled False here, and only its New
            ' partner stays editable.
            NumEmtiazHaghShaghelOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumToseaOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazAeleMandiOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazBadiAboHavaOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazFogholadeHemayatGhazaiOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazFogholAdeShoghlKHOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazHadeaghalDaryaftiOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe

            NumKaheshNashiazAjraie_J_1_B_Alef_T_12_1400Old.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe

            NumIsargari51Old.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe

            NumEmtiazIsargariOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazKhGangOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumMabeoTefavoteT2BandZM87IsaragranOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEMtiazModiriatOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazNeshanDolatiOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazOladOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazSaKhtiKarOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazTadilOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumTadilold.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumEmtiazTafavotBandYe98Old.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumTafavotBandYe98Old.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumTafavotTatbighSal90Old.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumTarmimOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumTafavotTatbighKalanshahrOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumTafavotTatbigh_MaghamatOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumTatbighOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumToseaOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe

            NumScore_VigeOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumVigeOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            NumScore_RotbeBandiOld.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
            ' NumFogholadeRotbeBandiNew follows the same _vaghfe rule as the Old fields around it,
            ' so it is disabled for a _None record.
            NumFogholadeRotbeBandiNew.Enabled = _SelectHokm = ClsGlobal._SelectHokm._vaghfe
        End If

        ' The flag is set on every path, including years below 1370 and tables without exactly one
        ' row, once the method completes without an exception.
        _intialized = True
    End Sub

End Class
