' Prepares the reward-and-leave form for display and builds the empty table that holds its
' calculated amounts. _Intiallize binds the lookup lists and then sets the form up for the current
' _Form_State: read-only view, confirmation, or editing. _CreateTablePadashZakhireMorkhasi reads
' the summed years, months, days and hours, and the coefficients, from form fields and controls at
' the moment it runs. It writes them into the default captions and values of the columns. Those
' fields and controls must already be filled before it is called. Defaults are fixed when the
' table is built, so later edits to the controls do not change them.
Imports Janus.Windows.GridEX

Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

#Region "Variable"

    'CalcPadash

    'ZakhireMorkhasi

#End Region

    ''' <summary>
    ''' _Form_State, _Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi and _Nserial_Prs must be set
    ''' before this runs, because the first two branches load records by those serials.
    ''' </summary>
    Sub _Intiallize()
        SpltHeaderHokm.Panel2.AutoScroll = True
        ' The payment-description column stores Id_Domain but shows Name_Domain from the
        ' payment-code domain list; without this value list the grid would show bare ids.
        GrdInfo_Hokm.RootTable.Columns("SharhePardakht_TbItemHokmPadashPaianKhedmatVaZakhireMorkhasi").ValueList.PopulateValueList(New ClsDomain(ClsGlobal._Enum.CodePardakht, False).DefaultView, "Id_Domain", "Name_Domain")

        GrdInfoCalcPadash.RootTable.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.False

        ' The bank combo is bound to the bank domain list the same way: it stores Id_Domain and
        ' shows Name_Domain.
        CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.DataSource = New ClsDomain(ClsGlobal._Enum._Bank, False)
        CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.ValueMember = "Id_Domain"
        CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.DisplayMember = "Name_Domain"

        ' _None is a read-only view, _OK is a confirmation view whose controls are loaded and then
        ' locked, and any other state is editing, where the reward tab is hidden and the work
        ' starts on the service-years tab.
        Select Case _Form_State
            Case ClsGlobal._state._None
                BtnNext.Visible = False
                BtnBefore.Text = "بستن فرم"
                ' In view mode the command manager is emptied, so no toolbar commands stay
                ' available; the _OK branch empties the context menu CntMnu instead.
                CmdMng.Commands.Clear()

                TbpPadashPaianKhedmat.Selected = True
                TbpSanavat.TabVisible = True
                TxtSn.Visible = True
                LblSn.Visible = True
                TxtDt.Visible = True
                LblDt.Visible = True
                TxtSn.ReadOnly = True
                TxtDt.ReadOnly = True
                ' Service history is loaded before the ruling rows, both for the same header
                ' serial; the ruling load also takes the person serial.
                _LoadData_Savabegh(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, False)
                _LoadData_Hokm(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, _Nserial_Prs)
            Case ClsGlobal._state._OK
                BtnNext.Text = "تاييد"
                CntMnu.Commands.Clear()

                BtnBefore.Text = "انصراف"
                TbpPadashPaianKhedmat.Selected = True
                TbpSanavat.TabVisible = True


                _LoadData_Savabegh(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, False)
                _LoadData_Hokm(_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, _Nserial_Prs)

                ' Controls are disabled only after loading, so loaded values stay visible but
                ' cannot be changed; only direct children of each tab page are disabled, not
                ' controls nested deeper.
                Dim ctrl As Control
                For Each ctrl In TbpPadashPaianKhedmat.Controls
                    ctrl.Enabled = False
                Next
                For Each ctrl In TbpSanavat.Controls
                    ctrl.Enabled = False
                Next
                TxtSn.Visible = True
                LblSn.Visible = True
                TxtDt.Visible = True
                LblDt.Visible = True
            Case Else
                ' In edit mode the law and options column sets of the ruling grid are hidden as
                ' well as the reward tab.
                GrdInfo_Hokm.RootTable.ColumnSets("ClsIsGhanon").Visible = False
                GrdInfo_Hokm.RootTable.ColumnSets("ClsIsOptions").Visible = False
                TbpPadashPaianKhedmat.TabVisible = False
                TbpSanavat.Selected = True
                BtnBefore.Visible = False
                ' This button takes the Janus UI InheritableBoolean, not a plain Boolean.
                BtnReceiveHokm1.Visible = Janus.Windows.UI.InheritableBoolean.False
                BtnReload1.Text = "دریافت مجدد سوابق خدمت از آخرین فرم دو 580"
        End Select
    End Sub

    ''' <summary>
    ''' Returns a "CalcPadash" table with columns but no rows; rows made with NewRow pick up these
    ''' defaults. Reward and leave amounts each come in law, options and user variants, and most
    ''' have a "_Raw" twin. Raw captions use the Misarel sums, while the non-raw ones use the Final
    ''' numeric controls.
    ''' </summary>
    Function _CreateTablePadashZakhireMorkhasi() As DataTable
        Dim tbl As New DataTable("CalcPadash")

        ' Columns are added by name only, so each is a String column; numeric defaults such as 0
        ' are kept as text.
        tbl.Columns.Add(_Name)
        tbl.Columns(_Name).DefaultValue = "مبلغ پاداش بر حسب سنوات خام مورد تایید کارگزین"
        tbl.Columns.Add(_Type_Calc_PadashPaianKhedmat)

        tbl.Columns.Add(_Fi_Padash_By_Zarib_Ghanon)
        tbl.Columns(_Fi_Padash_By_Zarib_Ghanon).DefaultValue = 0
        tbl.Columns.Add(_Name_Fi_Padash_Ghanon)
        ' At 30 years or more the year count is used as is. Below 30, any leftover month or day
        ' adds one year: 12 years 3 months gives 13, 12 years 0 months 0 days stays 12, and 31
        ' years 5 months stays 31.
        If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi >= 30 Then
            tbl.Columns(_Name_Fi_Padash_Ghanon).DefaultValue = "مبلغ پاداش طبق بندهای حکم در پیش فرض بر حسب " & CStr(SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi) & " سال با ضریب 1 "
        ElseIf SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi < 30 Then
            tbl.Columns(_Name_Fi_Padash_Ghanon).DefaultValue = "مبلغ پاداش طبق بندهای حکم در پیش فرض بر حسب " & CStr(IIf(SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Or SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0, 1, 0) + SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi) & " سال با ضریب 1 "
        End If

        Dim SumOkYear As String
        SumOkYear = String.Empty
        ' Each phrase skips zero parts and joins the rest with " و ". For example, 5 years, 0
        ' months and 10 days gives "5 سال و 10 روز". When all parts are zero the phrase is empty
        ' and the caption ends after "بر حسب ".
        Dim SumOkYear_Raw As String = String.Empty
        If SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
            SumOkYear_Raw &= CStr(SumYearOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi) & " سال"
        End If
        If SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
            SumOkYear_Raw &= IIf(SumOkYear_Raw <> String.Empty, " و ", String.Empty)
            SumOkYear_Raw &= CStr(SumMonthOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi) & " ماه"
        End If
        If SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi <> 0 Then
            SumOkYear_Raw &= IIf(SumOkYear_Raw <> String.Empty, " و ", String.Empty)
            SumOkYear_Raw &= CStr(SumDayOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi) & " روز"
        End If

        '------
        If NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
            SumOkYear &= CStr(NumSumYear_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " سال"
        End If
        If NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
            SumOkYear &= IIf(SumOkYear <> String.Empty, " و ", String.Empty)
            SumOkYear &= CStr(NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " ماه"
        End If
        If NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
            SumOkYear &= IIf(SumOkYear <> String.Empty, " و ", String.Empty)
            SumOkYear &= CStr(NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " روز"
        End If

        tbl.Columns.Add(_Fi_Padash_By_Zarib_Options)
        tbl.Columns(_Fi_Padash_By_Zarib_Options).DefaultValue = (0)
        tbl.Columns.Add(_Fi_Padash_By_Zarib_Options_Raw)
        tbl.Columns(_Fi_Padash_By_Zarib_Options_Raw).DefaultValue = (0)
        tbl.Columns.Add(_Name_Fi_Padash_Options)
        ' Options captions append the options-coefficient text box as typed, while user captions
        ' use the Misarel coefficient text box.
        tbl.Columns(_Name_Fi_Padash_Options).DefaultValue = "مبلغ پاداش طبق بندهای حکم انتخاب شده در تنظیمات نرم افزار بر حسب " & SumOkYear & " با ضریب " & TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text
        tbl.Columns.Add(_Name_Fi_Padash_Options_Raw)
        tbl.Columns(_Name_Fi_Padash_Options_Raw).DefaultValue = "مبلغ پاداش طبق بندهای حکم انتخاب شده در تنظیمات نرم افزار بر حسب " & SumOkYear_Raw & " با ضریب " & TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text

        tbl.Columns.Add(_Fi_Padash_By_Zarib_User)
        tbl.Columns(_Fi_Padash_By_Zarib_User).DefaultValue = 0
        tbl.Columns.Add(_Fi_Padash_By_Zarib_User_Raw)
        tbl.Columns(_Fi_Padash_By_Zarib_User_Raw).DefaultValue = 0

        tbl.Columns.Add(_Name_Fi_Padash_User)
        tbl.Columns(_Name_Fi_Padash_User).DefaultValue = "مبلغ پاداش طبق بندهای حکم انتخاب شده کاربر بر حسب " & SumOkYear & " با ضریب " & TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text
        tbl.Columns.Add(_Name_Fi_Padash_User_Raw)
        tbl.Columns(_Name_Fi_Padash_User_Raw).DefaultValue = "مبلغ پاداش طبق بندهای حکم انتخاب شده کاربر بر حسب " & SumOkYear_Raw & " با ضریب " & TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text

        '------Sum All Type
        tbl.Columns.Add(_Fi_Padash_By_Zarib_All)
        tbl.Columns(_Fi_Padash_By_Zarib_All).DefaultValue = 0

        tbl.Columns.Add(_Fi_Padash_By_Zarib_All_Raw)
        tbl.Columns(_Fi_Padash_By_Zarib_All_Raw).DefaultValue = 0

        tbl.Columns.Add(_Name_Fi_Padash_All)
        ' The all-items captions also use the options coefficient, not the user one.
        tbl.Columns(_Name_Fi_Padash_All).DefaultValue = "مبلغ پاداش طبق همه بندهای حکم بر حسب " & SumOkYear & " با ضریب " & TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text
        tbl.Columns.Add(_Name_Fi_Padash_All_Raw)
        tbl.Columns(_Name_Fi_Padash_All_Raw).DefaultValue = "مبلغ پاداش طبق همه بندهای حکم بر حسب " & SumOkYear_Raw & " با ضریب " & TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text

        'Ghanon
        tbl.Columns.Add(_Zarib_Padash_Ghanon)
        ' Coefficient columns take the numeric Value of each control, unlike the captions, which
        ' embed the control's Text.
        tbl.Columns(_Zarib_Padash_Ghanon).DefaultValue = TxtZarib_By_Ghavanin_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value

        'Options
        tbl.Columns.Add(_Zarib_Padash_Options)
        tbl.Columns(_Zarib_Padash_Options).DefaultValue = TxtZarib_By_OptionsSoftware_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value

        'User
        tbl.Columns.Add(_Zarib_Padash_User)
        tbl.Columns(_Zarib_Padash_User).DefaultValue = TxtZarib_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value

        Dim SumOkDay As String
        SumOkDay = String.Empty
        ' The leave phrases follow the same pattern with days and hours. The raw phrase comes from
        ' the Misarel leave sums and the final phrase from the Final leave controls.
        Dim Sumokday_Raw As String = String.Empty
        If NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
            Sumokday_Raw &= CStr(NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " روز"
        End If

        If NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
            Sumokday_Raw &= IIf(Sumokday_Raw <> String.Empty, " و ", String.Empty)
            Sumokday_Raw &= CStr(NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " ساعت"
        End If

        '----Final
        If NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
            SumOkDay &= CStr(NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " روز"
        End If

        If NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0 Then
            SumOkDay &= IIf(SumOkDay <> String.Empty, " و ", String.Empty)
            SumOkDay &= CStr(NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " ساعت"
        End If


        tbl.Columns.Add(_Fi_ZakhireMorkhasi_Ghanon)
        tbl.Columns(_Fi_ZakhireMorkhasi_Ghanon).DefaultValue = 0
        tbl.Columns.Add(_Name_Fi_ZakhireMorkhasi_Ghanon)
        ' The default-law leave caption counts whole days and adds one when any hours remain: 20
        ' days and 3 hours gives 21, while 20 days and 0 hours stays 20.
        tbl.Columns(_Name_Fi_ZakhireMorkhasi_Ghanon).DefaultValue = "مبلغ مرخصی ذخیره طبق بندهای حکم در پیش فرض بر حسب " & CStr(IIf(NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value <> 0, 1, 0) + NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value) & " روز"

        tbl.Columns.Add(_Fi_ZakhireMorkhasi_Options)
        tbl.Columns(_Fi_ZakhireMorkhasi_Options).DefaultValue = 0
        tbl.Columns.Add(_Fi_ZakhireMorkhasi_Options_Raw)
        tbl.Columns(_Fi_ZakhireMorkhasi_Options_Raw).DefaultValue = 0
        tbl.Columns.Add(_Name_Fi_ZakhireMorkhasi_Options)
        ' Unlike the reward captions, the leave options and user captions add no coefficient text.
        tbl.Columns(_Name_Fi_ZakhireMorkhasi_Options).DefaultValue = "مبلغ مرخصی ذخیره طبق بندهای حکم انتخاب شده در تنظیمات نرم افزار بر حسب " & SumOkDay
        tbl.Columns.Add(_Name_Fi_ZakhireMorkhasi_Options_Raw)
        tbl.Columns(_Name_Fi_ZakhireMorkhasi_Options_Raw).DefaultValue = "مبلغ مرخصی ذخیره طبق بندهای حکم انتخاب شده در تنظیمات نرم افزار بر حسب " & Sumokday_Raw

        tbl.Columns.Add(_Fi_ZakhireMorkhasi_User)
        tbl.Columns(_Fi_ZakhireMorkhasi_User).DefaultValue = 0
        tbl.Columns.Add(_Fi_ZakhireMorkhasi_User_Raw)
        tbl.Columns(_Fi_ZakhireMorkhasi_User_Raw).DefaultValue = 0

        tbl.Columns.Add(_Name_Fi_ZakhireMorkhasi_User)
        tbl.Columns(_Name_Fi_ZakhireMorkhasi_User).DefaultValue = "مبلغ مرخصی ذخیره طبق بندهای حکم انتخاب شده کاربر بر حسب " & SumOkDay
        tbl.Columns.Add(_Name_Fi_ZakhireMorkhasi_User_Raw)
        tbl.Columns(_Name_Fi_ZakhireMorkhasi_User_Raw).DefaultValue = "مبلغ مرخصی ذخیره طبق بندهای حکم انتخاب شده کاربر بر حسب " & Sumokday_Raw

        ' The table is returned empty; the caller fills the amount columns.
        Return tbl
    End Function
End Class
