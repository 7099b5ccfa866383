' Recalculates the pay lines held in the DataTable behind GrdinfoHokm and prepares the form's
' controls for entering them. _Calc_Hokm picks a calculation by the law type in _Var_TypeGhanon.
' It reads the group, base, degree and execution date from the form and writes each result into
' the row with the matching CodePardakht, adding a row when none exists. It then always calls
' _Calc_Bedehi. _intialize binds the lookup combos and grid value lists, and in simple mode
' unlocks the inputs each law type uses; it reads TxtEjraHokm, so that box must already hold a
' date.
Imports System.Data.SqlServerCe
Imports misarel.ClsGlobal
Imports Janus.Windows.GridEX
Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form


    Public Sub _Calc_Hokm()
        ' Recalculation runs only when the calculator flag is set, the execution date is non-empty
        ' and valid, and the first tab is selected. Otherwise the grid is left as it is and only
        ' _Calc_Bedehi runs.
        If _Calculator_Hokm And Not TxtEjraHokm.Text = String.Empty And Validate_Date(TxtEjraHokm.Text, "", _TypeHokm_Bazneshastehi580._Shaghel) = ValidationResult.Valid And TbpFirstHokm.Selected Then
            Dim drinfoHokm As DataRow

            Select Case _Var_TypeGhanon


                Case _TypeGhanon.Before70

                    Dim New_Mabna As Long
                    ' The pre-1370 base comes from group and base step, scaled by the factor for
                    ' the execution date. Because New_Mabna is a Long, the product is stored as a
                    ' whole number.
                    New_Mabna = Calc_hoghogh_Before1370(NumGoroh.Value, numPaye.Value) * Calc_Zarib(TxtEjraHokm.Text, 0)
                    Dim View_Mabna As New DataView

                    View_Mabna.Table = CType(GrdinfoHokm.DataSource, DataTable)
                    ' Each code uses the same pattern: filter the view to one CodePardakht and
                    ' overwrite FiNew if exactly one row matches. If none matches, add a row only
                    ' when the amount is nonzero. If two or more match, nothing is changed.
                    View_Mabna.RowFilter = "CodePardakht=" & 1
                    If View_Mabna.Count = 1 Then
                        View_Mabna(0).Item("FiNew") = New_Mabna
                    ElseIf View_Mabna.Count = 0 Then
                        drinfoHokm = GrdinfoHokm.DataSource.NewRow
                        drinfoHokm.Item("FiNew") = New_Mabna
                        drinfoHokm.Item("CodePardakht") = 1

                        If Not drinfoHokm.Item("FiNew") = 0 Then
                            GrdinfoHokm.DataSource.Rows.Add(drinfoHokm)
                        End If
                    End If

                    ' The same view is reused by changing its filter, and code 2 gets the same
                    ' New_Mabna value as code 1 in this law type.
                    View_Mabna.RowFilter = "CodePardakht=" & 2
                    If View_Mabna.Count = 1 Then
                        View_Mabna(0).Item("FiNew") = New_Mabna
                    ElseIf View_Mabna.Count = 0 Then
                        drinfoHokm = GrdinfoHokm.DataSource.NewRow
                        drinfoHokm.Item("FiNew") = New_Mabna
                        drinfoHokm.Item("CodePardakht") = 2

                        If Not drinfoHokm.Item("FiNew") = 0 Then
                            GrdinfoHokm.DataSource.Rows.Add(drinfoHokm)
                        End If
                    End If

                Case _TypeGhanon.Hamahang

                    Dim New_KasrMabna As Long = 0
                    Dim New_Mabna_Hadeaghal As Long = 0
                    Dim New_Mabna As Long

                    'محاسبه‌ی مبنای متناسب با مدرک
                    New_Mabna = _Calc_Mabna(NumGoroh.Value, CInt(TxtEjraHokm.Text.Substring(0, 4)))

                    ' The view wraps the grid's own DataTable, so writing to its rows changes the
                    ' grid data directly.
                    Dim View_Mabna As New DataView
                    View_Mabna.Table = CType(GrdinfoHokm.DataSource, DataTable)
                    View_Mabna.RowFilter = "CodePardakht=" & 1
                    If View_Mabna.Count = 1 Then
                        View_Mabna(0).Item("FiNew") = New_Mabna
                    ElseIf View_Mabna.Count = 0 Then
                        drinfoHokm = GrdinfoHokm.DataSource.NewRow
                        drinfoHokm.Item("FiNew") = New_Mabna
                        drinfoHokm.Item("CodePardakht") = 1

                        If Not drinfoHokm.Item("FiNew") = 0 Then
                            GrdinfoHokm.DataSource.Rows.Add(drinfoHokm)
                        End If
                    End If

                    'محاسبه فوق‌العاده شغل
                    Dim Sal_Ejra As Long = CLng(TxtEjraHokm.Text.Substring(0, 4))
                    ' TxtEjraHokm is read by position: year from characters 0 to 3, month from 5
                    ' to 6 and day from 8 to 9. The text must therefore be at least 10 characters,
                    ' with separators at positions 4 and 7.
                    Dim Mah_Ejra As Integer = CInt(TxtEjraHokm.Text.Substring(5, 2))
                    Dim Roz_Ejra As Integer = CInt(TxtEjraHokm.Text.Substring(8, 2))
                    ' A degree value of 0 is replaced by _Madrak_View.Bisavad before it is passed
                    ' on. IIf evaluates both branches either way.
                    Dim Madrak_View As Integer = IIf(CmbMadrak.SelectedValue = 0, _Madrak_View.Bisavad, CmbMadrak.SelectedValue)
                    Dim Maghta As Integer = CmbMaghta.SelectedValue
                    Dim MahNoorud As Integer = NumGoroh.Value
                    ' Fixed arguments for the allowance call below: status 1, process status 0 and
                    ' Faraiand 4.
                    Dim _Status As Integer = 1
                    Dim Rasteh As Integer = CType(CmbRasteh.SelectedValue, _Rasteh)
                    Dim _ForProcessStatus As Integer = 0
                    Dim Error_Message1 As String = ""
                    Dim Faraiand As Integer = 4
                    Dim Mohasebat_FogholAdeh_Shoghl As Long = 0

                    Mohasebat_FogholAdeh_Shoghl = ClsGlobal._calc_FogholadeShoghl(Sal_Ejra, Mah_Ejra, Roz_Ejra, Madrak_View, Maghta, MahNoorud, _Status, Rasteh, _ForProcessStatus, Faraiand, Error_Message1)

                    View_Mabna.RowFilter = "CodePardakht=" & 2
                    If View_Mabna.Count = 1 Then
                        View_Mabna(0).Item("FiNew") = Mohasebat_FogholAdeh_Shoghl
                    ElseIf View_Mabna.Count = 0 Then
                        drinfoHokm = GrdinfoHokm.DataSource.NewRow
                        drinfoHokm.Item("FiNew") = Mohasebat_FogholAdeh_Shoghl
                        drinfoHokm.Item("CodePardakht") = 2

                        If Not drinfoHokm.Item("FiNew") = 0 Then
                            GrdinfoHokm.DataSource.Rows.Add(drinfoHokm)
                        End If
                    End If
                    ' Clearing the filter makes the loops below walk every row in the table, not
                    ' only the code 2 row.
                    View_Mabna.RowFilter = String.Empty

                    'محاسبه کسر مبنا
                    Dim New_Kasr_Mabna_Hadeaghal As Long = 0

                    'محاسبه کسر مبنا حقوق

                    If CInt(TxtEjraHokm.Text.Substring(0, 4)) < 1381 Then

                        ' Before 1381 (and in the identical branch before 1385), the stored FiNew
                        ' of codes 1, 2, 26, 50 and 54 are summed. For example, rows code 1 = 100,
                        ' code 2 = 40 and code 13 = 30 give New_KasrMabna = 140.
                        For i As Integer = 0 To View_Mabna.Count - 1


                            Select Case View_Mabna(i).Item("CodePardakht")

                                Case 1, 2, 26, 50, 54
                                    New_KasrMabna += View_Mabna(i)("FiNew")
                            End Select
                        Next

                    ElseIf CInt(TxtEjraHokm.Text.Substring(0, 4)) < 1385 Then

                        For i As Integer = 0 To View_Mabna.Count - 1


                            Select Case View_Mabna(i).Item("CodePardakht")

                                Case 1, 2, 26, 50, 54
                                    New_KasrMabna += View_Mabna(i)("FiNew")
                            End Select
                        Next

                    Else

                        ' From 1385 on, codes 1, 2 and 54 are recomputed from the form inputs
                        ' instead of read from the grid. Code 26 adds nothing, and code 50 adds
                        ' its stored FiNew only when it is not null. Each matching row adds once,
                        ' so two rows with the same code add twice.
                        For i As Integer = 0 To View_Mabna.Count - 1

                            If Not IsDBNull(View_Mabna(i)("CodePardakht")) And Not IsDBNull(View_Mabna(i)("CodePardakht")) Then

                                Select Case View_Mabna(i).Item("CodePardakht")
                                    Case 1

                                        New_KasrMabna += _Calc_Mabna(NumGoroh.Value, CInt(TxtEjraHokm.Text.Substring(0, 4)))
                                    Case 2

                                        ' This call passes the raw degree value, without the
                                        ' Bisavad substitution, and status 0 instead of 1. Its
                                        ' result can therefore differ from the amount stored for
                                        ' code 2 above.
                                        New_KasrMabna += ClsGlobal._calc_FogholadeShoghl(Sal_Ejra, Mah_Ejra, Roz_Ejra, CInt(CmbMadrak.SelectedValue), CInt(CmbMaghta.SelectedValue), NumGoroh.Value, 0, CInt(CmbRasteh.SelectedValue), 0, 4, "")
                                    Case 26

                                    Case 50

                                        If Not IsDBNull(View_Mabna(i)("FiNew")) Then New_KasrMabna += View_Mabna(i)("FiNew")
                                    Case 54

                                        New_KasrMabna += _Calc_FogholadeBarjestegi(NumGoroh.Value, CInt(TxtEjraHokm.Text.Substring(0, 4)))

                                End Select


                            End If

                        Next

                    End If

                    'محاسبه حداقل حقوق
                    View_Mabna.RowFilter = "CodePardakht=" & 13

                    ' The summed New_KasrMabna, the execution year, _Var_Jensiat and the marital
                    ' status value produce the code 13 amount. That amount is upserted with the
                    ' same pattern as above.
                    New_Mabna_Hadeaghal = _Calc_Hadeaghal_Daryafti_Base(TxtEjraHokm.Text.Substring(0, 4), New_KasrMabna, _Var_Jensiat, CmbTaahol.SelectedValue, "", True)

                    View_Mabna.RowFilter = "CodePardakht=" & 13

                    If View_Mabna.Count = 1 Then
                        View_Mabna(0).Item("FiNew") = New_Mabna_Hadeaghal
                    ElseIf View_Mabna.Count = 0 Then
                        drinfoHokm = GrdinfoHokm.DataSource.NewRow
                        drinfoHokm.Item("FiNew") = New_Mabna_Hadeaghal
                        drinfoHokm.Item("CodePardakht") = 13

                        If Not drinfoHokm.Item("FiNew") = 0 Then
                            GrdinfoHokm.DataSource.Rows.Add(drinfoHokm)
                        End If
                    End If


                ' This law type and HeysetGhazayi do no recalculation here. Only _Calc_Bedehi runs
                ' for them.
                Case _TypeGhanon.Bazneshastegi

                ' Khadamat and the raw values 4, 5 and 6 hand the work to the helper routines
                ' below, called in this sequence.
                Case _TypeGhanon.Khadamat, 4, 5, 6

                    Dim Mablagh_Pardakhti As Long = 0
                    Dim Mohasebat_FogholAdeh_Shoghl As Long = 0
                    Dim New_Kasr_Mabna As Long = 0
                    Dim New_Mabna As Long = 0
                    Dim Mohasebat_Rotbe_Herfei As Long = 0
                    Dim Hadeaghal_Majmoo_Daryaftegi__Hamashoghli As Long = 0
                    Dim DeductionOfShoghlAllowance As Long = 00
                    Dim View_Mabna As New DataView
                    View_Mabna.Table = CType(GrdinfoHokm.DataSource, DataTable)

                    _calc_HaghShoghl()
                    _calc_HaghShaghel()
                    _Calc_FogholAdeShoghl()
                    _Calc_FogholadeSakhtiKar()
                    _Calc_TafavotTatbigh()

                Case _TypeGhanon.HeysetGhazayi

            End Select


        End If
        ' Runs whether or not the guard above passed, so the amounts owed are refreshed from
        ' whatever the grid currently holds.
        _Calc_Bedehi()
    End Sub

    ''' <summary>
    ''' Called before the form is used for entry. It reads TxtEjraHokm for several law types, so the
    ''' date must already be filled in.
    ''' </summary>
    Public Sub _intialize()

        CmbTypeEstestekhdam.ReadOnly = False
        CmbTypeEstestekhdam.Enabled = True

        GrdinfoHokm.RootTable.Columns("ScoreNew").Visible = False
        ' Each lookup combo gets a ClsDomain table, with Id_Domain as the stored value and
        ' Name_Domain as the shown text.
        Dim _madrak_view As New ClsDomain(_Enum._Madrak_View, False)
        CmbMadrak.ValueMember = "Id_Domain"
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.DataSource = _madrak_view

        Dim _all_course As New ClsDomain(_Enum._All_Course, False)
        CmbMaghta.ValueMember = "Id_Domain"
        CmbMaghta.DisplayMember = "Name_Domain"
        CmbMaghta.DataSource = _all_course

        CmbTypeEstestekhdam.ValueMember = "Id_Domain"
        CmbTypeEstestekhdam.DisplayMember = "Name_Domain"
        Dim _TypeEstekhdam As New ClsDomain(_Enum._TypeEstekhdam, False)

        CmbTypeEstestekhdam.DataSource = _TypeEstekhdam

        Dim _Rasteh As New ClsDomain(_Enum._Rasteh, False)
        CmbRasteh.ValueMember = "Id_Domain"
        CmbRasteh.DisplayMember = "Name_Domain"
        CmbRasteh.DataSource = _Rasteh
        CmbReshtehShoghli.ValueMember = "ID_TbReshteShoghli"
        CmbReshtehShoghli.DisplayMember = "Name_TbReshteShoghli"
        Dim _TbReshteShoghliAccess As New ClsTbReshteShoghliAccess
        ' Loads all job field rows by searching with an empty InfoTable, _TypeDataBase.None and an
        ' empty string.
        Dim _TbReshteShoghliData As ClsTbReshteShoghliData = _TbReshteShoghliAccess._Search_ClsTbReshteShoghliData(New ClsTbReshteShoghliData.InfoTable, _TypeDataBase.None, "")


        CmbReshtehShoghli.DataSource = _TbReshteShoghliData

        'بررسی موجود بودن اطلاعات رشته مشاغل
        If _TbReshteShoghliData.Rows.Count = 0 Then
            MsgBox("ابتدا جدول رشته شغلی را در نرم افزاز تغذیه نمایید")
        End If


        Dim _Rotbe As New ClsDomain(_Enum._Rotbe, False)
        CmbRotbe.ValueMember = "Id_Domain"
        CmbRotbe.DisplayMember = "Name_Domain"
        CmbRotbe.DataSource = _Rotbe

        Dim _Taahol As New ClsDomain(_Enum._Taahol, False)
        CmbTaahol.ValueMember = "Id_Domain"
        CmbTaahol.DisplayMember = "Name_Domain"
        CmbTaahol.DataSource = _Taahol

        'گرفتن اطلاعات پرداختها از جدول دامنه ها
        Dim DsCodePardakht As New DataView
        DsCodePardakht.Table = New ClsDomain(_Enum.CodePardakht, False)
        ' The view is sorted by Name_Domain when the description column's list is filled. It is
        ' re-sorted by Id_Domain before the code column's list is filled.
        DsCodePardakht.Sort = "Name_Domain"
        'انتصاب اطلاعات به لیست فیلد های لیستی
        GrdinfoHokm.RootTable.Columns("SharhePardakht").ValueList.PopulateValueList(DsCodePardakht, "Id_Domain", "Name_Domain")
        DsCodePardakht.Sort = "Id_Domain"

        ' The code column shows the Id_Domain itself, so both value and display are the numeric
        ' code.
        GrdinfoHokm.RootTable.Columns("CodePardakht").ValueList.PopulateValueList(DsCodePardakht, "Id_Domain", "Id_Domain")

        Dim _TypeGovahiBedehiKosor As New ClsDomain(_Enum._TypeGovahiBedehiKosor, False)
        GrdInfo.RootTable.Columns("Type").ValueList.PopulateValueList(_TypeGovahiBedehiKosor.DefaultView, "Id_Domain", "Name_Domain")


        ' Simple mode unlocks the header fields and the pay grid for manual entry. Yellow
        ' backgrounds mark editable inputs, and new grid rows are shown in aqua.
        If _BedehiKosor_Simple = True Then
            NumGoroh.Enabled = True
            NumGoroh.ReadOnly = False
            TxtSodorHokm.Enabled = True
            TxtSodorHokm.ReadOnly = False
            TxtSnHokm.Enabled = True
            TxtSnHokm.ReadOnly = False
            TxtSnHokm.BackColor = Color.LightYellow
            TxtSodorHokm.BackColor = Color.LightYellow
            TxtEjraHokm.BackColor = Color.LightYellow
            CmbMadrak.BackColor = Color.LightYellow
            GrdinfoHokm.BackColor = Color.LightYellow
            NumGoroh.BackColor = Color.LightYellow
            CmbMadrak.Enabled = True
            CmbMadrak.ReadOnly = False
            TxtReshteMadrak.Enabled = True
            TxtReshteMadrak.ReadOnly = False

            GrdinfoHokm.RootTable.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
            GrdinfoHokm.RootTable.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.True
            GrdinfoHokm.RootTable.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True

            GrdinfoHokm.RootTable.NewRowFormatStyle.BackColor = Color.Aqua
            ' The button caption changes to say that it recalculates the order amounts.
            BtnHesab.Text = "محاسبه مجدد مبالغ حكم"

            Select Case _Var_TypeGhanon
                Case _TypeGhanon.Before70


                    numPaye.ReadOnly = False
                    numPaye.Enabled = True

                Case _TypeGhanon.Hamahang

                    TxtPost.Enabled = True
                    TxtPost.ReadOnly = False
                    CmbReshtehShoghli.Enabled = True
                    CmbReshtehShoghli.ReadOnly = False
                    CmbRasteh.Enabled = True
                    CmbRasteh.ReadOnly = False
                    CmbMaghta.Enabled = True
                    CmbMaghta.ReadOnly = False
                    ' Rotbe becomes editable only for years after 1382, and Taahol only for
                    ' exactly 1381. CDbl throws if the first four characters are not numeric.
                    If CDbl(TxtEjraHokm.Text.Substring(0, 4)) > 1382 Then
                        CmbRotbe.Enabled = True
                        CmbRotbe.ReadOnly = False
                    End If

                    If CDbl(TxtEjraHokm.Text.Substring(0, 4)) = 1381 Then
                        CmbTaahol.Enabled = True
                        CmbTaahol.ReadOnly = False
                    End If
                    ' This law type clears numPaye and caps the group at 20, while Khadamat below
                    ' caps it at 16.
                    numPaye.Value = 0
                    NumGoroh.Maximum = 20

                ' This law type and HeysetGhazayi unlock nothing beyond the common fields above.
                Case _TypeGhanon.Bazneshastegi
                Case _TypeGhanon.Khadamat

                    NumGoroh.Maximum = 16

                    TxtPost.Enabled = True
                    TxtPost.ReadOnly = False
                    CmbReshtehShoghli.Enabled = True
                    CmbReshtehShoghli.ReadOnly = False
                    CmbRasteh.Enabled = True
                    CmbRasteh.ReadOnly = False
                    CmbMaghta.Enabled = True
                    CmbMaghta.ReadOnly = False

                    If CDbl(TxtEjraHokm.Text.Substring(0, 4)) > 1382 Then
                        CmbRotbe.Enabled = True
                        CmbRotbe.ReadOnly = False
                    End If

                    If CDbl(TxtEjraHokm.Text.Substring(0, 4)) = 1381 Then
                        CmbTaahol.Enabled = True
                        CmbTaahol.ReadOnly = False
                    End If

                    numPaye.Value = 0

                    ' And binds tighter than Or, so the test is year > 1394, or year = 1394 with
                    ' month > 6. For example, 1394 with month 07 unlocks the combo, but 1394 with
                    ' month 06 does not.
                    If CDbl(TxtEjraHokm.Text.Substring(0, 4)) > 1394 Or CDbl(TxtEjraHokm.Text.Substring(0, 4)) = 1394 And CDbl(TxtEjraHokm.Text.Substring(5, 2)) > 6 Then
                        CmbRotbeHerfei.Enabled = True
                        CmbRotbeHerfei.ReadOnly = False

                        ' CmbRotbeHerfei is bound here, only when the year test passes and only
                        ' for Khadamat, not for the raw values 4 to 6 that _Calc_Hokm also
                        ' handles.
                        Dim __RotbeHerfei As New ClsDomain(_Enum._RotbeHerfei, False)
                        CmbRotbeHerfei.DataSource = __RotbeHerfei
                        CmbRotbeHerfei.ValueMember = "Id_Domain"
                        CmbRotbeHerfei.DisplayMember = "Name_Domain"
                    End If

                Case _TypeGhanon.HeysetGhazayi
            End Select
        End If

    End Sub

End Class
