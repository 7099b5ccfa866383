' Drives one step of an automated, level-by-level filling of a web form in the embedded browser
' WbrMain, choosing its work from _Current_Level and leaving the next step to the clicks and
' postbacks it triggers on the page. Each table level, from _Info_Hokm through _Info_Vares, cuts
' its grid's markup out of the page text and passes it to _Fill_TableHoghogh. It then checks rows
' with _Compare_Contian_Page_Load and either deletes a row, moves on to the next section, or sets
' _FormState and calls _Register_Level to insert, edit or delete. Progress survives between calls
' in the per-level _Last_index_Insert_ counters, in _FormState and in the click flags, so each
' call resumes where the previous page left off. Retry counters scale TmrMain.Interval, and the
' dispatcher runs only when a document is loaded, the timer is stopped and _Cancel is clear. The
' final stages mark the TbH580 record as registered through ClsTbH580Access and then either close
' the form or click BtnLevel.
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    Private Sub _Change_Level()

        ' Both browser progress fields are cleared on every entry, before any level is examined,
        ' so no value from an earlier page carries into this pass, even when the guard below
        ' fails.
        _wbr_Max_Proccess = 0
        _wbr_Proccess = 0

        ' The dispatcher needs a loaded document, a stopped TmrMain and no pending cancel. Several
        ' branches start the timer, and that makes TmrMain.Enabled true, so this guard blocks the
        ' next dispatch until the timer is stopped again. Any other combination falls to the
        ' ElseIf chain at the end, which reports the browser state instead of doing level work.
        If (Not IsNothing(WbrMain.Document)) And Not TmrMain.Enabled And Not _Cancel Then
            ' The title is lowercased before the _FixFarsi_For_Calrorio call, and the literal is
            ' lowercased too, so the letter case of the page title does not affect the match.
            Dim Title As String = WbrMain.Document.Title.ToLower
            ' On the certificate-error page, script errors are left visible and no level work is
            ' done. Every other title suppresses script errors and goes on to the level dispatcher
            ' below.
            If ClsGlobal._FixFarsi_For_Calrorio(Title).Trim = "Certificate Error: Navigation Blocked".ToLower Then
                WbrMain.ScriptErrorsSuppressed = False
            Else
                WbrMain.ScriptErrorsSuppressed = True

                ' str_Web holds the postback argument that the delete branches send. It starts
                ' empty and is set only just before a __doPostBack call.
                Dim str_Web As String

                str_Web = ""
                Dim Index As Integer

                ' Holds the result of the latest _Compare_Contian_Page_Load call. The row scans
                ' below both read it in their loop conditions and refresh it inside the loops, so
                ' its value after a loop tells whether the loop stopped on a mismatch.
                Dim _isTrue_Page_Load As Boolean = True

                ' Str_Display receives the lowercased page text cut down to one grid's table, and
                ' it is what each table level passes to _Fill_TableHoghogh.
                Dim Str_Display As String

                ' The levels are tested in order and exactly one branch runs per call. The _Sign
                ' level hands control straight to _Register_Level, with no page inspection here.
                If _Current_Level = _Level._Sign Then
                    _Register_Level()
                ElseIf _Current_Level = _Level._SetCode And TbpCalrorio.TabVisible Then
                    TmrMain.Interval = (_Counter_SetCode + 1) * 2000
                    _Register_Level()
                ElseIf _Current_Level = _Level._Info_Hoviiati And Not IsNothing(WbrMain.Document.GetElementById("btnGotoMainInfo")) Then
                    ' Zeroing _Counter_SetCode here means that a later return to the code level
                    ' starts again from the two-second base interval.
                    _Counter_SetCode = 0
                    ' _Disable_AllItem_TbpCalrorio runs first and then only this level's label,
                    ' bar and link are enabled, so the enabled controls mark the level being
                    ' worked on. Every later level repeats this pairing.
                    _Disable_AllItem_TbpCalrorio()
                    LblInfoHoviati.Enabled = True
                    PrgInfoHoviati.Enabled = True
                    LnkInfoHoviati.Enabled = True
                    LblInfoHoviati.Text = "در حال بارگزاری اطلاعات هویتی"
                    PrgInfoHoviati.Value = 0
                    ' _Msg_Wait and _Proccess_Wait copy the label text and bar value after each
                    ' change, so they always hold the status shown last for this level.
                    _Msg_Wait = LblInfoHoviati.Text
                    _Proccess_Wait = PrgInfoHoviati.Value

                    If _Automat Then
                        ' In automatic mode the page is checked with the Boolean overload of
                        ' _Compare_Contian_Page_Load. On success the section shows 100 and its
                        ' controls are switched off again. On failure _Register_Level is called
                        ' first, and only after that are the failure text and a zero bar shown.
                        _isTrue_Page_Load = _Compare_Contian_Page_Load(False)

                        If _isTrue_Page_Load Then
                            LblInfoHoviati.Text = "بارگزاری اطلاعات هویتی با موفقیت انجام شد."
                            PrgInfoHoviati.Value = 100
                            _Msg_Wait = LblInfoHoviati.Text
                            _Proccess_Wait = PrgInfoHoviati.Value
                            LblInfoHoviati.Enabled = False
                            PrgInfoHoviati.Enabled = False
                            LnkInfoHoviati.Enabled = False

                        Else
                            _Register_Level()
                            LblInfoHoviati.Text = "بارگزاری اطلاعات هویتی با مشکل مواجه شد"
                            PrgInfoHoviati.Value = 0
                            _Msg_Wait = LblInfoHoviati.Text
                            _Proccess_Wait = PrgInfoHoviati.Value

                        End If

                    End If

                    ' The btnGotoMainInfo click waits (_Counter_Info_Hoviiati + 1) * 2000 ms, for
                    ' example 4000 ms after one counted attempt. The click is made only when the
                    ' page has no BulletedListErrors element, so a page that reports errors is not
                    ' left.
                    If Not IsNothing(WbrMain.Document.GetElementById("btnGotoMainInfo")) Then
                        TmrMain.Interval = (_Counter_Info_Hoviiati + 1) * 2000
                        If IsNothing(WbrMain.Document.GetElementById("BulletedListErrors")) Then
                            WbrMain.Document.GetElementById("btnGotoMainInfo").InvokeMember("click")
                            ' Only _Current_Level_by_Proccess is set to _Info_Main here.
                            ' _Current_Level keeps its value, so whatever reads the former decides
                            ' when the main-info level actually begins.
                            _Current_Level_by_Proccess = _Level._Info_Main

                        End If
                    End If

                    ' The timer is started even when nothing was clicked. _Cancel is cleared so
                    ' that the cancel test in the guard at the top does not stop later passes.
                    TmrMain.Start()
                    _Cancel = False


                ElseIf _Current_Level = _Level._Info_Main Then
                    ' Entering the main-info level zeroes the two earlier retry counters.
                    ' _Register_Level is called before the automatic check, whatever that check
                    ' later finds.
                    _Counter_SetCode = 0
                    _Counter_Info_Hoviiati = 0
                    _Disable_AllItem_TbpCalrorio()
                    LblInfoMain.Enabled = True
                    PrgInfoMain.Enabled = True
                    LnkInfoMain.Enabled = True
                    LblInfoMain.Text = "در حال بارگزاری اطلاعات اصلی"
                    PrgInfoMain.Value = 0
                    _Msg_Wait = LblInfoMain.Text
                    _Proccess_Wait = PrgInfoMain.Value
                    _Register_Level()

                    If _Automat Then
                        ' Here _Compare_Contian_Page_Load is called without an argument. Unlike
                        ' the identity level, a failed check only changes the text and the bar and
                        ' does not call _Register_Level again.
                        _isTrue_Page_Load = _Compare_Contian_Page_Load()

                        If _isTrue_Page_Load Then
                            LblInfoMain.Text = "بارگزاری اطلاعات اصلی با موفقیت انجام شد."
                            PrgInfoMain.Value = 100
                            _Msg_Wait = LblInfoMain.Text
                            _Proccess_Wait = PrgInfoMain.Value
                            LblInfoMain.Enabled = False
                            PrgInfoMain.Enabled = False
                            LnkInfoMain.Enabled = False
                        Else
                            LblInfoMain.Text = "بارگزاری اطلاعات اصلی با مشکل مواجه شد"
                            PrgInfoMain.Value = 0
                            _Msg_Wait = LblInfoMain.Text
                            _Proccess_Wait = PrgInfoMain.Value

                        End If
                    End If

                    ' _Count_MainInfoPrs tracks the steps within this level. At 0 it is raised to
                    ' 1 and btnGotoLevel2 is clicked. At 1 or 2 the step number is shown and
                    ' btnGotoLevel2 is clicked without changing the count. From 3 upward the count
                    ' is raised and btn2SalAkhar is clicked instead.
                    If _Count_MainInfoPrs <> 0 Then
                        If _Count_MainInfoPrs < 3 Then
                            LblInfoMain.Text = "مرحله " & _Count_MainInfoPrs & " ثبت اطلاعات اصلی در سایت صندوق بازنشستگی "
                            ' The bar moves half way per step: step 1 gives (1 / 2) * 100 = 50 and
                            ' step 2 gives 100. VB's / operator divides as Double, so 1 / 2 is 0.5
                            ' and not 0.
                            PrgInfoMain.Value = (_Count_MainInfoPrs / 2) * 100
                            _Msg_Wait = LblInfoMain.Text
                            _Proccess_Wait = PrgInfoMain.Value
                            ' A closed form is disposed and cannot be shown again, so a new
                            ' FrmWait replaces it before its label and bar are written. The same
                            ' check comes before every later write to objFrmWait.
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = LblInfoMain.Text
                            objFrmWait.PgbMain.Value = PrgInfoMain.Value
                            If Not IsNothing(WbrMain.Document.GetElementById("btnGotoLevel2")) Then
                                ' The interval is taken from _Counter_Info_Main, which is 2000 ms
                                ' when no earlier attempt was counted, and it is set before the
                                ' click so that the wait covers the page the click loads.
                                TmrMain.Interval = (_Counter_Info_Main + 1) * 2000
                                WbrMain.Document.GetElementById("btnGotoLevel2").InvokeMember("click")
                            End If
                        Else


                            ' Counts of 3 or more keep rising on each pass, and every pass clicks
                            ' btn2SalAkhar when it exists. The < 3 branch above is therefore not
                            ' reached again at this level.
                            _Count_MainInfoPrs += 1

                            If Not IsNothing(WbrMain.Document.GetElementById("btn2SalAkhar")) Then
                                TmrMain.Interval = (_Counter_Info_Main + 1) * 2000
                                WbrMain.Document.GetElementById("btn2SalAkhar").InvokeMember("click")
                            End If

                        End If
                    Else

                        ' The first pass at this level moves the count from 0 to 1 before
                        ' clicking, so the next pass takes the step-display branch above.
                        _Count_MainInfoPrs += 1

                        If Not IsNothing(WbrMain.Document.GetElementById("btnGotoLevel2")) Then
                            TmrMain.Interval = (_Counter_Info_Main + 1) * 2000
                            WbrMain.Document.GetElementById("btnGotoLevel2").InvokeMember("click")
                        End If
                    End If

                ElseIf _Current_Level = _Level._Info_Hokm Then
                    ' All eight retry counters are zeroed on entering the _Info_Hokm level. This
                    ' makes the intervals below start at their base, so the first delete postback
                    ' waits (0 + 1) * 5000 = 5000 ms.
                    _Counter_SetCode = 0
                    _Counter_Info_Hoviiati = 0
                    _Counter_Info_Main = 0
                    _Counter_Register = 0
                    _Counter_HyperLink = 0
                    _Counter_Insert = 0
                    _Counter_Edit = 0
                    _Counter_Delete = 0

                    _Disable_AllItem_TbpCalrorio()
                    LblHokm.Enabled = True
                    LnkHokm.Enabled = True
                    PrgHokm.Enabled = True
                    ' InStr returns a 1-based position, or 0 when the text is absent. The page
                    ' text and the searched id="..." are both lowercased, so the configured id
                    ' _str_Web_Hokm matches whatever its case. If it is not found, the unquoted
                    ' id=GridView2Salakhar is tried, and when neither is present nothing more
                    ' happens at this level.
                    Index = InStr(WbrMain.DocumentText.ToLower, ("id=" & Chr(34) & _str_Web_Hokm & Chr(34)).ToLower)
                    If Index = 0 Then
                        Index = InStr(WbrMain.DocumentText.ToLower, "id=GridView2Salakhar".ToLower)
                    End If
                    If Index > 0 Then

                        ' Substring turns the 1-based match into a zero-based start with Index - 1
                        ' and keeps everything from the match to the end. A match at position 101
                        ' in a 1000-character page starts at offset 100 and takes 1000 - 101 + 1 =
                        ' 900 characters.
                        Str_Display = WbrMain.DocumentText.ToLower.Substring(Index - 1, WbrMain.DocumentText.Length - Index + 1).ToLower
                        ' The closing tag is searched in lowercase because Str_Display was
                        ' lowercased. Only the first </table> after the grid's id counts, so
                        ' nested tables inside the grid would end the cut early.
                        Dim Index_End As Integer = InStr(Str_Display, "</TABLE>".ToLower)
                        ' Everything after the first </table> is removed. If the tag's 1-based
                        ' position is 15 in a 40-character string, Remove starts at 15 + 8 - 1 =
                        ' 22, just past the tag, and drops 40 - 15 - 8 + 1 = 18 characters. When
                        ' no tag follows, InStr gives 0 and only the first 7 characters are kept.
                        Str_Display = Str_Display.Remove(Index_End + "</TABLE>".Length - 1, Str_Display.Length - Index_End - "</TABLE>".Length + 1)

                        ' _Fill_TableHoghogh receives only the grid's markup. The counts of
                        ' objClsHokm_CalrorioView and of the filtered view are read after it
                        ' returns.
                        _Fill_TableHoghogh(Str_Display)

                        Dim dv_Show As New DataView
                        ' CType returns the DataView that grdinfo is bound to, not a copy, so the
                        ' RowFilter set next also changes what the grid displays. The New DataView
                        ' created on the line above is simply replaced.
                        dv_Show = CType(grdinfo.DataSource, DataView)
                        ' The filter keeps rows with a null Show, plus rows matching a Show
                        ' condition that depends on _CurrentMantaghe. For values other than the
                        ' three named ones, the condition is the literal 1 followed by
                        ' _CurrentMantaghe as text, so a value converting to 7 gives Show = 17.
                        ' For those three it is Show > 1000. RowFilter gives AND priority over OR,
                        ' so Shoghl<>0 applies only to the second alternative.
                        dv_Show.RowFilter = "Show is null " & IIf(_CurrentMantaghe <> ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi And _CurrentMantaghe <> _Manategh._Setad_MadaresGhir And _CurrentMantaghe <> ClsGlobal._Manategh._Test, " or Show = 1" & _CurrentMantaghe, " or Show > 1000") & " and " & "Shoghl" & "<>0"


                        ' Four outcomes follow. Rows in objClsHokm_CalrorioView with an empty view
                        ' start deletion. Both empty finishes the level, and a counter above the
                        ' view's count also finishes it. A counter below the count runs the row
                        ' scan. A counter equal to a non-zero count matches none of these tests
                        ' and leaves the page as it is.
                        If objClsHokm_CalrorioView.Rows.Count <> 0 And dv_Show.Count = 0 Then

                            ' The first delete pass stores the starting row count in
                            ' _Last_index_Insert_Hokm. Later passes keep that value because it is
                            ' no longer 0, so the row number and the bar come from how many rows
                            ' are gone. With 4 rows at the start, the first pass shows row 4 - 4 +
                            ' 1 = 1 and 25, and with 3 rows left it shows row 2 and 50.
                            If _Last_index_Insert_Hokm = 0 Then _Last_index_Insert_Hokm = objClsHokm_CalrorioView.Rows.Count

                            LblHokm.Text = "در حال حذف حکم ثبت شده ردیف " & _Last_index_Insert_Hokm - objClsHokm_CalrorioView.Rows.Count + 1 & " بر روی سایت"
                            PrgHokm.Value = ((_Last_index_Insert_Hokm - objClsHokm_CalrorioView.Rows.Count + 1) / _Last_index_Insert_Hokm) * 100
                            _Msg_Wait = LblHokm.Text
                            _Proccess_Wait = PrgHokm.Value
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = LblHokm.Text
                            objFrmWait.PgbMain.Value = PrgHokm.Value
                            ' The delete argument always names index 0, so each pass targets
                            ' whichever row is first in the grid. The shrinking count of
                            ' objClsHokm_CalrorioView on later passes is what moves the row number
                            ' and the bar.
                            str_Web = "btnDelete$0"

                            ' Deletes wait 5000 ms per attempt, longer than the 2000 ms base that
                            ' the click steps use.
                            TmrMain.Interval = (_Counter_Delete + 1) * 5000

                            ' The __doPostBack page function is called with the grid id and the
                            ' command argument, so the form posts back as if the grid's own delete
                            ' control had been used. _FormState is set to _Delete only after the
                            ' postback has been sent.
                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Hokm, str_Web})
                            _FormState = _state._Delete

                        ElseIf objClsHokm_CalrorioView.Rows.Count = 0 And dv_Show.Count = 0 Then

                            LblHokm.Text = "بررسی اطلاعات حکم سایت صندوق بازنشستگی و فرم 580 با موفقیت انجام شد"
                            PrgHokm.Value = 100
                            _Msg_Wait = LblHokm.Text
                            _Proccess_Wait = PrgHokm.Value
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = LblHokm.Text
                            objFrmWait.PgbMain.Value = PrgHokm.Value

                            ' Without btnSavabegh on the page the level is left unchanged, and the
                            ' next call repeats this same check.
                            If Not IsNothing(WbrMain.Document.GetElementById("btnSavabegh")) Then

                                ' The level moves to _Info_S36, with _Info_Hokm kept as the
                                ' previous level, and _FormState is cleared before btnSavabegh is
                                ' clicked. The next call of this method therefore takes the
                                ' _Info_S36 branch.
                                _Current_Level = _Level._Info_S36
                                _Previous_Level = _Level._Info_Hokm
                                _FormState = _state._None

                                WbrMain.Document.GetElementById("btnSavabegh").InvokeMember("Click")

                            End If

                        ElseIf _Last_index_Insert_Hokm > dv_Show.Count Then

                            LblHokm.Text = " بارگزاری اطلاعات" & dv_Show.Count & "حکم با موفقیت انجام شد "
                            PrgHokm.Value = 100
                            _Msg_Wait = LblHokm.Text
                            _Proccess_Wait = PrgHokm.Value
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = LblHokm.Text
                            objFrmWait.PgbMain.Value = PrgHokm.Value

                            If Not IsNothing(WbrMain.Document.GetElementById("btnSavabegh")) Then

                                _Current_Level = _Level._Info_S36
                                _Previous_Level = _Level._Info_Hokm
                                _FormState = _state._None

                                WbrMain.Document.GetElementById("btnSavabegh").InvokeMember("Click")

                            End If

                        ElseIf _Last_index_Insert_Hokm < dv_Show.Count Then

                            ' Only the first pass, while the counter is still 0, resets the tab's
                            ' enabled controls. Later passes leave them as they are.
                            If _Last_index_Insert_Hokm = 0 Then
                                _Disable_AllItem_TbpCalrorio()
                                LblHokm.Enabled = True
                                LnkHokm.Enabled = True
                                PrgHokm.Enabled = True
                            End If
                            If _Automat Then
                                ' An edit started on an earlier pass finishes here. When
                                ' _Click_BtnEdit_Hokm is set, _Fill_Form and _Fix_Item_Hokm run
                                ' and then btn2Save2SalAkhar is clicked if it exists. Without that
                                ' flag, _Register_Level is called with _FormState still _Edit.
                                If _FormState = _state._Edit Then
                                    If _Click_BtnEdit_Hokm Then

                                        _Fill_Form()

                                        If Not IsNothing(WbrMain.Document.GetElementById("btn2Save2SalAkhar")) Then
                                            Call _Fix_Item_Hokm()

                                            WbrMain.Document.GetElementById("btn2Save2SalAkhar").InvokeMember("Click")
                                        End If
                                        ' The edit flag is cleared and _Click_btnOkHokm is raised,
                                        ' and _FormState returns to _None, so the following pass
                                        ' runs the row scan again instead of repeating the save.
                                        _Click_BtnEdit_Hokm = False
                                        _Click_btnOkHokm = True
                                        _FormState = _state._None
                                    Else
                                        _Register_Level()

                                    End If
                                ElseIf _FormState = _state._Delete Then


                                Else
                                    ' The scan resumes at the first row not yet confirmed.
                                    ' _Compare_Contian_Page_Load is called once before the loop
                                    ' and again inside it for the same index, and the counter
                                    ' grows only on a match, so it counts consecutive confirmed
                                    ' rows.
                                    Dim iindex As Integer = _Last_index_Insert_Hokm

                                    _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)


                                    ' The loop stops at the first mismatch or at
                                    ' grdinfo.RecordCount. iindex rises after every call, so after
                                    ' a mismatch inside the loop it sits one past the failing row.
                                    ' For example, start at 2 where row 2 matches and row 3 does
                                    ' not: the counter becomes 3, the check at 3 fails, and the
                                    ' loop leaves with iindex 4.
                                    While _isTrue_Page_Load And iindex < grdinfo.RecordCount
                                        LblHokm.Text = "در حال بارگزاری اطلاعات ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Hokm + 1) & " حکم"
                                        ' The ratio is scaled before CInt rounds it, so the bar
                                        ' shows the steps in between. Two of 5 rows gives
                                        ' CInt(0.4 * 100) = 40, and 3 of 5 gives 60.
                                        ' dv_Show.Count is at least 1 here, because this
                                        ' branch requires the counter to be below it, so there is
                                        ' no division by zero.
                                        PrgHokm.Value = CInt((_Last_index_Insert_Hokm / dv_Show.Count) * 100)
                                        _Msg_Wait = LblHokm.Text
                                        _Proccess_Wait = PrgHokm.Value
                                        If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                        objFrmWait.LblMsg.Text = LblHokm.Text
                                        objFrmWait.PgbMain.Value = PrgHokm.Value
                                        _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                        If _isTrue_Page_Load Then _Last_index_Insert_Hokm += 1

                                        iindex += 1

                                    End While

                                    ' A mismatch inside the grid decides the action. With 5 rows
                                    ' in objClsHokm_CalrorioView, a failure at index 5 leaves
                                    ' iindex 6, which is above 5 and gives _insert. A failure at
                                    ' index 2 leaves iindex 3 and goes to _Compare. If the check
                                    ' before the loop already fails, iindex stays on the failing
                                    ' index itself.
                                    If Not _isTrue_Page_Load And iindex <= grdinfo.RecordCount Then
                                        If iindex > objClsHokm_CalrorioView.Rows.Count Then

                                            _FormState = _state._insert
                                        Else

                                            ' _Compare runs first for the current counter, and
                                            ' then the rows of _Var_Table_Moddified whose
                                            ' Index_Moddified equals that counter choose the
                                            ' state.
                                            _Compare(_Last_index_Insert_Hokm)

                                            Dim dv_ShowCmp As New Data.DataView
                                            dv_ShowCmp.Table = _Var_Table_Moddified
                                            dv_ShowCmp.RowFilter = "Index_Moddified=" & _Last_index_Insert_Hokm

                                            ' No matching row gives _insert. One row gives the
                                            ' state named by its _Type_Moddified column, and more
                                            ' than one gives _Delete. A null _Type_Moddified, or a
                                            ' value that matches none of the three actions, leaves
                                            ' _FormState as it was.
                                            If dv_ShowCmp.Count = 0 Then
                                                _FormState = _state._insert
                                            ElseIf dv_ShowCmp.Count = 1 Then
                                                If Not IsDBNull(dv_ShowCmp.Item(0).Item(_Type_Moddified)) Then
                                                    If dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._insert Then
                                                        _FormState = _state._insert
                                                    ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Update Then
                                                        _FormState = _state._Edit
                                                    ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                                        _FormState = _state._Delete
                                                    End If
                                                End If
                                            Else
                                                _FormState = _state._Delete
                                            End If
                                        End If

                                        ' _Register_Level comes after every path above has set or
                                        ' kept _FormState, so it sees the state just chosen.
                                        _Register_Level()
                                    Else
                                        ' When no mismatch was found from the stored counter, the
                                        ' whole grid is checked again from index 0, so rows before
                                        ' the counter are compared as well. The counter restarts
                                        ' at 0 and again counts consecutive matches.
                                        _Last_index_Insert_Hokm = 0
                                        iindex = 0

                                        While _isTrue_Page_Load And iindex < grdinfo.RecordCount
                                            LblHokm.Text = "در حال بارگزاری اطلاعات ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Hokm + 1) & " حکم"
                                            PrgHokm.Value = CInt((_Last_index_Insert_Hokm / dv_Show.Count) * 100)
                                            _Msg_Wait = LblHokm.Text
                                            _Proccess_Wait = PrgHokm.Value
                                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                            objFrmWait.LblMsg.Text = LblHokm.Text
                                            objFrmWait.PgbMain.Value = PrgHokm.Value
                                            _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)
                                            If _isTrue_Page_Load Then _Last_index_Insert_Hokm += 1
                                            iindex += 1

                                        End While

                                        ' In the rescan a mismatch is settled by position alone,
                                        ' without _Compare: past the rows of
                                        ' objClsHokm_CalrorioView it is an insert, and otherwise
                                        ' it is an edit.
                                        If Not _isTrue_Page_Load And iindex <= grdinfo.RecordCount Then

                                            If iindex > objClsHokm_CalrorioView.Rows.Count Then
                                                _FormState = _state._insert
                                            Else
                                                _FormState = _state._Edit
                                            End If

                                            _Register_Level()
                                        ElseIf _Last_index_Insert_Hokm < objClsHokm_CalrorioView.Rows.Count Then
                                            _FormState = _state._Delete
                                            _Register_Level()

                                            iindex = 0
                                            While _isTrue_Page_Load And iindex < grdinfo.RecordCount
                                                LblHokm.Text = "در حال بارگزاری اطلاعات حکم ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Hokm + 1)
                                                ' The Double ratio is converted to the bar's Integer
                                                ' value with rounding to the nearest even number.
                                                ' One confirmed row out of 3 gives 33.33, shown as
                                                ' 33, and 1 out of 8 gives 12.5, shown as 12.
                                                PrgHokm.Value = (_Last_index_Insert_Hokm / dv_Show.Count) * 100
                                                _Msg_Wait = LblHokm.Text
                                                _Proccess_Wait = PrgHokm.Value
                                                If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                objFrmWait.LblMsg.Text = LblHokm.Text
                                                objFrmWait.PgbMain.Value = PrgHokm.Value
                                                _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)
                                                If _isTrue_Page_Load Then _Last_index_Insert_Hokm += 1
                                                iindex += 1

                                            End While
                                            If Not _isTrue_Page_Load And iindex <= grdinfo.RecordCount Then

                                                If iindex > objClsHokm_CalrorioView.Rows.Count Then
                                                    _FormState = _state._insert
                                                Else
                                                    _FormState = _state._Edit
                                                End If

                                                _Register_Level()
                                            End If
                                        Else
                                            ' With every row confirmed and no extra rows left, the
                                            ' level moves to _Info_S36 just as in the empty case,
                                            ' provided btnSavabegh exists.
                                            If Not IsNothing(WbrMain.Document.GetElementById("btnSavabegh")) Then
                                                PrgHokm.Value = CInt((_Last_index_Insert_Hokm - 1) / dv_Show.Count) * 100
                                                LblHokm.Text = "اطلاعات  " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Hokm) & "حکم با موفقیت انجام شد "
                                                _Msg_Wait = LblHokm.Text
                                                _Proccess_Wait = PrgHokm.Value
                                                If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                objFrmWait.LblMsg.Text = LblHokm.Text
                                                objFrmWait.PgbMain.Value = PrgHokm.Value

                                                _Current_Level = _Level._Info_S36
                                                _Previous_Level = _Level._Info_Hokm
                                                _FormState = _state._None
                                                WbrMain.Document.GetElementById("btnSavabegh").InvokeMember("Click")
                                            End If
                                        End If
                                    End If
                                End If
                            Else
                                ' Outside automatic mode no scan runs. Only a pending _Edit state
                                ' is passed on to _Register_Level.
                                If _FormState = _state._Edit Then
                                    _Register_Level()

                                End If

                            End If
                            ' _Cancel is cleared at the end of the row-processing branch,
                            ' whichever action was taken.
                            _Cancel = False

                        End If
                    End If

                ElseIf _Current_Level = _Level._Info_S36 Then
                    ' The _Info_S36 level repeats the _Info_Hokm pattern for grdInfoOne and
                    ' objClsTbOne, using _Last_index_Insert_One as its counter and btn37Savabegh
                    ' to move on.
                    _Counter_SetCode = 0
                    _Counter_Info_Hoviiati = 0
                    _Counter_Info_Main = 0
                    _Counter_Register = 0
                    _Counter_HyperLink = 0
                    _Counter_Insert = 0
                    _Counter_Edit = 0
                    _Counter_Delete = 0

                    _Disable_AllItem_TbpCalrorio()
                    Lbl36.Enabled = True
                    Lnk36.Enabled = True
                    Prg36.Enabled = True
                    ' The configured id _str_Web_savabegh36 is searched first, and the unquoted
                    ' id=GridView36Savabegh is the fallback. With neither present, nothing more
                    ' happens at this level.
                    Index = InStr(WbrMain.DocumentText.ToLower, ("id=" & Chr(34) & _str_Web_savabegh36 & Chr(34)).ToLower)
                    If Index = 0 Then
                        Index = InStr(WbrMain.DocumentText.ToLower, "id=GridView36Savabegh".ToLower)
                    End If
                    If Index > 0 Then

                        ' The same 1-based to zero-based cut as in the _Info_Hokm level keeps the
                        ' text from the grid's id to the end of the page.
                        Str_Display = WbrMain.DocumentText.ToLower.Substring(Index - 1, WbrMain.DocumentText.Length - Index + 1).ToLower
                        Dim Index_End As Integer = InStr(Str_Display, "</TABLE>".ToLower)
                        ' Everything after the first closing table tag is dropped, so
                        ' _Fill_TableHoghogh sees only this grid.
                        Str_Display = Str_Display.Remove(Index_End + "</TABLE>".Length - 1, Str_Display.Length - Index_End - "</TABLE>".Length + 1)

                        _Fill_TableHoghogh(Str_Display)

                        Dim dv_Show As New DataView
                        ' A new DataView is built over the grid's table, so the filters set below
                        ' do not change what grdInfoOne shows, unlike the bound view filtered in
                        ' the _Info_Hokm level.
                        dv_Show.Table = grdInfoOne.DataSource
                        ' The count taken before any filter, minus the rows whose Sharhe_TbOne
                        ' contains the word in either of two spellings that differ by one letter,
                        ' gives _record_TbOne_Without_Erfaghi. For example, 10 rows with 3 matches
                        ' give 7.
                        _record_TbOne_Without_Erfaghi = dv_Show.Count
                        dv_Show.RowFilter = "Sharhe_TbOne Like '%ارفاقی%' " & " or " & "Sharhe_TbOne Like '%ارفاقي%' "
                        _record_TbOne_Without_Erfaghi -= dv_Show.Count
                        ' This filter is the complement of the one above, so dv_Show.Count now
                        ' equals _record_TbOne_Without_Erfaghi, and the matching rows take no part
                        ' in the tests that follow.
                        dv_Show.RowFilter = "Sharhe_TbOne NOT Like '%ارفاقی%' " & " AND " & " Sharhe_TbOne NOT Like '%ارفاقي%' "


                        ' When objClsTbOne still has rows and the view is empty, rows are deleted
                        ' from index 0 as in the _Info_Hokm level. This level's delete leaves
                        ' _FormState unchanged.
                        If objClsTbOne.Rows.Count <> 0 And dv_Show.Count = 0 Then

                            ' The starting row count is stored once, and progress comes from the
                            ' rows removed. With 5 at the start and 3 left, the text names row 5 -
                            ' 3 + 1 = 3 and the bar shows (3 / 5) * 100 = 60.
                            If _Last_index_Insert_One = 0 Then _Last_index_Insert_One = objClsTbOne.Rows.Count

                            Lbl36.Text = "در حال حذف اطلاعات ردیف  " & _Last_index_Insert_One - objClsTbOne.Rows.Count + 1 & "سوابق خدمت های دولتي و غيردولتي سایت صندوق بازنشستگی"
                            Prg36.Value = ((_Last_index_Insert_One - objClsTbOne.Rows.Count + 1) / _Last_index_Insert_One) * 100
                            _Msg_Wait = Lbl36.Text
                            _Proccess_Wait = Prg36.Value
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl36.Text
                            objFrmWait.PgbMain.Value = Prg36.Value
                            str_Web = "btnDelete$0"
                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh36, str_Web})

                        ElseIf objClsTbOne.Rows.Count = 0 And dv_Show.Count = 0 Then

                            Lbl36.Text = "بررسی اطلاعات سوابق خدمت های دولتي و غيردولتي سایت صندوق بازنشستگی و فرم 580 با موفقیت انجام شد"
                            Prg36.Value = 100
                            _Msg_Wait = Lbl36.Text
                            _Proccess_Wait = Prg36.Value
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl36.Text
                            objFrmWait.PgbMain.Value = Prg36.Value

                            If Not IsNothing(WbrMain.Document.GetElementById("btn37Savabegh")) Then

                                WbrMain.Document.GetElementById("btn37Savabegh").InvokeMember("Click")
                            End If

                        ElseIf _Last_index_Insert_One > dv_Show.Count Then

                            Lbl36.Text = "بارگزاری اطلاعات " & dv_Show.Count & " ردیف سوابق خدمت های دولتي و غيردولتي فرم 580 با موفقیت انجام شد."
                            Prg36.Value = 100
                            _Msg_Wait = Lbl36.Text
                            _Proccess_Wait = Prg36.Value
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl36.Text
                            objFrmWait.PgbMain.Value = Prg36.Value

                            If Not IsNothing(WbrMain.Document.GetElementById("btn37Savabegh")) Then


                                WbrMain.Document.GetElementById("btn37Savabegh").InvokeMember("Click")
                            End If

                        Else
                            ' An empty objClsTbOne sends control to _Register_Level without any
                            ' scan. The view must have rows here, because an empty view was taken
                            ' by the earlier branches.
                            If _Last_index_Insert_One < dv_Show.Count Then
                                If objClsTbOne.Rows.Count = 0 Then

                                    _Register_Level()
                                Else
                                    If _Last_index_Insert_One = 0 Then
                                        _Disable_AllItem_TbpCalrorio()
                                        Lbl36.Enabled = True
                                        Lnk36.Enabled = True
                                        Prg36.Enabled = True
                                    End If
                                    If _Automat Then
                                        ' The edit finishes through btn36Ok. _Click_btn36Ok is
                                        ' raised afterwards, and that flag keeps the scan below
                                        ' from running while it stays set.
                                        If _FormState = _state._Edit Then
                                            If _Click_BtnEdit_36 Then

                                                _Fill_Form()
                                                If Not IsNothing(WbrMain.Document.GetElementById("btn36Ok")) Then
                                                    WbrMain.Document.GetElementById("btn36Ok").InvokeMember("Click")
                                                End If
                                                _Click_BtnEdit_36 = False
                                                _Click_btn36Ok = True
                                                _FormState = _state._None
                                            Else
                                                _Register_Level()

                                            End If
                                        ElseIf _FormState = _state._Delete Then


                                        Else

                                            ' The scan runs only while _Click_btn36Ok is clear.
                                            ' Once the btn36Ok click has been recorded, later
                                            ' passes at this level skip it.
                                            If Not _Click_btn36Ok Then
                                                Dim iindex As Integer = _Last_index_Insert_One

                                                _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                ' dv_Show36 applies the same exclusion as dv_Show,
                                                ' written as one NOT over both spellings. Its Count
                                                ' bounds the scan instead of the grid's RecordCount,
                                                ' so the excluded rows do not extend it. With 8 rows
                                                ' of which 2 are excluded, iindex runs to at most 6.
                                                Dim dv_Show36 As New Data.DataView
                                                dv_Show36.Table = grdInfoOne.DataSource
                                                dv_Show36.RowFilter = " not (Sharhe_TbOne like '%ارفاقی%' or Sharhe_TbOne like '%ارفاقي%')"

                                                While _isTrue_Page_Load And iindex < dv_Show36.Count

                                                    Lbl36.Text = "در حال بارگزاری اطلاعات سوابق خدمت های دولتي و غيردولتي ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_One + 1)
                                                    ' The bar divides confirmed rows by the filtered
                                                    ' count, so 3 of 6 gives 50.
                                                    Prg36.Value = (_Last_index_Insert_One / dv_Show.Count) * 100
                                                    _Msg_Wait = Lbl36.Text
                                                    _Proccess_Wait = Prg36.Value
                                                    If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                    objFrmWait.LblMsg.Text = Lbl36.Text
                                                    objFrmWait.PgbMain.Value = Prg36.Value

                                                    _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                    If _isTrue_Page_Load Then _Last_index_Insert_One += 1

                                                    iindex += 1

                                                End While

                                                ' Past the rows of objClsTbOne a mismatch is an
                                                ' insert. Otherwise _Compare and the
                                                ' _Var_Table_Moddified lookup for
                                                ' _Last_index_Insert_One choose insert, edit or
                                                ' delete, as in the _Info_Hokm level.
                                                If Not _isTrue_Page_Load And iindex <= dv_Show36.Count Then
                                                    If iindex > objClsTbOne.Rows.Count Then

                                                        _FormState = _state._insert
                                                    Else

                                                        _Compare(_Last_index_Insert_One)

                                                        Dim dv_ShowCmp As New Data.DataView
                                                        dv_ShowCmp.Table = _Var_Table_Moddified
                                                        dv_ShowCmp.RowFilter = "Index_Moddified=" & _Last_index_Insert_One

                                                        If dv_ShowCmp.Count = 0 Then
                                                            _FormState = _state._insert
                                                        ElseIf dv_ShowCmp.Count = 1 Then
                                                            If Not IsDBNull(dv_ShowCmp.Item(0).Item(_Type_Moddified)) Then
                                                                If dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._insert Then
                                                                    _FormState = _state._insert
                                                                ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Update Then
                                                                    _FormState = _state._Edit
                                                                ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                                                    _FormState = _state._Delete
                                                                End If
                                                            End If
                                                        Else
                                                            _FormState = _state._Delete
                                                        End If
                                                    End If
                                                    _Register_Level()
                                                Else
                                                    ' No mismatch from the stored counter starts a full
                                                    ' rescan from index 0, with the counter also reset
                                                    ' so that it counts consecutive matches from the
                                                    ' first row.
                                                    _Last_index_Insert_One = 0
                                                    iindex = 0


                                                    While _isTrue_Page_Load And iindex < dv_Show36.Count

                                                        Lbl36.Text = "در حال بارگزاری اطلاعات سوابق خدمت های دولتي و غيردولتي ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_One + 1)
                                                        Prg36.Value = (_Last_index_Insert_One / dv_Show.Count) * 100
                                                        _Msg_Wait = Lbl36.Text
                                                        _Proccess_Wait = Prg36.Value
                                                        If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                        objFrmWait.LblMsg.Text = Lbl36.Text
                                                        objFrmWait.PgbMain.Value = Prg36.Value

                                                        _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                        If _isTrue_Page_Load Then _Last_index_Insert_One += 1

                                                        iindex += 1

                                                    End While

                                                    ' In the rescan the position alone decides: beyond
                                                    ' the rows of objClsTbOne it is an insert, and
                                                    ' otherwise it is an edit.
                                                    If Not _isTrue_Page_Load And iindex <= dv_Show36.Count Then
                                                        If iindex > objClsTbOne.Rows.Count Then
                                                            _FormState = _state._insert
                                                        Else
                                                            _FormState = _state._Edit
                                                        End If

                                                        _Register_Level()

                                                    ElseIf _Last_index_Insert_One < objClsTbOne.Rows.Count Then
                                                        _FormState = _state._Delete
                                                        _Register_Level()

                                                        iindex = 0

                                                        While _isTrue_Page_Load And iindex < dv_Show36.Count

                                                            Lbl36.Text = "در حال بارگزاری اطلاعات سوابق خدمت های دولتي و غيردولتي ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_One + 1)
                                                            Prg36.Value = (_Last_index_Insert_One / dv_Show.Count) * 100
                                                            _Msg_Wait = Lbl36.Text
                                                            _Proccess_Wait = Prg36.Value
                                                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                            objFrmWait.LblMsg.Text = Lbl36.Text
                                                            objFrmWait.PgbMain.Value = Prg36.Value

                                                            _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                            If _isTrue_Page_Load Then _Last_index_Insert_One += 1

                                                            iindex += 1

                                                        End While

                                                        If Not _isTrue_Page_Load And iindex <= dv_Show36.Count Then

                                                            If iindex > objClsTbOne.Rows.Count Then
                                                                _FormState = _state._insert
                                                            Else
                                                                _FormState = _state._Edit
                                                            End If

                                                            _Register_Level()

                                                        End If
                                                    Else
                                                        ' When every row matches, btn37Savabegh is clicked,
                                                        ' and the wait form alone shows success at 100.
                                                        ' Lbl36 and Prg36 keep their last values.
                                                        If Not IsNothing(WbrMain.Document.GetElementById("btn37Savabegh")) Then

                                                            WbrMain.Document.GetElementById("btn37Savabegh").InvokeMember("Click")

                                                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                            objFrmWait.LblMsg.Text = "بررسی و بارگزاری اطلاعات سوابق خدمت های دولتي و غيردولتي با موفقیت انجام شد"
                                                            objFrmWait.PgbMain.Value = 100

                                                        End If

                                                    End If
                                                End If
                                            End If
                                        End If
                                    Else

                                        ' Outside automatic mode, only a pending _Edit state
                                        ' reaches _Register_Level.
                                        If _FormState = _state._Edit Then
                                            _Register_Level()

                                        End If

                                    End If
                                End If
                                _Cancel = False
                            End If
                        End If
                    End If

                ElseIf _Current_Level = _Level._Info_S37 Then
                    ' The _Info_S37 level follows the same pattern with GrdinfoTwo, objClsTbTwo
                    ' and _Last_index_Insert_Two, and moves on through btn38Savabegh. It does not
                    ' copy its status into _Msg_Wait and _Proccess_Wait.
                    _Counter_SetCode = 0
                    _Counter_Info_Hoviiati = 0
                    _Counter_Info_Main = 0
                    _Counter_Register = 0
                    _Counter_HyperLink = 0
                    _Counter_Insert = 0
                    _Counter_Edit = 0
                    _Counter_Delete = 0

                    _Disable_AllItem_TbpCalrorio()
                    Lbl37.Enabled = True
                    Lnk37.Enabled = True
                    Prg37.Enabled = True
                    ' The configured id _str_Web_savabegh37 comes first, and id=GridView37Savabegh
                    ' is the fallback.
                    Index = InStr(WbrMain.DocumentText.ToLower, ("id=" & Chr(34) & _str_Web_savabegh37 & Chr(34)).ToLower)
                    If Index = 0 Then
                        Index = InStr(WbrMain.DocumentText.ToLower, "id=GridView37Savabegh".ToLower)
                    End If
                    If Index > 0 Then

                        Str_Display = WbrMain.DocumentText.ToLower.Substring(Index - 1, WbrMain.DocumentText.Length - Index + 1).ToLower
                        Dim Index_End As Integer = InStr(Str_Display, "</TABLE>".ToLower)
                        Str_Display = Str_Display.Remove(Index_End + "</TABLE>".Length - 1, Str_Display.Length - Index_End - "</TABLE>".Length + 1)

                        _Fill_TableHoghogh(Str_Display)

                        Dim dv_Show As New DataView
                        ' This view has no filter, so dv_Show.Count is the full row count of
                        ' GrdinfoTwo's table.
                        dv_Show.Table = GrdinfoTwo.DataSource

                        If objClsTbTwo.Rows.Count <> 0 And dv_Show.Count = 0 Then

                            ' With 3 rows at the start and 1 left, the text names row 3 - 1 + 1 =
                            ' 3 and the bar reaches (3 / 3) * 100 = 100.
                            If _Last_index_Insert_Two = 0 Then _Last_index_Insert_Two = objClsTbTwo.Rows.Count

                            Lbl37.Text = "در حال حذف اطلاعات ردیف " & _Last_index_Insert_Two - objClsTbTwo.Rows.Count + 1 & " سوابق خدمت هاي پاره وقت سایت صندوق بازنشستگی "
                            Prg37.Value = ((_Last_index_Insert_Two - objClsTbTwo.Rows.Count + 1) / _Last_index_Insert_Two) * 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl37.Text
                            objFrmWait.PgbMain.Value = Prg37.Value
                            str_Web = "btnDelete$0"
                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                            ' At this level _FormState becomes _Delete before the postback is
                            ' sent, not after it.
                            _FormState = _state._Delete
                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh37, str_Web})

                        ElseIf objClsTbTwo.Rows.Count = 0 And dv_Show.Count = 0 Then

                            Lbl37.Text = "بررسی اطلاعات سوابق خدمت هاي پاره وقت سایت صندوق بازنشستگی و فرم 580 با موفقیت انجام شد"
                            Prg37.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl37.Text
                            objFrmWait.PgbMain.Value = Prg37.Value

                            If Not IsNothing(WbrMain.Document.GetElementById("btn38Savabegh")) Then

                                WbrMain.Document.GetElementById("btn38Savabegh").InvokeMember("Click")
                            End If

                        ElseIf _Last_index_Insert_Two > dv_Show.Count Then

                            Lbl37.Text = "در حال بررسی و بارگزاری اطلاعات ردیف " & ClsGlobal.GetString_Numeric(dv_Show.Count) & " سوابق خدمت هاي پاره وقت"
                            Prg37.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl37.Text
                            objFrmWait.PgbMain.Value = Prg37.Value

                            If Not IsNothing(WbrMain.Document.GetElementById("btn38Savabegh")) Then

                                WbrMain.Document.GetElementById("btn38Savabegh").InvokeMember("Click")
                            End If


                        Else
                            ' The Or clause widens the processing branch. Besides a counter below
                            ' the view's count, an equal counter is processed when objClsTbTwo
                            ' holds a different number of rows. For example, counter 3 with 3 view
                            ' rows and 2 rows in objClsTbTwo enters, while 3 rows there as well
                            ' does nothing.
                            If _Last_index_Insert_Two < dv_Show.Count Or Not objClsTbTwo.Rows.Count = dv_Show.Count Then
                                ' An empty objClsTbTwo goes straight to _Register_Level without a
                                ' scan.
                                If objClsTbTwo.Rows.Count = 0 Then

                                    _Register_Level()

                                Else
                                    If _Last_index_Insert_Two = 0 Then
                                        _Disable_AllItem_TbpCalrorio()
                                        Lbl37.Enabled = True
                                        Lnk37.Enabled = True
                                        Prg37.Enabled = True
                                    End If
                                    If _Automat Then
                                        ' The edit finishes through btn37ok, and then
                                        ' _Click_btn37Ok is raised and _FormState is cleared.
                                        If _FormState = _state._Edit Then
                                            If _Click_BtnEdit_37 Then

                                                _Fill_Form()
                                                If Not IsNothing(WbrMain.Document.GetElementById("btn37ok")) Then
                                                    WbrMain.Document.GetElementById("btn37ok").InvokeMember("Click")
                                                End If
                                                _Click_BtnEdit_37 = False
                                                _Click_btn37Ok = True
                                                _FormState = _state._None
                                            Else
                                                _Register_Level()

                                            End If
                                        ElseIf _FormState = _state._Delete Then


                                        Else

                                            ' The scan starts at the stored counter and is bounded
                                            ' by GrdinfoTwo.RecordCount, because this level
                                            ' excludes no rows.
                                            Dim iindex As Integer = _Last_index_Insert_Two

                                            _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                            While _isTrue_Page_Load And iindex < GrdinfoTwo.RecordCount

                                                Lbl37.Text = "در حال بارگزاری اطلاعات سوابق خدمت هاي پاره وقت ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Two + 1)
                                                ' Two confirmed rows out of 4 give 50.
                                                Prg37.Value = (_Last_index_Insert_Two / dv_Show.Count) * 100
                                                If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                objFrmWait.LblMsg.Text = Lbl37.Text
                                                objFrmWait.PgbMain.Value = Prg37.Value

                                                _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                If _isTrue_Page_Load Then _Last_index_Insert_Two += 1

                                                iindex += 1

                                            End While

                                            ' A mismatch past the rows of objClsTbTwo is an
                                            ' insert. Otherwise the _Var_Table_Moddified lookup
                                            ' for _Last_index_Insert_Two chooses the state.
                                            If Not _isTrue_Page_Load And iindex <= GrdinfoTwo.RecordCount Then
                                                If iindex > objClsTbTwo.Rows.Count Then

                                                    _FormState = _state._insert
                                                Else
                                                    _Compare(_Last_index_Insert_Two)

                                                    Dim dv_ShowCmp As New Data.DataView
                                                    dv_ShowCmp.Table = _Var_Table_Moddified
                                                    dv_ShowCmp.RowFilter = "Index_Moddified=" & _Last_index_Insert_Two

                                                    If dv_ShowCmp.Count = 0 Then
                                                        _FormState = _state._insert
                                                    ElseIf dv_ShowCmp.Count = 1 Then
                                                        If Not IsDBNull(dv_ShowCmp.Item(0).Item(_Type_Moddified)) Then
                                                            If dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._insert Then
                                                                _FormState = _state._insert
                                                            ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Update Then
                                                                _FormState = _state._Edit
                                                            ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                                                _FormState = _state._Delete
                                                            End If
                                                        End If
                                                    Else
                                                        _FormState = _state._Delete
                                                    End If
                                                End If

                                                _Register_Level()
                                            Else
                                                ' The full rescan resets both the counter and
                                                ' iindex, so the counter again counts consecutive
                                                ' matches from index 0.
                                                _Last_index_Insert_Two = 0
                                                iindex = 0
                                                While _isTrue_Page_Load And iindex < GrdinfoTwo.RecordCount
                                                    Lbl37.Text = "در حال بارگزاری اطلاعات سوابق خدمت هاي پاره وقت ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Two + 1)
                                                    Prg37.Value = (_Last_index_Insert_Two / dv_Show.Count) * 100
                                                    If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                    objFrmWait.LblMsg.Text = Lbl37.Text
                                                    objFrmWait.PgbMain.Value = Prg37.Value

                                                    _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                    If _isTrue_Page_Load Then _Last_index_Insert_Two += 1

                                                    iindex += 1

                                                End While

                                                If Not _isTrue_Page_Load And iindex <= GrdinfoTwo.RecordCount Then
                                                    If iindex > objClsTbTwo.Rows.Count Then
                                                        _FormState = _state._insert
                                                    Else
                                                        _FormState = _state._Edit
                                                    End If

                                                    _Register_Level()

                                                ElseIf _Last_index_Insert_Two < objClsTbTwo.Rows.Count Then
                                                    _FormState = _state._Delete
                                                    _Register_Level()

                                                    iindex = 0

                                                    While _isTrue_Page_Load And iindex < GrdinfoTwo.RecordCount

                                                        Lbl37.Text = "در حال بارگزاری اطلاعات سوابق خدمت هاي پاره وقت ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Two + 1)
                                                        Prg37.Value = (_Last_index_Insert_Two / dv_Show.Count) * 100
                                                        If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                        objFrmWait.LblMsg.Text = Lbl37.Text
                                                        objFrmWait.PgbMain.Value = Prg37.Value

                                                        _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                        If _isTrue_Page_Load Then _Last_index_Insert_Two += 1

                                                        iindex += 1

                                                    End While

                                                    If Not _isTrue_Page_Load And iindex <= GrdinfoTwo.RecordCount Then

                                                        If iindex > objClsTbTwo.Rows.Count Then
                                                            _FormState = _state._insert
                                                        Else
                                                            _FormState = _state._Edit
                                                        End If

                                                        _Register_Level()

                                                    End If
                                                Else

                                                    ' When all rows match, btn38Savabegh is clicked with
                                                    ' no status update on Lbl37.
                                                    If Not IsNothing(WbrMain.Document.GetElementById("btn38Savabegh")) Then

                                                        WbrMain.Document.GetElementById("btn38Savabegh").InvokeMember("Click")
                                                    End If

                                                End If
                                            End If
                                        End If
                                    Else

                                        ' Outside automatic mode, only a pending _Edit state is
                                        ' passed on.
                                        If _FormState = _state._Edit Then
                                            _Register_Level()

                                        End If

                                    End If

                                End If
                                _Cancel = False
                            End If
                        End If
                    End If

                ElseIf _Current_Level = _Level._Info_S38 Then
                    ' The _Info_S38 level uses GrdinfoThree, objClsTbThree and
                    ' _Last_index_Insert_Three, and moves on through btn39Savabegh. Like _Info_S37
                    ' it leaves _Msg_Wait untouched, and its delete leaves _FormState unchanged.
                    _Counter_SetCode = 0
                    _Counter_Info_Hoviiati = 0
                    _Counter_Info_Main = 0
                    _Counter_Register = 0
                    _Counter_HyperLink = 0
                    _Counter_Insert = 0
                    _Counter_Edit = 0
                    _Counter_Delete = 0

                    _Disable_AllItem_TbpCalrorio()
                    Lbl38.Enabled = True
                    Lnk38.Enabled = True
                    Prg38.Enabled = True

                    ' The configured id _str_Web_savabegh38 comes first, and id=GridView38Savabegh
                    ' is the fallback.
                    Index = InStr(WbrMain.DocumentText.ToLower, ("id=" & Chr(34) & _str_Web_savabegh38 & Chr(34)).ToLower)
                    If Index = 0 Then
                        Index = InStr(WbrMain.DocumentText.ToLower, "id=GridView38Savabegh".ToLower)
                    End If
                    If Index > 0 Then

                        Str_Display = WbrMain.DocumentText.ToLower.Substring(Index - 1, WbrMain.DocumentText.Length - Index + 1).ToLower
                        Dim Index_End As Integer = InStr(Str_Display, "</TABLE>".ToLower)
                        Str_Display = Str_Display.Remove(Index_End + "</TABLE>".Length - 1, Str_Display.Length - Index_End - "</TABLE>".Length + 1)

                        _Fill_TableHoghogh(Str_Display)

                        Dim dv_Show As New DataView
                        ' An unfiltered view over GrdinfoThree's table, so every row counts.
                        dv_Show.Table = GrdinfoThree.DataSource
                        If objClsTbThree.Rows.Count <> 0 And dv_Show.Count = 0 Then

                            ' With 6 rows at the start and 2 left, the text names row 6 - 2 + 1 =
                            ' 5 and the bar shows (5 / 6) * 100 = 83.33, stored as 83.
                            If _Last_index_Insert_Three = 0 Then _Last_index_Insert_Three = objClsTbThree.Rows.Count

                            Lbl38.Text = "در حال حذف اطلاعات ردیف " & _Last_index_Insert_Three - objClsTbThree.Rows.Count + 1 & " فواصل خدمت سایت صندوق بازنشستگی "
                            Prg38.Value = ((_Last_index_Insert_Three - objClsTbThree.Rows.Count + 1) / _Last_index_Insert_Three) * 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl38.Text
                            objFrmWait.PgbMain.Value = Prg38.Value
                            str_Web = "btnDelete$0"
                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh38, str_Web})

                        ElseIf objClsTbThree.Rows.Count = 0 And dv_Show.Count = 0 Then

                            Lbl38.Text = "بررسی اطلاعات فواصل خدمت سایت صندوق بازنشستگی و فرم 580 با موفقیت انجام شد"
                            Prg38.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl38.Text
                            objFrmWait.PgbMain.Value = Prg38.Value

                            If Not IsNothing(WbrMain.Document.GetElementById("btn39Savabegh")) Then

                                WbrMain.Document.GetElementById("btn39Savabegh").InvokeMember("Click")
                            End If

                        ElseIf _Last_index_Insert_Three > dv_Show.Count Then

                            Lbl38.Text = "بارگزاری اطلاعات " & dv_Show.Count & " فواصل خدمت با موفقیت انجام شد."
                            Prg38.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl38.Text
                            objFrmWait.PgbMain.Value = Prg38.Value

                            If Not IsNothing(WbrMain.Document.GetElementById("btn39Savabegh")) Then

                                WbrMain.Document.GetElementById("btn39Savabegh").InvokeMember("Click")
                            End If

                        Else

                            ' An equal counter still enters when objClsTbThree holds a different
                            ' number of rows. For example, counter 4 with 4 view rows and 5 rows
                            ' there enters.
                            If _Last_index_Insert_Three < dv_Show.Count Or Not objClsTbThree.Rows.Count = dv_Show.Count Then
                                If objClsTbThree.Rows.Count = 0 Then

                                    _Register_Level()

                                Else
                                    If _Last_index_Insert_Three = 0 Then
                                        _Disable_AllItem_TbpCalrorio()
                                        Lbl38.Enabled = True
                                        Lnk38.Enabled = True
                                        Prg38.Enabled = True
                                    End If
                                    If _Automat Then
                                        If _FormState = _state._Edit Then
                                            ' The edit finishes through btn38ok, and then
                                            ' _Click_btn38Ok is raised and _FormState is cleared.
                                            If _Click_BtnEdit_38 Then

                                                _Fill_Form()
                                                If Not IsNothing(WbrMain.Document.GetElementById("btn38ok")) Then
                                                    WbrMain.Document.GetElementById("btn38ok").InvokeMember("Click")
                                                End If
                                                _Click_BtnEdit_38 = False
                                                _Click_btn38Ok = True
                                                _FormState = _state._None
                                            Else
                                                _Register_Level()

                                            End If
                                        ElseIf _FormState = _state._Delete Then
                                        Else

                                            ' The scan resumes at the stored counter and is
                                            ' bounded by GrdinfoThree.RecordCount.
                                            Dim iindex As Integer = _Last_index_Insert_Three

                                            _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                            While _isTrue_Page_Load And iindex < GrdinfoThree.RecordCount

                                                Lbl38.Text = "در حال بارگزاری اطلاعات فواصل خدمت ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Three + 1)
                                                Prg38.Value = (_Last_index_Insert_Three / dv_Show.Count) * 100
                                                If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                objFrmWait.LblMsg.Text = Lbl38.Text
                                                objFrmWait.PgbMain.Value = Prg38.Value

                                                _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                If _isTrue_Page_Load Then _Last_index_Insert_Three += 1

                                                iindex += 1

                                            End While

                                            ' A mismatch past the rows of objClsTbThree is an
                                            ' insert. Otherwise the _Var_Table_Moddified entry for
                                            ' _Last_index_Insert_Three decides.
                                            If Not _isTrue_Page_Load And iindex <= GrdinfoThree.RecordCount Then
                                                If iindex > objClsTbThree.Rows.Count Then

                                                    _FormState = _state._insert
                                                Else
                                                    _Compare(_Last_index_Insert_Three)

                                                    Dim dv_ShowCmp As New Data.DataView
                                                    dv_ShowCmp.Table = _Var_Table_Moddified
                                                    dv_ShowCmp.RowFilter = "Index_Moddified=" & _Last_index_Insert_Three

                                                    If dv_ShowCmp.Count = 0 Then
                                                        _FormState = _state._insert
                                                    ElseIf dv_ShowCmp.Count = 1 Then
                                                        If Not IsDBNull(dv_ShowCmp.Item(0).Item(_Type_Moddified)) Then
                                                            If dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._insert Then
                                                                _FormState = _state._insert
                                                            ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Update Then
                                                                _FormState = _state._Edit
                                                            ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                                                _FormState = _state._Delete
                                                            End If
                                                        End If
                                                    Else
                                                        _FormState = _state._Delete
                                                    End If
                                                End If

                                                _Register_Level()
                                            Else
                                                ' No mismatch from the stored counter starts a full
                                                ' rescan, with the counter and iindex both back at
                                                ' 0.
                                                _Last_index_Insert_Three = 0
                                                iindex = 0
                                                While _isTrue_Page_Load And iindex < GrdinfoThree.RecordCount
                                                    Lbl38.Text = "در حال بارگزاری اطلاعات فواصل خدمت ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Three + 1)
                                                    Prg38.Value = (_Last_index_Insert_Three / dv_Show.Count) * 100
                                                    If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                    objFrmWait.LblMsg.Text = Lbl38.Text
                                                    objFrmWait.PgbMain.Value = Prg38.Value

                                                    _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                    If _isTrue_Page_Load Then _Last_index_Insert_Three += 1

                                                    iindex += 1

                                                End While

                                                If Not _isTrue_Page_Load And iindex <= GrdinfoThree.RecordCount Then
                                                    If iindex > objClsTbThree.Rows.Count Then
                                                        _FormState = _state._insert
                                                    Else
                                                        _FormState = _state._Edit
                                                    End If

                                                    _Register_Level()

                                                ElseIf _Last_index_Insert_Three < objClsTbThree.Rows.Count Then
                                                    _FormState = _state._Delete
                                                    _Register_Level()
                                                    iindex = 0
                                                    While _isTrue_Page_Load And iindex < GrdinfoThree.RecordCount
                                                        Lbl38.Text = "در حال بارگزاری اطلاعات فواصل خدمت ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Three + 1)
                                                        Prg38.Value = (_Last_index_Insert_Three / dv_Show.Count) * 100
                                                        If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                        objFrmWait.LblMsg.Text = Lbl38.Text
                                                        objFrmWait.PgbMain.Value = Prg38.Value

                                                        _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                        If _isTrue_Page_Load Then _Last_index_Insert_Three += 1

                                                        iindex += 1

                                                    End While

                                                    If Not _isTrue_Page_Load And iindex <= GrdinfoThree.RecordCount Then

                                                        If iindex > objClsTbThree.Rows.Count Then
                                                            _FormState = _state._insert
                                                        Else
                                                            _FormState = _state._Edit
                                                        End If

                                                        _Register_Level()

                                                    End If
                                                Else

                                                    ' When every row matches, the level moves on through
                                                    ' btn39Savabegh.
                                                    If Not IsNothing(WbrMain.Document.GetElementById("btn39Savabegh")) Then

                                                        WbrMain.Document.GetElementById("btn39Savabegh").InvokeMember("Click")
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' Outside automatic mode, only a pending _Edit state
                                        ' reaches _Register_Level.
                                        If _FormState = _state._Edit Then
                                            _Register_Level()

                                        End If

                                    End If

                                End If
                                _Cancel = False
                            End If
                        End If
                    End If

                ElseIf _Current_Level = _Level._Info_S39 Then
                    ' The _Info_S39 level uses grdInfoFour, objClsTbFour and
                    ' _Last_index_Insert_Four. When its rows are settled, a non-empty _DtFot leads
                    ' on through btnMovazzaf, and otherwise the run finishes from this level.
                    _Counter_SetCode = 0
                    _Counter_Info_Hoviiati = 0
                    _Counter_Info_Main = 0
                    _Counter_Register = 0
                    _Counter_HyperLink = 0
                    _Counter_Insert = 0
                    _Counter_Edit = 0
                    _Counter_Delete = 0

                    _Disable_AllItem_TbpCalrorio()
                    Lbl39.Enabled = True
                    Lnk39.Enabled = True
                    Prg39.Enabled = True

                    ' The configured id _str_Web_savabegh39 comes first, and id=GridView39Savabegh
                    ' is the fallback.
                    Index = InStr(WbrMain.DocumentText.ToLower, ("id=" & Chr(34) & _str_Web_savabegh39 & Chr(34)).ToLower)
                    If Index = 0 Then
                        Index = InStr(WbrMain.DocumentText.ToLower, "id=GridView39Savabegh".ToLower)
                    End If
                    If Index > 0 Then

                        Str_Display = WbrMain.DocumentText.ToLower.Substring(Index - 1, WbrMain.DocumentText.Length - Index + 1).ToLower
                        Dim Index_End As Integer = InStr(Str_Display, "</TABLE>".ToLower)
                        Str_Display = Str_Display.Remove(Index_End + "</TABLE>".Length - 1, Str_Display.Length - Index_End - "</TABLE>".Length + 1)

                        _Fill_TableHoghogh(Str_Display)

                        Dim dv_Show As New DataView
                        dv_Show.Table = grdInfoFour.DataSource
                        If objClsTbFour.Rows.Count <> 0 And dv_Show.Count = 0 Then

                            If _Last_index_Insert_Four = 0 Then _Last_index_Insert_Four = objClsTbFour.Rows.Count

                            ' Here the row number is passed through ClsGlobal.GetString_Numeric
                            ' before it is joined to the text. With 6 rows at the start and 4
                            ' left, the row is 3 and the bar is 50.
                            Lbl39.Text = "در حال حذف اطلاعات ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Four - objClsTbFour.Rows.Count + 1) & " وضعيت پرداخت کسور سایت صندوق بازنشستگی"
                            Prg39.Value = ((_Last_index_Insert_Four - objClsTbFour.Rows.Count + 1) / _Last_index_Insert_Four) * 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl39.Text
                            objFrmWait.PgbMain.Value = Prg39.Value
                            str_Web = "btnDelete$0"
                            TmrMain.Interval = (_Counter_Delete + 1) * 5000
                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_savabegh39, str_Web})

                        ElseIf objClsTbFour.Rows.Count = 0 And dv_Show.Count = 0 Then

                            Lbl39.Text = "تطبیق و بررسی اطلاعات وضعيت پرداخت کسور سایت صندوق بازنشستگی و فرم 580 با موفقیت انجام شد"
                            Prg39.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl39.Text
                            objFrmWait.PgbMain.Value = Prg39.Value

                            ' A Nothing value compares equal to String.Empty in VB, so both
                            ' Nothing and empty take the finishing path. Any text leads to
                            ' btnMovazzaf.
                            If _DtFot <> String.Empty Then
                                If Not IsNothing(WbrMain.Document.GetElementById("btnMovazzaf")) Then
                                    WbrMain.Document.GetElementById("btnMovazzaf").InvokeMember("Click")
                                End If
                            Else
                                ' _Calrorio_Show_BtnRegister chooses between clicking the site's
                                ' register button and leaving through HyperLink3, which also flags
                                ' the record locally.
                                If _Calrorio_Show_BtnRegister Then
                                    If Not IsNothing(WbrMain.Document.GetElementById("btnRegister")) Then
                                        ' The counters were zeroed on entering this level, so the
                                        ' wait after the register click is (0 + 1) * 2000 = 2000
                                        ' ms.
                                        TmrMain.Interval = (_Counter_Register + 1) * 2000
                                        WbrMain.Document.GetElementById("btnRegister").InvokeMember("Click")
                                    End If
                                Else
                                    If Not IsNothing(WbrMain.Document.GetElementById("HyperLink3")) Then
                                        ' The HyperLink3 exit also starts from the 2000 ms base,
                                        ' because _Counter_HyperLink was zeroed on entering the
                                        ' level.
                                        TmrMain.Interval = (_Counter_HyperLink + 1) * 2000
                                        WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")

                                        'Update registercspf
                                        Dim objInfo As New ClsTbH580Data.InfoTable
                                        Dim objAccess As New ClsTbH580Access

                                        ' The local record is flagged right after the click,
                                        ' without waiting for the page that follows it. Only
                                        ' _ID_TbH580 and _Registered_Calrorio are set on the InfoTable
                                        ' passed to _Update.
                                        objInfo._ID_TbH580 = _Nserial
                                        objInfo._Registered_Calrorio = 1
                                        objAccess._Update(objInfo)

                                        ' _Set_Default_WbrCalrorio runs before the message, and
                                        ' before the form closes or BtnLevel is clicked.
                                        _Set_Default_WbrCalrorio()
                                        MsgBox("صحت و سقم اطلاعات ثبت شده روی سایت صندوق بازنشستگی را بررسی نمایید." _
                                               & Chr(13) & "در صورت مغایرت اطلاعات فرم 580 با اطلاعات سایت مذکور ، مغایرت را به صورت دستی در سایت صندوق بازنشستگی کشوری اصلاح نمایید ", MsgBoxStyle.Information, "")
                                        ' _Register_For_Private decides the exit: True closes this
                                        ' form, and False clicks BtnLevel, whose handler then
                                        ' takes over.
                                        If _Register_For_Private Then
                                            Me.Close()
                                        Else
                                            BtnLevel.PerformClick()
                                        End If

                                    End If
                                End If
                            End If

                        ElseIf _Last_index_Insert_Four > dv_Show.Count Then

                            Lbl39.Text = "بارگزاری اطلاعات  " & dv_Show.Count & "ردیف وضعيت پرداخت کسور با موفقیت انجام شد."
                            Prg39.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = Lbl39.Text
                            objFrmWait.PgbMain.Value = Prg39.Value

                            If _DtFot <> String.Empty Then
                                If Not IsNothing(WbrMain.Document.GetElementById("btnMovazzaf")) Then
                                    WbrMain.Document.GetElementById("btnMovazzaf").InvokeMember("Click")
                                End If
                            Else
                                If _Calrorio_Show_BtnRegister Then
                                    If Not IsNothing(WbrMain.Document.GetElementById("btnRegister")) Then
                                        TmrMain.Interval = (_Counter_Register + 1) * 2000
                                        WbrMain.Document.GetElementById("btnRegister").InvokeMember("Click")
                                    End If

                                Else
                                    If Not IsNothing(WbrMain.Document.GetElementById("HyperLink3")) Then
                                        TmrMain.Interval = (_Counter_HyperLink + 1) * 2000
                                        WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")

                                        'Update registercspf
                                        Dim objInfo As New ClsTbH580Data.InfoTable
                                        Dim objAccess As New ClsTbH580Access

                                        ' The record update is the same as in the empty case: only
                                        ' the id _Nserial and _Registered_Calrorio = 1 are set
                                        ' before _Update.
                                        objInfo._ID_TbH580 = _Nserial
                                        objInfo._Registered_Calrorio = 1
                                        objAccess._Update(objInfo)

                                        _Set_Default_WbrCalrorio()
                                        MsgBox("صحت و سقم اطلاعات ثبت شده روی سایت صندوق بازنشستگی را بررسی نمایید." _
                                               & Chr(13) & "در صورت مغایرت اطلاعات فرم 580 با اطلاعات سایت مذکور ، مغایرت را به صورت دستی در سایت صندوق بازنشستگی کشوری اصلاح نمایید ", MsgBoxStyle.Information, "")
                                        If _Register_For_Private Then
                                            Me.Close()
                                        Else
                                            BtnLevel.PerformClick()
                                        End If

                                    End If
                                End If
                            End If
                        Else
                            ' This level has no extra Or clause and no empty-objClsTbFour test, so
                            ' only a counter below the view's count enters processing. An equal
                            ' counter does nothing.
                            If _Last_index_Insert_Four < dv_Show.Count Then
                                If _Last_index_Insert_Four = 0 Then
                                    _Disable_AllItem_TbpCalrorio()
                                    Lbl39.Enabled = True
                                    Lnk39.Enabled = True
                                    Prg39.Enabled = True
                                End If
                                If _Automat Then
                                    If _FormState = _state._Edit Then
                                        ' The edit finishes through Btn39Ok, and then
                                        ' _Click_btn39Ok is raised and _FormState is cleared.
                                        If _Click_BtnEdit_39 Then

                                            _Fill_Form()
                                            If Not IsNothing(WbrMain.Document.GetElementById("Btn39Ok")) Then
                                                WbrMain.Document.GetElementById("Btn39Ok").InvokeMember("Click")
                                            End If
                                            _Click_BtnEdit_39 = False
                                            _Click_btn39Ok = True
                                            _FormState = _state._None
                                        Else
                                            _Register_Level()

                                        End If
                                    ElseIf _FormState = _state._Delete Then
                                    Else

                                        ' The scan resumes at the stored counter and is bounded by
                                        ' grdInfoFour.RecordCount.
                                        Dim iindex As Integer = _Last_index_Insert_Four

                                        _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                        While _isTrue_Page_Load And iindex < grdInfoFour.RecordCount

                                            Lbl39.Text = "در حال بارگزاری اطلاعات وضعيت پرداخت کسور ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Four + 1)
                                            Prg39.Value = (_Last_index_Insert_Four / dv_Show.Count) * 100
                                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                            objFrmWait.LblMsg.Text = Lbl39.Text
                                            objFrmWait.PgbMain.Value = Prg39.Value

                                            _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                            If _isTrue_Page_Load Then _Last_index_Insert_Four += 1

                                            iindex += 1

                                        End While

                                        ' A mismatch past the rows of objClsTbFour is an insert.
                                        ' Otherwise the _Var_Table_Moddified entry for
                                        ' _Last_index_Insert_Four decides.
                                        If Not _isTrue_Page_Load And iindex <= grdInfoFour.RecordCount Then
                                            If iindex > objClsTbFour.Rows.Count Then

                                                _FormState = _state._insert
                                            Else
                                                _Compare(_Last_index_Insert_Four)

                                                Dim dv_ShowCmp As New Data.DataView
                                                dv_ShowCmp.Table = _Var_Table_Moddified
                                                dv_ShowCmp.RowFilter = "Index_Moddified=" & _Last_index_Insert_Four

                                                If dv_ShowCmp.Count = 0 Then
                                                    _FormState = _state._insert
                                                ElseIf dv_ShowCmp.Count = 1 Then
                                                    If Not IsDBNull(dv_ShowCmp.Item(0).Item(_Type_Moddified)) Then
                                                        If dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._insert Then
                                                            _FormState = _state._insert
                                                        ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Update Then
                                                            _FormState = _state._Edit
                                                        ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                                            _FormState = _state._Delete
                                                        End If
                                                    End If
                                                Else
                                                    _FormState = _state._Delete
                                                End If
                                            End If

                                            _Register_Level()
                                        Else
                                            ' A full rescan from index 0 follows when no mismatch
                                            ' was found from the stored counter.
                                            _Last_index_Insert_Four = 0
                                            iindex = 0
                                            While _isTrue_Page_Load And iindex < grdInfoFour.RecordCount
                                                Lbl39.Text = "در حال بارگزاری اطلاعات وضعيت پرداخت کسور ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Four + 1)
                                                Prg39.Value = (_Last_index_Insert_Four / dv_Show.Count) * 100
                                                If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                objFrmWait.LblMsg.Text = Lbl39.Text
                                                objFrmWait.PgbMain.Value = Prg39.Value

                                                _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                If _isTrue_Page_Load Then _Last_index_Insert_Four += 1

                                                iindex += 1

                                            End While

                                            If Not _isTrue_Page_Load And iindex <= grdInfoFour.RecordCount Then
                                                If iindex > objClsTbFour.Rows.Count Then
                                                    _FormState = _state._insert
                                                Else
                                                    _FormState = _state._Edit
                                                End If

                                                _Register_Level()

                                            ElseIf _Last_index_Insert_Four < objClsTbFour.Rows.Count Then
                                                _FormState = _state._Delete
                                                _Register_Level()
                                                iindex = 0
                                                While _isTrue_Page_Load And iindex < grdInfoFour.RecordCount
                                                    Lbl39.Text = "در حال بارگزاری اطلاعات وضعيت پرداخت کسور ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Four + 1)
                                                    Prg39.Value = (_Last_index_Insert_Four / dv_Show.Count) * 100
                                                    If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                    objFrmWait.LblMsg.Text = Lbl39.Text
                                                    objFrmWait.PgbMain.Value = Prg39.Value

                                                    _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                    If _isTrue_Page_Load Then _Last_index_Insert_Four += 1

                                                    iindex += 1

                                                End While

                                                If Not _isTrue_Page_Load And iindex <= grdInfoFour.RecordCount Then

                                                    If iindex > objClsTbFour.Rows.Count Then
                                                        _FormState = _state._insert
                                                    Else
                                                        _FormState = _state._Edit
                                                    End If

                                                    _Register_Level()

                                                End If
                                            Else

                                                ' Once every row matches, the same _DtFot choice
                                                ' decides between btnMovazzaf and finishing through
                                                ' the register button or HyperLink3.
                                                If _DtFot <> String.Empty Then
                                                    If Not IsNothing(WbrMain.Document.GetElementById("btnMovazzaf")) Then
                                                        WbrMain.Document.GetElementById("btnMovazzaf").InvokeMember("Click")
                                                    End If
                                                Else
                                                    If _Calrorio_Show_BtnRegister Then
                                                        If Not IsNothing(WbrMain.Document.GetElementById("btnRegister")) Then
                                                            TmrMain.Interval = (_Counter_Register + 1) * 2000
                                                            WbrMain.Document.GetElementById("btnRegister").InvokeMember("Click")
                                                        End If
                                                    Else
                                                        If Not IsNothing(WbrMain.Document.GetElementById("HyperLink3")) Then
                                                            TmrMain.Interval = (_Counter_HyperLink + 1) * 2000
                                                            WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")

                                                            'Update registercspf
                                                            Dim objInfo As New ClsTbH580Data.InfoTable
                                                            Dim objAccess As New ClsTbH580Access

                                                            ' The update marks the record with id _Nserial as
                                                            ' registered before the browser is reset and the
                                                            ' form exits.
                                                            objInfo._ID_TbH580 = _Nserial
                                                            objInfo._Registered_Calrorio = 1
                                                            objAccess._Update(objInfo)

                                                            _Set_Default_WbrCalrorio()
                                                            MsgBox("صحت و سقم اطلاعات ثبت شده روی سایت صندوق بازنشستگی را بررسی نمایید." _
                                                                   & Chr(13) & "در صورت مغایرت اطلاعات فرم 580 با اطلاعات سایت مذکور ، مغایرت را به صورت دستی در سایت صندوق بازنشستگی کشوری اصلاح نمایید ", MsgBoxStyle.Information, "")
                                                            If _Register_For_Private Then
                                                                Me.Close()
                                                            Else
                                                                BtnLevel.PerformClick()
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                Else
                                    ' Outside automatic mode, only a pending _Edit state is passed
                                    ' on.
                                    If _FormState = _state._Edit Then
                                        _Register_Level()

                                    End If

                                End If
                                _Cancel = False
                            End If
                        End If
                    End If

                ElseIf _Current_Level = _Level._Info_Vares Then
                    ' The _Info_Vares level handles GrdInfoVares against
                    ' objClsTbVares_CalrorioView with _Last_index_Insert_Vares. When its rows are
                    ' settled it finishes without testing _DtFot.
                    _Counter_SetCode = 0
                    _Counter_Info_Hoviiati = 0
                    _Counter_Info_Main = 0
                    _Counter_Register = 0
                    _Counter_HyperLink = 0
                    _Counter_Insert = 0
                    _Counter_Edit = 0
                    _Counter_Delete = 0

                    _Disable_AllItem_TbpCalrorio()
                    LblVares.Enabled = True
                    LnkVares.Enabled = True
                    PrgVares.Enabled = True
                    ' The configured id _str_Web_Vares comes first, and id=GridViewMovazzaf is the
                    ' fallback.
                    Index = InStr(WbrMain.DocumentText.ToLower, ("id=" & Chr(34) & _str_Web_Vares & Chr(34)).ToLower)
                    If Index = 0 Then
                        Index = InStr(WbrMain.DocumentText.ToLower, "id=GridViewMovazzaf".ToLower)
                    End If
                    If Index > 0 Then

                        Str_Display = WbrMain.DocumentText.ToLower.Substring(Index - 1, WbrMain.DocumentText.Length - Index + 1).ToLower
                        Dim Index_End As Integer = InStr(Str_Display, "</TABLE>".ToLower)
                        Str_Display = Str_Display.Remove(Index_End + "</TABLE>".Length - 1, Str_Display.Length - Index_End - "</TABLE>".Length + 1)

                        _Fill_TableHoghogh(Str_Display)

                        Dim dv_Show As New DataView
                        dv_Show.Table = GrdInfoVares.DataSource
                        If objClsTbVares_CalrorioView.Rows.Count <> 0 And dv_Show.Count = 0 Then

                            ' With 5 rows at the start and 5 still there, the first pass names row
                            ' 1 and shows 20.
                            If _Last_index_Insert_Vares = 0 Then _Last_index_Insert_Vares = objClsTbVares_CalrorioView.Rows.Count

                            LblVares.Text = "در حال حذف اطلاعات ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Vares - objClsTbVares_CalrorioView.Rows.Count + 1) & " وراث سایت صندوق بازنشستگی"
                            PrgVares.Value = ((_Last_index_Insert_Vares - objClsTbVares_CalrorioView.Rows.Count + 1) / _Last_index_Insert_Vares) * 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = LblVares.Text
                            objFrmWait.PgbMain.Value = PrgVares.Value
                            str_Web = "btnDelete$0"
                            ' Deletes at this level wait (_Counter_Delete + 1) * 2000 ms, which is
                            ' 2000 ms on the first attempt, instead of the 5000 ms base used by
                            ' the other levels.
                            TmrMain.Interval = (_Counter_Delete + 1) * 2000
                            WbrMain.Document.InvokeScript("__doPostBack", New Object() {_str_Web_Vares, str_Web})

                        ElseIf objClsTbVares_CalrorioView.Rows.Count = 0 And dv_Show.Count = 0 Then

                            LblVares.Text = "بررسی اطلاعات وراث سایت صندوق بازنشستگی و فرم 580 با موفقیت انجام شد"
                            PrgVares.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = LblVares.Text
                            objFrmWait.PgbMain.Value = PrgVares.Value

                            If _Calrorio_Show_BtnRegister Then
                                If Not IsNothing(WbrMain.Document.GetElementById("btnRegister")) Then
                                    TmrMain.Interval = (_Counter_Register + 1) * 2000
                                    WbrMain.Document.GetElementById("btnRegister").InvokeMember("Click")
                                End If
                            Else
                                If Not IsNothing(WbrMain.Document.GetElementById("HyperLink3")) Then
                                    TmrMain.Interval = (_Counter_HyperLink + 1) * 2000
                                    WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")

                                    'Update registercspf
                                    Dim objInfo As New ClsTbH580Data.InfoTable
                                    Dim objAccess As New ClsTbH580Access

                                    objInfo._ID_TbH580 = _Nserial
                                    objInfo._Registered_Calrorio = 1
                                    objAccess._Update(objInfo)

                                    _Set_Default_WbrCalrorio()
                                    MsgBox("صحت و سقم اطلاعات ثبت شده روی سایت صندوق بازنشستگی را بررسی نمایید." _
                                           & Chr(13) & "در صورت مغایرت اطلاعات فرم 580 با اطلاعات سایت مذکور ، مغایرت را به صورت دستی در سایت صندوق بازنشستگی کشوری اصلاح نمایید ", MsgBoxStyle.Information, "")
                                    If _Register_For_Private Then
                                        Me.Close()
                                    Else
                                        BtnLevel.PerformClick()
                                    End If


                                End If
                            End If
                        ElseIf _Last_index_Insert_Vares > dv_Show.Count Then

                            LblVares.Text = "بارگزاری اطلاعات " & dv_Show.Count & " ردیف وراث با موفقیت انجام شد."
                            PrgVares.Value = 100
                            If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                            objFrmWait.LblMsg.Text = LblVares.Text
                            objFrmWait.PgbMain.Value = PrgVares.Value
                            If _Calrorio_Show_BtnRegister Then
                                If Not IsNothing(WbrMain.Document.GetElementById("btnRegister")) Then
                                    TmrMain.Interval = (_Counter_Register + 1) * 2000
                                    WbrMain.Document.GetElementById("btnRegister").InvokeMember("Click")
                                End If
                            Else
                                If Not IsNothing(WbrMain.Document.GetElementById("HyperLink3")) Then
                                    TmrMain.Interval = (_Counter_HyperLink + 1) * 2000
                                    WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")

                                    'Update registercspf
                                    Dim objInfo As New ClsTbH580Data.InfoTable
                                    Dim objAccess As New ClsTbH580Access

                                    objInfo._ID_TbH580 = _Nserial
                                    objInfo._Registered_Calrorio = 1
                                    objAccess._Update(objInfo)

                                    _Set_Default_WbrCalrorio()
                                    MsgBox("صحت و سقم اطلاعات ثبت شده روی سایت صندوق بازنشستگی را بررسی نمایید." _
                                           & Chr(13) & "در صورت مغایرت اطلاعات فرم 580 با اطلاعات سایت مذکور ، مغایرت را به صورت دستی در سایت صندوق بازنشستگی کشوری اصلاح نمایید ", MsgBoxStyle.Information, "")
                                    If _Register_For_Private Then
                                        Me.Close()
                                    Else
                                        BtnLevel.PerformClick()
                                    End If

                                End If
                            End If
                        Else
                            ' An equal counter enters when objClsTbVares_CalrorioView holds a
                            ' different number of rows. For example, counter 2 with 2 view rows
                            ' and 3 rows there enters.
                            If _Last_index_Insert_Vares < dv_Show.Count Or Not objClsTbVares_CalrorioView.Rows.Count = dv_Show.Count Then
                                ' An empty objClsTbVares_CalrorioView goes straight to
                                ' _Register_Level.
                                If objClsTbVares_CalrorioView.Rows.Count = 0 Then

                                    _Register_Level()

                                Else
                                    If _Last_index_Insert_Vares = 0 Then
                                        _Disable_AllItem_TbpCalrorio()
                                        LblVares.Enabled = True
                                        LnkVares.Enabled = True
                                        PrgVares.Enabled = True
                                    End If
                                    If _Automat Then
                                        If _FormState = _state._Edit Then
                                            If _Click_BtnEdit_Vares Then

                                                _Fill_Form()
                                                If Not IsNothing(WbrMain.Document.GetElementById("btnMovIns")) Then
                                                    ' The edit save goes through btnMovIns. This is the
                                                    ' only level that sets the timer for its edit save,
                                                    ' using _Counter_Edit, which is 2000 ms here after
                                                    ' the reset on entry.
                                                    TmrMain.Interval = (_Counter_Edit + 1) * 2000
                                                    WbrMain.Document.GetElementById("btnMovIns").InvokeMember("Click")
                                                End If
                                                _Click_BtnEdit_Vares = False
                                                _Click_btnVaresOk = True
                                                _FormState = _state._None
                                            Else
                                                _Register_Level()

                                            End If
                                        ElseIf _FormState = _state._Delete Then


                                        Else

                                            ' The scan resumes at the stored counter and is
                                            ' bounded by GrdInfoVares.RecordCount.
                                            Dim iindex As Integer = _Last_index_Insert_Vares

                                            _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                            While _isTrue_Page_Load And iindex < GrdInfoVares.RecordCount

                                                LblVares.Text = "در حال بارگزاری اطلاعات وراث ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Vares + 1)
                                                PrgVares.Value = (_Last_index_Insert_Vares / dv_Show.Count) * 100
                                                If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                objFrmWait.LblMsg.Text = LblVares.Text
                                                objFrmWait.PgbMain.Value = PrgVares.Value

                                                _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                If _isTrue_Page_Load Then _Last_index_Insert_Vares += 1

                                                iindex += 1

                                            End While

                                            ' A mismatch past the rows of
                                            ' objClsTbVares_CalrorioView is an insert. Otherwise
                                            ' the _Var_Table_Moddified entry for
                                            ' _Last_index_Insert_Vares decides.
                                            If Not _isTrue_Page_Load And iindex <= GrdInfoVares.RecordCount Then
                                                If iindex > objClsTbVares_CalrorioView.Rows.Count Then

                                                    _FormState = _state._insert
                                                Else

                                                    _Compare(_Last_index_Insert_Vares)

                                                    Dim dv_ShowCmp As New Data.DataView
                                                    dv_ShowCmp.Table = _Var_Table_Moddified
                                                    dv_ShowCmp.RowFilter = "Index_Moddified=" & _Last_index_Insert_Vares

                                                    If dv_ShowCmp.Count = 0 Then
                                                        _FormState = _state._insert
                                                    ElseIf dv_ShowCmp.Count = 1 Then
                                                        If Not IsDBNull(dv_ShowCmp.Item(0).Item(_Type_Moddified)) Then
                                                            If dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._insert Then
                                                                _FormState = _state._insert
                                                            ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Update Then
                                                                _FormState = _state._Edit
                                                            ElseIf dv_ShowCmp.Item(0).Item(_Type_Moddified) = _Type_Action_Compare._Delete Then
                                                                _FormState = _state._Delete
                                                            End If
                                                        End If
                                                    Else
                                                        _FormState = _state._Delete
                                                    End If
                                                End If

                                                _Register_Level()
                                            Else
                                                ' A full rescan from index 0 follows when no
                                                ' mismatch was found from the stored counter.
                                                _Last_index_Insert_Vares = 0
                                                iindex = 0
                                                While _isTrue_Page_Load And iindex < GrdInfoVares.RecordCount
                                                    LblVares.Text = "در حال بارگزاری اطلاعات وراث ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Vares + 1)
                                                    PrgVares.Value = (_Last_index_Insert_Vares / dv_Show.Count) * 100
                                                    If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                    objFrmWait.LblMsg.Text = LblVares.Text
                                                    objFrmWait.PgbMain.Value = PrgVares.Value

                                                    _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                    If _isTrue_Page_Load Then _Last_index_Insert_Vares += 1

                                                    iindex += 1

                                                End While

                                                If Not _isTrue_Page_Load And iindex <= GrdInfoVares.RecordCount Then

                                                    If iindex > objClsTbVares_CalrorioView.Rows.Count Then
                                                        _FormState = _state._insert
                                                    Else
                                                        _FormState = _state._Edit
                                                    End If

                                                    _Register_Level()

                                                ElseIf _Last_index_Insert_Vares < objClsTbVares_CalrorioView.Rows.Count Then
                                                    _FormState = _state._Delete
                                                    _Register_Level()

                                                    iindex = 0

                                                    While _isTrue_Page_Load And iindex < GrdInfoVares.RecordCount

                                                        LblVares.Text = "در حال بارگزاری اطلاعات وراث ردیف " & ClsGlobal.GetString_Numeric(_Last_index_Insert_Vares + 1)
                                                        PrgVares.Value = (_Last_index_Insert_Vares / dv_Show.Count) * 100
                                                        If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                                                        objFrmWait.LblMsg.Text = LblVares.Text
                                                        objFrmWait.PgbMain.Value = PrgVares.Value

                                                        _isTrue_Page_Load = _Compare_Contian_Page_Load(iindex)

                                                        If _isTrue_Page_Load Then _Last_index_Insert_Vares += 1

                                                        iindex += 1

                                                    End While

                                                    If Not _isTrue_Page_Load And iindex <= GrdInfoVares.RecordCount Then

                                                        If iindex > objClsTbVares_CalrorioView.Rows.Count Then
                                                            _FormState = _state._insert
                                                        Else
                                                            _FormState = _state._Edit
                                                        End If

                                                        _Register_Level()

                                                    End If
                                                Else

                                                    ' With every row matched, the run finishes through
                                                    ' the register button or HyperLink3, exactly as in
                                                    ' the empty case.
                                                    If _Calrorio_Show_BtnRegister Then
                                                        If Not IsNothing(WbrMain.Document.GetElementById("btnRegister")) Then
                                                            TmrMain.Interval = (_Counter_Register + 1) * 2000
                                                            WbrMain.Document.GetElementById("btnRegister").InvokeMember("Click")
                                                        End If
                                                    Else
                                                        If Not IsNothing(WbrMain.Document.GetElementById("HyperLink3")) Then
                                                            TmrMain.Interval = (_Counter_HyperLink + 1) * 2000
                                                            WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")

                                                            'Update registercspf
                                                            Dim objInfo As New ClsTbH580Data.InfoTable
                                                            Dim objAccess As New ClsTbH580Access

                                                            objInfo._ID_TbH580 = _Nserial
                                                            objInfo._Registered_Calrorio = 1
                                                            objAccess._Update(objInfo)

                                                            _Set_Default_WbrCalrorio()
                                                            MsgBox("صحت و سقم اطلاعات ثبت شده روی سایت صندوق بازنشستگی را بررسی نمایید." _
                                                                   & Chr(13) & "در صورت مغایرت اطلاعات فرم 580 با اطلاعات سایت مذکور ، مغایرت را به صورت دستی در سایت صندوق بازنشستگی کشوری اصلاح نمایید ", MsgBoxStyle.Information, "")
                                                            If _Register_For_Private Then
                                                                Me.Close()
                                                            Else
                                                                BtnLevel.PerformClick()
                                                            End If

                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    Else

                                        ' Outside automatic mode, only a pending _Edit state
                                        ' reaches _Register_Level.
                                        If _FormState = _state._Edit Then
                                            _Register_Level()

                                        End If

                                    End If
                                End If
                                _Cancel = False
                            End If
                        End If
                    End If

                ElseIf _Current_Level = _Level._Register Then

                    ' The _Register level ends the automation. The wait form is hidden, after
                    ' being recreated if it was disposed so that Hide has a live form. Then
                    ' browser navigation and the timer are stopped, and an information message is
                    ' shown before anything else happens.
                    _Disable_AllItem_TbpCalrorio()

                    If objFrmWait.IsDisposed Then objFrmWait = New FrmWait
                    objFrmWait.Hide()
                    WbrMain.Stop()
                    TmrMain.Stop()

                    MsgBox("مستدعی است نسبت به بررسی مجدد اطلاعات در سامانه جمع آوری اطلاعات حقوق صندوق بازنشستگی کشوری اقدام و پس از انجام این امر ، ثبت نهایی را انجام دهید  ", MsgBoxStyle.Information, "")
                    ' LnkCalrorio is enabled again so the user can return to the site section.
                    LnkCalrorio.Enabled = True
                    ' HyperLink3 is clicked only if it is present, but the record update below
                    ' runs either way.
                    If Not IsNothing(WbrMain.Document.GetElementById("HyperLink3")) Then
                        WbrMain.Document.GetElementById("HyperLink3").InvokeMember("Click")
                    End If

                    'Update registercspf
                    Dim objInfo As New ClsTbH580Data.InfoTable
                    Dim objAccess As New ClsTbH580Access

                    ' This is the same update as at the HyperLink3 exits of the table levels, but
                    ' here it does not depend on the link existing.
                    objInfo._ID_TbH580 = _Nserial
                    objInfo._Registered_Calrorio = 1
                    objAccess._Update(objInfo)

                    _Set_Default_WbrCalrorio()
                    MsgBox("صحت و سقم اطلاعات ثبت شده روی سایت صندوق بازنشستگی را بررسی نمایید." _
                           & Chr(13) & "در صورت مغایرت اطلاعات فرم 580 با اطلاعات سایت مذکور ، مغایرت را به صورت دستی در سایت صندوق بازنشستگی کشوری اصلاح نمایید ", MsgBoxStyle.Information, "")

                    ' After the second message, _Register_For_Private again chooses between
                    ' closing the form and clicking BtnLevel.
                    If _Register_For_Private Then
                        Me.Close()
                    Else
                        BtnLevel.PerformClick()
                    End If

                End If
            End If
            ' After every dispatched pass, whichever level ran, the error grid is rebound to
            ' objTable_Error, so it shows the table as it stands when the pass ends.
            GrdInfoError.DataSource = objTable_Error
        ElseIf WbrMain.ReadyState <> WebBrowserReadyState.Complete Then
            If IsNothing(WbrMain.DocumentText) Then MsgBox(WbrMain.DocumentText)
        ElseIf IsNothing(WbrMain.Document) Then
            ' A completed load with no document gets a critical message, and the timer is not
            ' restarted.
            MsgBox("عدم دسترسی به سایت صندوق بازنشستگی", MsgBoxStyle.Critical, "مجدد")
        Else
            ' Reached when a completed document exists but TmrMain was running or _Cancel was set.
            ' The ready state is shown as text.
            MsgBox(WbrMain.ReadyState.ToString)

            ' Starting the timer again and clearing _Cancel lets a later call get past the guard
            ' once the timer has been stopped.
            TmrMain.Start()
            _Cancel = False
        End If


    End Sub

End Class
