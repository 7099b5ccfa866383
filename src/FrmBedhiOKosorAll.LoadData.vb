' Loads and saves the records behind three Janus grids on this form: date ranges in
' GrdInfo_History, hokm records in Grdinfo_Hokm and computed Fi rows in GrdInfo_Bedhi.
' Validation_Date checks a proposed start/end pair against the ranges already shown in
' GrdInfo_History. _LoadData_FiBedehiKosor reads the stored rows and drops the ones that have a
' day, month or year count but no shares. It then recalculates them through _Calc_Bedehi, writes
' each row back through _Modify_FiBedehiKosor and reloads itself, with the form field
' _max_Try_To_Calc_Bedhi limiting repeats. _LoadData_Hokm retries through BtnReload_Click under a
' similar limit in _max_Try_Load_Hokm. Each loader ends by setting BtnEdit and BtnDelete from its
' own grid's record count, so the loader called last decides their state; the shared _ModifyHokm
' saves a hokm from a FrmInsertHokmBedehiKosor dialog and links matching detail rows to it.
Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

#Region "Difination Variable"

#End Region

#Region "Public Function"
    ''' <summary>
    ''' Both dates are read as fixed-position text: characters 0-3, 5-6 and 8-9 are packed into
    ''' yyyy*10000+mm*100+dd, so ranges compare as plain Long values. The result stays True unless a
    ''' grid row conflicts, and only the first conflict produces a message box.
    ''' </summary>
    Public Function Validation_Date(ByVal _DtS As String, ByVal _DtE As String, Optional ByVal _Form_State As ClsGlobal._StateHokm = ClsGlobal._StateHokm._New, Optional ByVal _Str As String = "") As Boolean
        Dim _i As Integer
        Validation_Date = True
        ' An empty string returns False before Substring is reached. A non-empty string shorter
        ' than ten characters makes Substring throw, and non-digits at the read positions make the
        ' implicit numeric conversion throw.
        If _DtS = String.Empty Or _DtE = String.Empty Then Return False
        Dim _DateS_Search_BedehiKosor As Long = (_DtS.Substring(0, 4) * 10000) + (_DtS.Substring(5, 2) * 100) + _DtS.Substring(8, 2)
        Dim _DateE_Search_BedehiKosor As Long = (_DtE.Substring(0, 4) * 10000) + (_DtE.Substring(5, 2) * 100) + _DtE.Substring(8, 2)
        Dim _DateS As Long = 0
        Dim _DateE As Long = 0
        'ghbl az in ke tarikh ebtedaee voroodi ra bar kotori az yek radif mordar bdhd che anke dar tarikh barkasi us
        'radif gharar begirad
        _i = 0
        ' Validation_Date is part of the loop condition, so scanning stops at the first row that
        ' fails.
        While _i < Me.GrdInfo_History.RecordCount And Validation_Date
            ' Only rows whose roz, mah and sal cells are all nonzero are compared, with DBNull
            ' counting as 0. A row with any of the three at zero is never treated as a conflict.
            If IIf(IsDBNull(Me.GrdInfo_History.GetRow(_i).Cells("roz_TbDBedehiKosor").Value) = True, 0, Me.GrdInfo_History.GetRow(_i).Cells("roz_TbDBedehiKosor").Value) <> 0 And _
                    IIf(IsDBNull(Me.GrdInfo_History.GetRow(_i).Cells("mah_TbDBedehiKosor").Value) = True, 0, Me.GrdInfo_History.GetRow(_i).Cells("mah_TbDBedehiKosor").Value) <> 0 And _
                    IIf(IsDBNull(Me.GrdInfo_History.GetRow(_i).Cells("sal_TbDBedehiKosor").Value) = True, 0, Me.GrdInfo_History.GetRow(_i).Cells("sal_TbDBedehiKosor").Value) <> 0 Then
                ' Each grid row's Dtstart and DtEnd are packed the same way as the inputs, so both
                ' cells must hold text in the same fixed layout.
                _DateS = (Me.GrdInfo_History.GetRow(_i).Cells("Dtstart").Value.substring(0, 4) * 10000) + (Me.GrdInfo_History.GetRow(_i).Cells("Dtstart").Value.substring(5, 2) * 100) + Me.GrdInfo_History.GetRow(_i).Cells("Dtstart").Value.substring(8, 2)
                _DateE = (Me.GrdInfo_History.GetRow(_i).Cells("DtEnd").Value.substring(0, 4) * 10000) + (Me.GrdInfo_History.GetRow(_i).Cells("DtEnd").Value.substring(5, 2) * 100) + Me.GrdInfo_History.GetRow(_i).Cells("DtEnd").Value.substring(8, 2)
                ' In _New state every qualifying row is checked. In _Edit state the grid's current
                ' row is skipped, so a range being edited is not compared with its own stored
                ' copy. Any other state checks no row, and the function returns True.
                If _Form_State = ClsGlobal._StateHokm._New OrElse (_Form_State = ClsGlobal._StateHokm._Edit AndAlso _i <> Me.GrdInfo_History.CurrentRow.RowIndex) Then
                    ' The comparisons are strict, so a new start that equals an existing start or
                    ' end passes this test. For example, with an existing packed range 10..20, a
                    ' new start of 20 is accepted.
                    If _DateS_Search_BedehiKosor > _DateS And _DateS_Search_BedehiKosor < _DateE And Validation_Date = True Then
                        Validation_Date = False
                        MsgBox("تاریخ شروع مورد نظر در جدول قبلا ثبت گردیده است." & Chr(13).ToString & "تاریخ شروع را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                    End If
                    If _DateE_Search_BedehiKosor > _DateS And _DateE_Search_BedehiKosor < _DateE And Validation_Date = True Then
                        Validation_Date = False
                        MsgBox("تاریخ پایان مورد نظر در جدول قبلا ثبت گردیده است." & Chr(13).ToString & "تاریخ پایان را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                    End If
                    ' Catches an existing range lying inside the new one, including identical
                    ' bounds. For example, existing 10..20 against new 10..20 passes the two
                    ' strict tests above but fails here, because 10>=10, 10<20, 20>10 and 20<=20.
                    If _DateS >= _DateS_Search_BedehiKosor And _DateS < _DateE_Search_BedehiKosor And _DateE > _DateS_Search_BedehiKosor And _DateE <= _DateE_Search_BedehiKosor And Validation_Date = True Then
                        Validation_Date = False
                        MsgBox("از تاریخ شروع تا تاریخ پایان وارد شده با یكی از ردیف جدول حقوق همپوشانی دارد" & Chr(13).ToString & "تاریخ پایان را تغییر دهید", MsgBoxStyle.Critical, "خطا در ثبت اطلاعات")
                    End If
                End If
            End If
            _i += 1
        End While
    End Function
    ''' <summary>
    ''' Filters the detail view by the header serial and the form's _DtStart and _DtEjra. It passes
    ''' the result through _Fill_For_TypeBedehi before binding, so the grid shows the table after
    ''' that call has run.
    ''' </summary>
    Public Sub _LoadData_Detail(ByVal _Var_Nserial_HBedehiKosor As Long)
        Dim objTbDBedehiKosor_EstesnaeiView As New ClsTbDBedehiKosor_EstesnaeiView.infoTable
        objTbDBedehiKosor_EstesnaeiView._selection = ClsTbDBedehiKosor_EstesnaeiView.Selection.NotLogged
        objTbDBedehiKosor_EstesnaeiView._ID_TbHBedehiKosor = _Var_Nserial_HBedehiKosor
        objTbDBedehiKosor_EstesnaeiView._Start_Date = Me._DtStart
        objTbDBedehiKosor_EstesnaeiView._End_Date = Me._DtEjra
        Dim objTbDBedehiKosor_EstesnaeiViewAccess As New ClsTbDBedehiKosorAccess
        Dim infoData As ClsTbDBedehiKosor_EstesnaeiView = objTbDBedehiKosor_EstesnaeiViewAccess._SearchView_Fill_Item_Detail(objTbDBedehiKosor_EstesnaeiView, Nothing)
        _Fill_For_TypeBedehi(infoData, _Var_Nserial_HBedehiKosor)
        Me.GrdInfo_History.DataSource = infoData
        ' Edit and Delete are usable only while this grid has rows.
        If Me.GrdInfo_History.RecordCount = 0 Then
            Me.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Else
            Me.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End If
    End Sub
    ''' <summary>
    ''' Searches hokm records of type BedehiBazneshastegi for the given header and person serials,
    ''' then binds them to Grdinfo_Hokm.
    ''' </summary>
    Public Sub _LoadData_Hokm(ByVal _Var_Serial_TbHBedehiKosor As Long, ByVal _Var_Serial_TbPrs As Long)
        Dim objTBHokms As New ClsTbHokms.InfoTable
        objTBHokms._ID_TbHBedehiKosor = _Var_Serial_TbHBedehiKosor
        objTBHokms._Id_TbPrs = _Var_Serial_TbPrs
        objTBHokms._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi

        Dim objTBHokmsAccess As New ClsTbHokmsAccess
        Dim infoData As DataTable = objTBHokmsAccess._Search_ClsTbHokms_For_BedehiKosor(objTBHokms, ClsGlobal._TypeDataBase.None, "", Nothing)
        Me.Grdinfo_Hokm.DataSource = infoData
        ' An empty result in _Edit or _insert state triggers BtnReload_Click and a recursive
        ' reload. _max_Try_Load_Hokm is raised on each attempt and never reset here, so across the
        ' form's life at most three such retries happen.
        If infoData.Rows.Count = 0 And Me._max_Try_Load_Hokm < 3 And (Me._Form_State = ClsGlobal._state._Edit Or Me._Form_State = ClsGlobal._state._insert) Then
            Me._max_Try_Load_Hokm += 1
            Me.BtnReload_Click(Nothing, Nothing)
            Me._LoadData_Hokm(_Var_Serial_TbHBedehiKosor, _Var_Serial_TbPrs)
        End If
        ' This check runs after any recursive reload, so the buttons follow the final binding.
        If Me.Grdinfo_Hokm.RecordCount = 0 Then
            Me.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Else
            Me.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End If
    End Sub
    ''' <summary>
    ''' With _Reload_By_Calc_Bedehi set, every stored row for the header is deleted first. The
    ''' search then returns nothing, and the recalculation branch below runs.
    ''' </summary>
    Public Sub _LoadData_FiBedehiKosor(ByVal _var_serial As Long, Optional ByVal _Reload_By_Calc_Bedehi As Boolean = False)
        If _Reload_By_Calc_Bedehi = True Then
            Dim _objkh As New ClsTbFiBedehiKosorAccess
            _objkh._Delete_All(_var_serial)
        End If
        Dim objTbFiBedehiKosorAccess As New ClsTbFiBedehiKosorData.infoTable
        objTbFiBedehiKosorAccess._ID_TbHBedehiKosor = _var_serial
        Dim infoData As DataTable = New ClsTbFiBedehiKosorAccess()._Search_ClsTbFiBedehiKosorData_Fi_Detail_For_BedehiKosor(_var_serial, objTbFiBedehiKosorAccess, ClsGlobal._TypeDataBase.None, "")
        Me.GrdInfo_Bedhi.DataSource = infoData
        Dim _DataRow_rTbFiKosurdat_vw As DataRow
        ' When no rows are stored, a calculation happens only if the caller asked for it. The
        ' recursive call passes no flag, so if _Calc_Bedehi produced nothing that call finds
        ' nothing and stops.
        If infoData.Rows.Count = 0 Then
            If _Reload_By_Calc_Bedehi = True Then
                Me._Calc_Bedehi(_var_serial, infoData)
                ' Each calculated row is written through _Modify_FiBedehiKosor, which inserts rows
                ' whose ID_TbFiBedehiKosor is DBNull or -1 and updates the others.
                For Each _DataRow_rTbFiKosurdat_vw In infoData.Rows
                    _Modify_FiBedehiKosor(_DataRow_rTbFiKosurdat_vw)
                Next
                Me._LoadData_FiBedehiKosor(_var_serial)
            End If
        Else
            Dim _ViewInfoData As New DataView
            Dim _DataRowview As DataRowView
            _ViewInfoData.Table = infoData
            ' Selects rows that have a nonzero year, month or day count but zero employee and
            ' employer shares, plus rows whose ID is -1. These are deleted and then recalculated.
            _ViewInfoData.RowFilter = "((sal_TbDBedehiKosor<>0 or mah_TbDBedehiKosor<>0 or roz_TbDBedehiKosor<>0 ) and Sahm_Mostakhdem = 0 and Sahm_Karfarma = 0 ) or ID_TbFiBedehiKosor=-1 "
            If _ViewInfoData.Count <> 0 Then
                For Each _DataRowview In _ViewInfoData
                    Dim objTbFiBedehiKosorAccess1 As New ClsTbFiBedehiKosorAccess
                    ' A DBNull ID is passed to _Delete as -1.
                    objTbFiBedehiKosorAccess1._Delete(IIf(IsDBNull(_DataRowview("ID_TbFiBedehiKosor")) = True, -1, _DataRowview("ID_TbFiBedehiKosor")))
                Next
                ' Deleted rows leave a view that shows current rows, so deleting index 0
                ' repeatedly empties the view. AcceptChanges then removes those rows from infoData
                ' before _Calc_Bedehi sees the table.
                While _ViewInfoData.Count <> 0
                    _ViewInfoData.Delete(0)
                End While
                infoData.AcceptChanges()
                ' Counts recalculation attempts. The counter is reset to 0 only when a pass leaves
                ' rows to show.
                Me._max_Try_To_Calc_Bedhi = Me._max_Try_To_Calc_Bedhi + 1
                Me._Calc_Bedehi(_var_serial, infoData)
                ' Every row left in infoData is written back, including rows the filter kept, not
                ' just the recalculated ones.
                For Each _DataRow_rTbFiKosurdat_vw In infoData.Rows
                    _Modify_FiBedehiKosor(_DataRow_rTbFiKosurdat_vw)
                Next
                ' If calculation leaves no rows, a reload is retried while the counter is under 3.
                ' If rows remain, the grid is rebound from a fresh search so it shows stored IDs.
                ' Otherwise the user is told no basis is defined.
                If Me._max_Try_To_Calc_Bedhi < 3 And infoData.Rows.Count = 0 Then
                    Me._LoadData_FiBedehiKosor(_var_serial)
                ElseIf infoData.Rows.Count <> 0 Then
                    objTbFiBedehiKosorAccess = New ClsTbFiBedehiKosorData.infoTable
                    objTbFiBedehiKosorAccess._ID_TbHBedehiKosor = _var_serial
                    Me.GrdInfo_Bedhi.DataSource = New ClsTbFiBedehiKosorAccess()._Search_ClsTbFiBedehiKosorData_Fi_Detail_For_BedehiKosor(_var_serial, objTbFiBedehiKosorAccess, ClsGlobal._TypeDataBase.None, "")
                    Me._max_Try_To_Calc_Bedhi = 0
                Else
                    MsgBox("مبنایی برای محاسبه یکی از سوابق در نرم افزار تعریف نشده است", MsgBoxStyle.Critical, "")
                End If
            End If
        End If
        ' Buttons follow whatever GrdInfo_Bedhi ends up bound to after the branches above.
        If Me.GrdInfo_Bedhi.RecordCount = 0 Then
            Me.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.False
            Me.BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.False
        Else
            Me.BtnEdit.Enabled = Janus.Windows.UI.InheritableBoolean.True
            Me.BtnDelete.Enabled = Janus.Windows.UI.InheritableBoolean.True
        End If
    End Sub
    ''' <summary>
    ''' Copies one DataRow into an info object, turning DBNull IDs into -1, DBNull numbers into 0
    ''' and DBNull text into an empty string. The header serial always comes from the form's
    ''' _Nserial_HBedehiKosor rather than from the row.
    ''' </summary>
    Public Function _Modify_FiBedehiKosor(ByVal _Var_DatarowClsTbFiBedehiKosorData As DataRow) As Boolean
        Dim objTbFiBedehiKosorInfo As New ClsTbFiBedehiKosorData.infoTable
        objTbFiBedehiKosorInfo._ID_TbFiBedehiKosor = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("ID_TbFiBedehiKosor")), -1, _Var_DatarowClsTbFiBedehiKosorData("ID_TbFiBedehiKosor"))
        objTbFiBedehiKosorInfo._ID_TbDBedehiKosor = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("ID_TbDBedehiKosor")), -1, _Var_DatarowClsTbFiBedehiKosorData("ID_TbDBedehiKosor"))
        objTbFiBedehiKosorInfo._ID_TbHBedehiKosor = Me._Nserial_HBedehiKosor
        objTbFiBedehiKosorInfo._Mabna = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("Mabna")), 0, _Var_DatarowClsTbFiBedehiKosorData("Mabna"))
        objTbFiBedehiKosorInfo._FiGhest = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("FiGhest")), 0, _Var_DatarowClsTbFiBedehiKosorData("FiGhest"))
        objTbFiBedehiKosorInfo._Sahm_Mostakhdem = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("Sahm_Mostakhdem")), 0, _Var_DatarowClsTbFiBedehiKosorData("Sahm_Mostakhdem"))
        ' Flagged as the employer share is, so that a share of 0 (a range without days) is
        ' written as 0 rather than left empty.
        objTbFiBedehiKosorInfo._Update_Sahm_Mostakhdem = ClsGlobal._Updated._Yes
        objTbFiBedehiKosorInfo._TedadGhest = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("TedadGhest")), 0, _Var_DatarowClsTbFiBedehiKosorData("TedadGhest"))
        objTbFiBedehiKosorInfo._Sahm_Karfarma = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("Sahm_Karfarma")), 0, _Var_DatarowClsTbFiBedehiKosorData("Sahm_Karfarma"))
        objTbFiBedehiKosorInfo._Update_Sahm_Karfarma = ClsGlobal._Updated._Yes
        objTbFiBedehiKosorInfo._Priority = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("Priority")), 0, _Var_DatarowClsTbFiBedehiKosorData("Priority"))
        objTbFiBedehiKosorInfo._Update_Priority = ClsGlobal._Updated._Yes
        objTbFiBedehiKosorInfo._Nerkh = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("Nerkh")), 0, _Var_DatarowClsTbFiBedehiKosorData("Nerkh"))
        objTbFiBedehiKosorInfo._Sharh_TbFiBedehiKosor = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("Sharh_TbFiBedehiKosor")), String.Empty, _Var_DatarowClsTbFiBedehiKosorData("Sharh_TbFiBedehiKosor"))
        objTbFiBedehiKosorInfo._Update_Sharh_TbFiBedehiKosor = ClsGlobal._Updated._Yes


        _Modify_FiBedehiKosor = True
        ' An ID of -1 means the row has no stored record yet. _Insert counts as success when it
        ' returns anything other than -1; otherwise _Update's Boolean result is used.
        If objTbFiBedehiKosorInfo._ID_TbFiBedehiKosor = -1 Then
            Dim objTbFiBedehiKosorAccess As New ClsTbFiBedehiKosorAccess
            _Modify_FiBedehiKosor = IIf(objTbFiBedehiKosorAccess._Insert(objTbFiBedehiKosorInfo, ClsGlobal._TypeDataBase.None, "") <> -1, True, False)
        Else
            Dim objTbFiBedehiKosorAccess As New ClsTbFiBedehiKosorAccess
            _Modify_FiBedehiKosor = objTbFiBedehiKosorAccess._Update(objTbFiBedehiKosorInfo)
        End If
        ''''''''ghesmat motmaen bor vojoodie serial dare ke yani ghablan madid dr esham e khode shakhs dr moghe' go kardan
        '' va loazem nist ezafe kard ya delet bsod
        If _Modify_FiBedehiKosor = True Then
            Dim objTbDBedehiKosorData As New ClsTbDBedehiKosorData.infoTable()
            objTbDBedehiKosorData._ID_TbHBedehiKosor = Me._Nserial_HBedehiKosor
            objTbDBedehiKosorData._ID_TbDBedehiKosor = IIf(IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("ID_TbDBedehiKosor")), -1, _Var_DatarowClsTbFiBedehiKosorData("ID_TbDBedehiKosor"))
            If Not IsNothing(_Var_DatarowClsTbFiBedehiKosorData("Id_TbHokms")) AndAlso Not IsDBNull(_Var_DatarowClsTbFiBedehiKosorData("Id_TbHokms")) Then
                objTbDBedehiKosorData._ID_TbHokms = _Var_DatarowClsTbFiBedehiKosorData("Id_TbHokms")
                Dim objTbDBedehiKosorAccess As New ClsTbDBedehiKosorAccess
                _Modify_FiBedehiKosor = objTbDBedehiKosorAccess._Update(objTbDBedehiKosorData)
            End If
        End If
    End Function
    ''' <summary>
    ''' Reads every field from the dialog's controls and marks each one as updated. _Nserial_Hokm
    ''' comes back by reference holding the saved serial, or -1 on any failure, and the Boolean
    ''' return mirrors it.
    ''' </summary>
    Public Shared Function _ModifyHokm(ByVal objFrmInsertHokmBedehiKosor As FrmInsertHokmBedehiKosor, ByRef _Nserial_Hokm As Long, ByVal _Nserial_Id_Prs As Long, ByVal _Var_GrdInfo_Hokm As Janus.Windows.GridEX.GridEX) As Boolean
        Dim objTBHokms As New ClsTbHokms.InfoTable

        objTBHokms._DtEjra = objFrmInsertHokmBedehiKosor.TxtDtEjra.Text
        objTBHokms._Update_DtEjra = ClsGlobal._Updated._Yes
        objTBHokms._DtSodor = objFrmInsertHokmBedehiKosor.TxtDtSodor.Text
        objTBHokms._Update_DtSodor = ClsGlobal._Updated._Yes
        objTBHokms._SnHokm = objFrmInsertHokmBedehiKosor.TxtSnHokm.Text
        objTBHokms._Update_SnHokm = ClsGlobal._Updated._Yes
        objTBHokms._Goroh = objFrmInsertHokmBedehiKosor.NumTabaghe.Value
        objTBHokms._Update_Goroh = ClsGlobal._Updated._Yes
        objTBHokms._For_TypeBedehi = CInt(objFrmInsertHokmBedehiKosor.CmbSelected_Hokm_For_Bedehi.SelectedValue)
        objTBHokms._Update_For_TypeBedehi = ClsGlobal._Updated._Yes
        objTBHokms._Madrak = objFrmInsertHokmBedehiKosor.CmbMadrak.SelectedValue
        objTBHokms._Update_Madrak = ClsGlobal._Updated._Yes
        objTBHokms._Reshte_Madrak = objFrmInsertHokmBedehiKosor.TxtReshteMadrak.Text
        objTBHokms._Update_Reshte_Madrak = ClsGlobal._Updated._Yes
        objTBHokms._Paye = objFrmInsertHokmBedehiKosor.NumPaye.Value
        objTBHokms._Update_Paye = ClsGlobal._Updated._Yes
        objTBHokms._TypeEstekhdam = CInt(objFrmInsertHokmBedehiKosor.CmbTypeEstestekhdam.SelectedValue)
        objTBHokms._Update_TypeEstekhdam = ClsGlobal._Updated._Yes
        objTBHokms._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
        objTBHokms._Id_TbUser = ClsGlobal._CurrentUser
        objTBHokms._ID_TbHBedehiKosor = objFrmInsertHokmBedehiKosor._NSerial_TbHbedhiOKosor
        ' The dialog's serial decides the action: -1 inserts, and _Insert's return becomes the new
        ' serial; any other value updates and keeps that serial only if _Update succeeds.
        _Nserial_Hokm = objFrmInsertHokmBedehiKosor._NSerial_Hokm
        ' A person serial of -1 leaves _Id_TbPrs unassigned on the info object.
        If Not (_Nserial_Id_Prs = -1) Then
            objTBHokms._Id_TbPrs = _Nserial_Id_Prs
        End If
        Dim objTbHokmsAccess As New ClsTbHokmsAccess
        If _Nserial_Hokm = -1 Then
            objTBHokms._Id_TbHokms = _Nserial_Hokm
            _Nserial_Hokm = objTbHokmsAccess._Insert(objTBHokms, ClsGlobal._TypeDataBase.None, "")
        Else
            objTBHokms._Id_TbHokms = _Nserial_Hokm
            _Nserial_Hokm = IIf(objTbHokmsAccess._Update(objTBHokms) = True, _Nserial_Hokm, -1)
        End If
        ' Runs only when a grid is passed and the save succeeded. The grid's DataSource must be a
        ' DataTable, since it is assigned directly to DataView.Table.
        If Not (IsNothing(_Var_GrdInfo_Hokm)) And Not (_Nserial_Hokm = -1) Then
            Dim objTbDBedehiKosorView As New DataView
            Dim _DataRowview As DataRowView
            objTbDBedehiKosorView.Table = _Var_GrdInfo_Hokm.DataSource
            ' The filter is built by concatenation. For example, a selected type of 2 gives
            ' For_TypeBedehi_TbDBedehiKosor=2, so only detail rows of the chosen type are linked
            ' to this hokm.
            objTbDBedehiKosorView.RowFilter = "For_TypeBedehi_TbDBedehiKosor=" & objTBHokms._For_TypeBedehi
            For Each _DataRowview In objTbDBedehiKosorView
                If Not IsDBNull(_DataRowview("For_TypeBedehi_TbDBedehiKosor")) Then
                    Dim objTbDBedehiKosorData As New ClsTbDBedehiKosorData.infoTable()
                    objTbDBedehiKosorData._ID_TbDBedehiKosor = _DataRowview("ID_TbDBedehiKosor")
                    objTbDBedehiKosorData._ID_TbHokms = _Nserial_Hokm
                    ' The first failed link sets the serial to -1 and ends the loop, so the caller
                    ' gets -1 and False even though the hokm itself was saved.
                    _Nserial_Hokm = IIf(New ClsTbDBedehiKosorAccess()._Update(objTbDBedehiKosorData) = True, _Nserial_Hokm, -1)
                    If _Nserial_Hokm = -1 Then Exit For
                End If
            Next
        End If

        Return IIf(_Nserial_Hokm = -1, False, True)
    End Function
#End Region
End Class
