' Gathers a person's records for the retirement form. Two routines search for imported cumulative
' decrees or Form 502 records, and ProcessAhkam keeps offering the Excel import form until rows
' appear or the user stops. A third turns received confirmed decrees into this form's decree rows.
' A set of shared builders copies an InfoTable's fields into a new row of the matching table.
' ProcessAhkam uses the person number it is given and passes any rows it finds to
' FrmShowConfigureData, while the instance routines read the form's own _Nserial. Every builder
' takes the form and person numbers from its parameters, not from the InfoTable, and returns the
' row without adding it.
Partial Public Class FrmStage580

    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
#End Region
    ''' <summary>
    ''' The first pass searches without asking. The second asks whether to import the person's
    ''' cumulative decree and shows FrmInsertDataExcel, and later passes report that the chosen file
    ''' held nothing for this person and ask again. After any later pass whose dialog returned OK,
    ''' the search runs again. The loop ends when rows are found, when the import dialog closes with
    ''' anything but OK, or when the user answers No.
    ''' </summary>
    Public Shared Sub ProcessAhkam(ByVal _Var_Nserial As Long)
        Dim _ObjInfo As New ClsTbItemHokmBazneshastegiView.InfoTable
        Dim _Obj As ClsTbItemHokmBazneshastegiView
        _ObjInfo._ID_TbPrs = _Var_Nserial
        ' Starting from an empty view makes Rows.Count 0, so the loop always runs its first,
        ' searching pass.
        _Obj = New ClsTbItemHokmBazneshastegiView
        Dim count% = 0
        Dim _res As DialogResult = DialogResult.OK
        While (_Obj.Rows.Count = 0 And _res = Windows.Forms.DialogResult.OK)
            ' A fresh import form is built on every pass, even the first, which never shows it.
            Dim _Frm As New FrmInsertDataExcel
            _Frm.StartPosition = FormStartPosition.Manual
            _Frm._Type_Recall = FrmInsertDataExcel.Recall.Recalled
            _Frm._Selection = FrmInsertDataExcel._Select.Header_by_Item_Hokm_Form580_UpdateAll
            If count% = 0 Then
                Dim _ObjAccess As New ClsTbInputHeaderAllHokmAccess
                ' Because the first pass searches at once, a person whose decrees are already
                ' stored never sees a prompt.
                _Obj = _ObjAccess._SearchView_Last(_ObjInfo, ClsGlobal._TypeDataBase.None, "")
            ElseIf count% = 1 Then
                ' This branch is reached only when the first search found nothing.
                If MessageBox.Show("لطفاً ابتدا احکام پرسنلی را در سیستم تغذیه نمایید.آیا مایل به تغذیه اطلاعات حکم تجمعی فرد مورد نظر در نرم افزار می باشید؟", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    _res = _Frm.ShowDialog
                Else
                    ' Cancel plus Exit While leaves the loop at once with _Obj still empty, so the
                    ' configure dialog below is skipped.
                    _res = DialogResult.Cancel
                    Exit While
                End If
            ElseIf count% > 1 Then
                ' This branch runs only after an import that closed with OK but whose new search
                ' still found nothing for this person.
                If MessageBox.Show("در فایل مورد نظر اطلاعاتی برای این پرسنل وجود ندارد.آیا دوباره مایل به تغذیه اطلاعات حکم تجمعی فرد مورد نظر در نرم افزار می باشید؟", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    _res = _Frm.ShowDialog
                Else
                    _res = DialogResult.Cancel
                    Exit While
                End If
            End If
            ' The count% > 0 test keeps the first pass from searching twice. After an import
            ' closed with OK, the fresh search decides whether the loop goes on.
            If _res = DialogResult.OK And count% > 0 Then
                Dim _ObjAccess As New ClsTbInputHeaderAllHokmAccess
                _Obj = _ObjAccess._SearchView_Last(_ObjInfo, ClsGlobal._TypeDataBase.None, "")
            End If
            count% += 1
        End While
        ' Both finding rows and giving up end here, and only found rows open the configure dialog,
        ' together with the person number.
        If _Obj.Rows.Count <> 0 Then
            Dim _Frm As New FrmShowConfigureData
            _Frm.objClsTbItemHokmBazneshastegiView = _Obj
            _Frm._NSerial = _Var_Nserial
            _Frm.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' The person's received decrees (stored by ProcessAhkam) of the two years before the form's
    ''' date become this form's decree rows, as decrees taken from the personnel system are
    ''' stored (_Modify_TbHokm): each runs to the next one's start, the last to the form's date,
    ''' at 100 %, and each received amount Fi_X is the decree's X_Hokm and the form's X. A received
    ''' date of eight digits (14020101) is the date 1402/01/01. A received decree whose start is
    ''' that of one of the form's decree rows (Show above 1000 or not set), or whose period
    ''' overlaps one, is not stored, so no day counts twice and pressing the command twice adds
    ''' nothing.
    ''' </summary>
    Sub _Insert_Received_Hokm()
        Dim _Info As New ClsTbHokmBazneshastegiConfirmed_ForForm580Data.InfoTable With {._ID_TbPrs = _Nserial}
        ' On Network or Local_SqlExperss the search is given database type None, and on any other
        ' type it is given FromTemp. Sorting by Dtstart makes each row's successor in the view the
        ' next decree in time.
        Dim _Dv As New DataView(New ClsTbHokmBazneshastegiConfirmedAccess()._Search(_Info, IIf(ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Network Or ClsGlobal._Current_DataBase = ClsGlobal._TypeDataBase.Local_SqlExperss, ClsGlobal._TypeDataBase.None, ClsGlobal._TypeDataBase.FromTemp), ""), "", "Dtstart", DataViewRowState.CurrentRows)
        ' _Dt(i) gives row i's start as yyyy/mm/dd text, and _Dt(Count), one past the last row,
        ' gives the form date _DtEjra_Global. For an eight-character start such as 13991215,
        ' Insert(6, "/") gives 139912/15 and then Insert(4, "/") gives 1399/12/15. Inserting at 6
        ' first leaves position 4 unchanged. Starts of any other length pass through as they are.
        Dim _Dt = Function(i As Integer) If(i = _Dv.Count, _DtEjra_Global, If(CStr(_Dv(i)("Dtstart")).Length = 8, CStr(_Dv(i)("Dtstart")).Insert(6, "/").Insert(4, "/"), CStr(_Dv(i)("Dtstart"))))
        For i As Integer = 0 To _Dv.Count - 1
            ' Dates are compared as text, so they order by date only when all are written in the
            ' same padded yyyy/mm/dd form. The lower bound is the form date with its year lowered
            ' by two: for a form date of 1403/05/10 it is 1401/05/10. A decree starting before
            ' that bound, or on or after the form date, is skipped.
            If _Dt(i) < (CInt(_DtEjra_Global.Substring(0, 4)) - 2) & _DtEjra_Global.Substring(4) Or _Dt(i) >= _DtEjra_Global Then Continue For
            ' The end is the next decree's start when that comes before the form date, and the
            ' form date otherwise. For the last row, _Dt(i + 1) is the form date itself.
            ' _Show_None_Calc is the text "1" joined to the current region value, not a sum.
            Dim _Hokm As New ClsHokm.InfoTable With {._ID_TbH580 = _Nserial_TbH580, ._Id_TbPrs = _Nserial, ._ID_TbUser = ClsGlobal._CurrentUser, ._Type_For_Form_Hokm = _Var_Type_For_Form,
                                                     ._Type = ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel, ._Show_None_Calc = "1" & ClsGlobal._CurrentMantaghe, ._DtStart = _Dt(i), ._DtEnd = If(_Dt(i + 1) < _DtEjra_Global, _Dt(i + 1), _DtEjra_Global), ._DarsadZarib = 100}
            ' And binds tighter than Or, so the filter means: same start, or (existing start
            ' before the new end and existing end after the new start), with the Show test
            ' applying to both. Quotes are stripped so a date cannot break the expression. An
            ' existing row from 1402/01/01 to 1402/07/01 blocks a new one from 1402/03/01 to
            ' 1402/09/01. A new one starting on 1402/07/01 passes, because the end test is strict.
            If objClsHokm.Select("(Dtstart='" & _Hokm._DtStart.Replace("'", "") & "' or Dtstart<'" & _Hokm._DtEnd.Replace("'", "") & "' and DtEnd>'" & _Hokm._DtStart.Replace("'", "") & "') and (Show > 1000 or Show is null)").Length > 0 Then Continue For
            ' The year is the first four characters of the start date.
            _Hokm._Sal = _Hokm._DtStart.Substring(0, 4)
            _Hokm._Per = ClsGlobal.Calc_Per_Bazneshastegi(_Hokm._DtStart, _Hokm._DtEnd, 0, 0, 0, False)
            ' Each Fi_ column is copied by reflection into up to two fields, so Fi_Shoghl fills
            ' both _Shoghl_Hokm and _Shoghl. A field that does not exist comes back Nothing and is
            ' passed over, as are DBNull values. Other values go through Convert.ChangeType to the
            ' field's type, which throws if the value cannot convert. Columns without the Fi_
            ' prefix still look up fields but never write them.
            For Each _Col As DataColumn In _Dv.Table.Columns
                For Each _Field In {GetType(ClsHokm.InfoTable).GetField(_Col.ColumnName.Replace("Fi_", "_") & "_Hokm"), GetType(ClsHokm.InfoTable).GetField(_Col.ColumnName.Replace("Fi_", "_"))}
                    If _Col.ColumnName.StartsWith("Fi_") AndAlso _Field IsNot Nothing AndAlso Not IsDBNull(_Dv(i)(_Col.ColumnName)) Then _Field.SetValue(_Hokm, Convert.ChangeType(_Dv(i)(_Col.ColumnName), _Field.FieldType))
                Next
            Next
            _Modify_TbHokm(_Hokm, _DtEjra_Global, _Nserial_TbH580, _Nserial, objClsHokm, 0)
        Next
    End Sub
    ''' <summary>
    ''' Searches the person's 502 records and returns OK when any exist and Retry when none do.
    ''' Either value ends the loop on its first pass, because the loop runs only while res is OK.
    ''' </summary>
    Public Function PrepareSavabegh502() As DialogResult
        Dim _ObjInfo As New ClsTbSavabegh502Data.infoTable
        Dim _Obj As ClsTbSavabegh502Data
        ' Unlike the shared ProcessAhkam, this routine takes the person number from the form's
        ' _Nserial.
        _ObjInfo._ID_TbPrs = _Nserial
        _Obj = New ClsTbSavabegh502Data
        Dim count = 0
        Dim res As DialogResult = DialogResult.OK
        While (_Obj.Rows.Count = 0 And res = Windows.Forms.DialogResult.OK)
            Dim _Frm As New FrmInsertDataExcel
            _Frm.StartPosition = FormStartPosition.Manual
            _Frm._Type_Recall = FrmInsertDataExcel.Recall.Recalled
            _Frm._Selection = FrmInsertDataExcel._Select.Savabegh502
            If count = 0 Then
                Dim _ObjAccess As New ClsTbSavabegh502Access
                _Obj = _ObjAccess._Search(_ObjInfo, ClsGlobal._TypeDataBase.None, "")
                If _Obj.Rows.Count <> 0 Then
                    res = DialogResult.OK
                Else
                    res = DialogResult.Retry
                End If
            ElseIf count = 1 Then
                If MessageBox.Show("لطفاً ابتدا سوابق فرم 502 را در سیستم تغذیه نمایید.آیا مایل به تغذیه سوابق فرم 502 فرد مورد نظر در نرم افزار می باشید؟", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    res = _Frm.ShowDialog()
                Else
                    res = DialogResult.Cancel
                    Exit While
                End If
            ElseIf count > 1 Then
                If MessageBox.Show("در فایل مورد نظر اطلاعاتی برای این پرسنل وجود ندارد.آیا دوباره مایل به تغذیه سوابق فرم 502 فرد مورد نظر در نرم افزار می باشید؟", "", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    res = _Frm.ShowDialog()
                Else
                    res = DialogResult.Cancel
                    Exit While
                End If
            End If
            If res = DialogResult.OK And count > 0 Then
                Dim _ObjAccess As New ClsTbSavabegh502Access
                _Obj = _ObjAccess._Search(_ObjInfo, ClsGlobal._TypeDataBase.None, "")
            End If
            count += 1
        End While
        Return res
    End Function

    ''' <summary>
    ''' Fills a row made by NewRow on a fresh ClsHokm, which is not added to any table here. info is
    ''' passed ByRef but only read. Some columns take fields of other names, such as
    ''' FogholadeRotbeBandi from _RotbeBandi and RotbeShoghli from _Rotbe. Some columns are assigned
    ''' twice from the same field, so a change to one of those sources must be made in both places,
    ''' or the later assignment decides.
    ''' </summary>
    Public Shared Function _Fill_Var_Row_ClsHokm(ByRef info As ClsHokm.InfoTable, ByVal _Var_Nserial_Main As Long, ByVal _Var_Nserial_Prs As Long) As DataRow
        Dim _Obj As New ClsHokm
        Dim _Var_Row As DataRow = _Obj.NewRow
        _Var_Row("Per") = info._Per
        _Var_Row("Shoghl") = info._Shoghl
        _Var_Row("FogholadeModiriat") = info._FogholadeModiriat
        _Var_Row("Shaghel") = info._Shaghel
        _Var_Row("FogholadeIsarGari") = info._FogholadeIsargari
        _Var_Row("FogholadeShoghl") = info._FogholadeShoghl
        _Var_Row("KhGang") = info._KhGang
        _Var_Row("FogholadeSakhtiKar") = info._FogholadeSakhtiKar
        _Var_Row("FogholAdeNeshanhaiDolai") = info._FogholAdeNeshanhaiDolai
        _Var_Row("Tadil") = info._Tadil
        _Var_Row("TafavotBandYe98") = info._TafavotBandYe98
        _Var_Row("FogholadeIsarGari51") = info._FogholadeIsargari51
        _Var_Row("Vige") = info._Vige
        _Var_Row("TafavotTatbigh") = info._TafavotTatbigh
        _Var_Row("TafavotTatbigh_Maghamat") = info._TafavotTatbigh_Maghamat
        _Var_Row("MabeoTefavoteT2BandZM87Isaragran") = info._MabeoTefavoteT2BandZM87Isaragran
        _Var_Row("HadeaghlDaryafti") = info._HadeaghlDaryafti
        _Var_Row("FogholadeIsarGari51") = info._FogholadeIsargari51
        _Var_Row("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400") = info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400
        _Var_Row("Aelemandi") = info._Aelemandi
        _Var_Row("Olad") = info._Olad
        _Var_Row("BadiAbohava") = info._BadiAbohava
        _Var_Row("ToseaYafteh") = info._ToseaYafteh

        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1403") = info._TafavotTatbigh_J_1_B_Alef_T_12_1403
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1402") = info._TafavotTatbigh_J_1_B_Alef_T_12_1402
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1401") = info._TafavotTatbigh_J_1_B_Alef_T_12_1401
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1400") = info._TafavotTatbigh_J_1_B_Alef_T_12_1400
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1399") = info._TafavotTatbigh_J_1_B_Alef_T_12_1399
        ' The total adds only the 1403, 1402 and 1401 parts: 100, 200 and 300 give 600. The 1400
        ' and 1399 values stored just above are not included.
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12") = info._TafavotTatbigh_J_1_B_Alef_T_12_1403 + info._TafavotTatbigh_J_1_B_Alef_T_12_1402 + info._TafavotTatbigh_J_1_B_Alef_T_12_1401
        _Var_Row("FogholadeRotbeBandi") = info._RotbeBandi
        _Var_Row("TafavotTatbighSal90") = info._TafavotTatbighSal90
        _Var_Row("TafavotTatbighKalanshahr") = info._TafavotTatbighKalanshahr
        _Var_Row("FogholadeHemayatGhazai") = info._FogholadeHemayatGhazai
        _Var_Row("Tarmim") = info._Tarmim
        _Var_Row("FogholadeTakhassosi") = info._FogholadeTakhassosi
        _Var_Row("FogholadeKhas") = info._FogholadeKhas
        _Var_Row("FogholadeMashaghelKhadamati") = info._FogholadeMashaghelKhadamati
        _Var_Row("FogholadeModiriat_BandZ") = info._FogholadeModiriat_BandZ
        _Var_Row("FogholadeShoghl_BandZ") = info._FogholadeShoghl_BandZ
        _Var_Row("Score_Vige") = info._Score_Vige
        _Var_Row("Score_FogholadeRotbeBandi") = info._Score_RotbeBandi
        _Var_Row("Calculated_Parameter") = info._Calculated_Parameter
        _Var_Row("Course") = info._Course
        _Var_Row("RotbeShoghli") = info._Rotbe
        _Var_Row("PerfectTalent") = info._PerfectTalent
        _Var_Row("Rank") = info._Rank
        _Var_Row("RotbeHerfei") = info._RotbeHerfei
        _Var_Row("GradeRotbe") = info._GradeRotbe
        _Var_Row("Tabaghe") = info._Tabaghe
        _Var_Row("Raste") = info._Raste
        _Var_Row("Post_Maghamat") = info._Post_Maghamat
        _Var_Row("Shoghl_Hokm") = info._Shoghl_Hokm
        _Var_Row("FogholadeModiriat_Hokm") = info._FogholadeModiriat_Hokm
        _Var_Row("Shaghel_Hokm") = info._Shaghel_Hokm
        _Var_Row("FogholadeIsarGari_Hokm") = info._FogholadeIsargari_Hokm
        _Var_Row("FogholadeShoghl_Hokm") = info._FogholadeShoghl_Hokm
        _Var_Row("KhGang_Hokm") = info._KhGang_Hokm
        _Var_Row("FogholadeSakhtiKar_Hokm") = info._FogholadeSakhtiKar_Hokm
        _Var_Row("FogholAdeNeshanhaiDolai_Hokm") = info._FogholAdeNeshanhaiDolai_Hokm
        _Var_Row("Score_Tadil_Hokm") = info._Score_Tadil_Hokm
        _Var_Row("Score_TafavotBandYe98_Hokm") = info._Score_TafavotBandYe98_Hokm
        _Var_Row("FogholadeIsarGari51_Hokm") = info._FogholadeIsargari51_Hokm
        _Var_Row("Vige_Hokm") = info._Vige_Hokm
        _Var_Row("TafavotTatbigh_Hokm") = info._TafavotTatbigh_Hokm
        _Var_Row("TafavotTatbigh_Maghamat_Hokm") = info._TafavotTatbigh_Maghamat_Hokm
        _Var_Row("MabeoTefavoteT2BandZM87Isaragran_Hokm") = info._MabeoTefavoteT2BandZM87Isaragran_Hokm
        _Var_Row("HadeaghlDaryafti_Hokm") = info._HadeaghlDaryafti_Hokm
        _Var_Row("FogholadeIsarGari51_Hokm") = info._FogholadeIsargari51_Hokm
        _Var_Row("KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm") = info._KaheshNashiazAjraie_J_1_B_Alef_T_12_1400_Hokm
        _Var_Row("Aelemandi_Hokm") = info._Aelemandi_Hokm
        _Var_Row("Olad_Hokm") = info._Olad_Hokm
        _Var_Row("BadiAbohava_Hokm") = info._BadiAbohava_Hokm
        _Var_Row("ToseaYafteh_Hokm") = info._ToseaYafteh_Hokm
        _Var_Row("Course_Hokm") = info._Course_Hokm
        _Var_Row("Rotbe_Hokm") = info._Rotbe_Hokm
        _Var_Row("PerfectTalent_Hokm") = info._PerfectTalent_Hokm
        _Var_Row("Rank_Hokm") = info._Rank_Hokm
        _Var_Row("RotbeHerfei_Hokm") = info._RotbeHerfei_Hokm
        _Var_Row("GradeRotbe_Hokm") = info._GradeRotbe_Hokm
        _Var_Row("Tabaghe_Hokm") = info._Tabaghe_Hokm
        _Var_Row("Raste_Hokm") = info._Raste_Hokm
        _Var_Row("Post_Maghamat_Hokm") = info._Post_Maghamat_Hokm
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm") = info._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm") = info._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm") = info._TafavotTatbigh_J_1_B_Alef_T_12_1400_Hokm
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm") = info._TafavotTatbigh_J_1_B_Alef_T_12_1399_Hokm
        ' The decree total adds only the 1402 and 1401 parts, so 200 and 300 give 500. No 1403
        ' decree column is set in this row.
        _Var_Row("TafavotTatbigh_J_1_B_Alef_T_12_Hokm") = info._TafavotTatbigh_J_1_B_Alef_T_12_1402_Hokm + info._TafavotTatbigh_J_1_B_Alef_T_12_1401_Hokm
        _Var_Row("FogholadeRotbeBandi_Hokm") = info._RotbeBandi_Hokm
        _Var_Row("TafavotTatbighSal90_Hokm") = info._TafavotTatbighSal90_Hokm
        _Var_Row("TafavotTatbighKalanshahr_Hokm") = info._TafavotTatbighKalanshahr_Hokm
        _Var_Row("FogholadeHemayatGhazai_Hokm") = info._FogholadeHemayatGhazai_Hokm
        _Var_Row("Tarmim_Hokm") = info._Tarmim_Hokm
        _Var_Row("FogholadeTakhassosi_Hokm") = info._FogholadeTakhassosi_Hokm
        _Var_Row("FogholadeKhas_Hokm") = info._FogholadeKhas_Hokm
        _Var_Row("FogholadeMashaghelKhadamati_Hokm") = info._FogholadeMashaghelKhadamati_Hokm
        _Var_Row("FogholadeModiriat_BandZ_Hokm") = info._FogholadeModiriat_BandZ_Hokm
        _Var_Row("FogholadeShoghl_BandZ_Hokm") = info._FogholadeShoghl_BandZ_Hokm
        _Var_Row("Post") = info._Post
        _Var_Row("ID_TbPost") = info._ID_TbPost
        _Var_Row("CodePost_Calrorio") = info._CodePost_Calrorio
        _Var_Row("Score") = info._Score
        ' The form and person numbers come from the parameters; info._ID_TbH580 and info._Id_TbPrs
        ' are not read.
        _Var_Row("ID_TbH580") = _Var_Nserial_Main
        _Var_Row("Id_TbPrs") = _Var_Nserial_Prs
        _Var_Row("Id_TbHokm") = info._Id_TbHokm
        _Var_Row("Sal") = info._Sal
        _Var_Row("Dtstart") = info._DtStart
        _Var_Row("DtEnd") = info._DtEnd
        _Var_Row("DarsadZarib") = info._DarsadZarib
        _Var_Row("Tadil_Hokm") = info._Tadil_Hokm
        _Var_Row("TafavotBandYe98_Hokm") = info._TafavotBandYe98_Hokm
        _Var_Row("Score_FogholadeModiriat_BandZ") = info._Score_FogholadeModiriat_BandZ
        _Var_Row("Score_FogholadeModiriat_BandZ_Hokm") = info._Score_FogholadeModiriat_BandZ_Hokm
        _Var_Row("Score_FogholadeShoghl_BandZ") = info._Score_FogholadeShoghl_BandZ
        _Var_Row("Score_FogholadeShoghl_BandZ_Hokm") = info._Score_FogholadeShoghl_BandZ_Hokm
        _Var_Row("FogholadeModiriat_BandZ") = info._FogholadeModiriat_BandZ
        _Var_Row("Year_Last_Fi_Tadil") = info._Year_Last_Fi_Tadil
        _Var_Row("Year_Last_Fi_TafavotBandYe98") = info._Year_Last_Fi_TafavotBandYe98
        _Var_Row("Last_Tadil_Hokm") = info._Last_Tadil_Hokm
        _Var_Row("Last_TafavotBandYe98_Hokm") = info._Last_TafavotBandYe98_Hokm
        _Var_Row("Max_Score_Tadil_Hokm") = info._Max_Score_Tadil_Hokm
        _Var_Row("Max_Score_TafavotBandYe98_Hokm") = info._Max_Score_TafavotBandYe98_Hokm
        _Var_Row("Max_Score_Tadil") = info._Max_Score_Tadil
        _Var_Row("Max_Score_TafavotBandYe98") = info._Max_Score_TafavotBandYe98
        _Var_Row("Score_Aelemandi") = info._Score_Aelemandi
        _Var_Row("Score_Aelemandi_Hokm") = info._Score_Aelemandi_Hokm
        _Var_Row("Score_FogholadeHemayatGhazai") = info._Score_FogholadeHemayatGhazai
        _Var_Row("Score_FogholadeHemayatGhazai_Hokm") = info._Score_FogholadeHemayatGhazai_Hokm
        _Var_Row("Score_FogholadeIsarGari") = info._Score_FogholadeIsargari
        _Var_Row("Score_FogholadeIsarGari_Hokm") = info._Score_FogholadeIsargari_Hokm
        _Var_Row("Score_FogholadeModiriat") = info._Score_FogholadeModiriat
        _Var_Row("Score_FogholadeModiriat_Hokm") = info._Score_FogholadeModiriat_Hokm
        _Var_Row("Score_FogholAdeNeshanhaiDolai") = info._Score_FogholAdeNeshanhaiDolai
        _Var_Row("Score_FogholAdeNeshanhaiDolai_Hokm") = info._Score_FogholAdeNeshanhaiDolai_Hokm
        _Var_Row("Score_FogholadeSakhtiKar") = info._Score_FogholadeSakhtiKar
        _Var_Row("Score_FogholadeSakhtiKar_Hokm") = info._Score_FogholadeSakhtiKar_Hokm
        _Var_Row("Score_FogholadeShoghl") = info._Score_FogholadeShoghl
        _Var_Row("Score_FogholadeShoghl_Hokm") = info._Score_FogholadeShoghl_Hokm
        _Var_Row("Score_KhGang") = info._Score_KhGang
        _Var_Row("Score_KhGang_Hokm") = info._Score_KhGang_Hokm
        _Var_Row("Score_Olad") = info._Score_Olad
        _Var_Row("Score_Olad_Hokm") = info._Score_Olad_Hokm
        _Var_Row("Score_FogholadeRotbeBandi") = info._Score_RotbeBandi
        _Var_Row("Score_RotbeBandi_Hokm") = info._Score_RotbeBandi_Hokm
        _Var_Row("Score_Shaghel") = info._Score_Shaghel
        _Var_Row("Score_Shaghel_Hokm") = info._Score_Shaghel_Hokm
        _Var_Row("Score_Shoghl") = info._Score_Shoghl
        _Var_Row("Score_Shoghl_Hokm") = info._Score_Shoghl_Hokm
        _Var_Row("Score_Tadil") = info._Score_Tadil
        _Var_Row("Score_Tadil_Hokm") = info._Score_Tadil_Hokm
        _Var_Row("Score_TafavotBandYe98") = info._Score_TafavotBandYe98
        _Var_Row("Score_TafavotBandYe98_Hokm") = info._Score_TafavotBandYe98_Hokm
        _Var_Row("Score_Tarmim") = info._Score_Tarmim
        _Var_Row("Score_Tarmim_Hokm") = info._Score_Tarmim_Hokm
        _Var_Row("Score_FogholadeTakhassosi") = info._Score_FogholadeTakhassosi
        _Var_Row("Score_FogholadeTakhassosi_Hokm") = info._Score_FogholadeTakhassosi_Hokm
        _Var_Row("Score_FogholadeKhas") = info._Score_FogholadeKhas
        _Var_Row("Score_FogholadeKhas_Hokm") = info._Score_FogholadeKhas_Hokm
        _Var_Row("Score_FogholadeMashaghelKhadamati") = info._Score_FogholadeMashaghelKhadamati
        _Var_Row("Score_FogholadeMashaghelKhadamati_Hokm") = info._Score_FogholadeMashaghelKhadamati_Hokm
        _Var_Row("Score_Vige") = info._Score_Vige
        _Var_Row("Score_Vige_Hokm") = info._Score_Vige_Hokm
        ' A _Show_None_Calc of 0 becomes 10000 plus the current region, so region 7 gives 10007.
        ' That is above 1000, so the overlap filter in _Insert_Received_Hokm counts the row as one
        ' of the form's own. Any other value is stored unchanged. IIf evaluates both branches
        ' before choosing.
        _Var_Row("Show") = IIf(info._Show_None_Calc = 0, 10000 + ClsGlobal._CurrentMantaghe, info._Show_None_Calc)
        _Var_Row("Score") = info._Score
        _Var_Row("Type") = info._Type
        _Var_Row("MSum") = info._MSum
        _Var_Row("MSum_Hokm") = info._MSum_Hokm
        Return _Var_Row
    End Function
    ''' <summary>
    ''' Columns carry a _TbOne suffix, but the person column is plain Id_TbPrs and the user column
    ''' is _ID_TbUser with a leading underscore. Because the other tables name these differently,
    ''' column names cannot be copied between builders.
    ''' </summary>
    Public Shared Function _Fill_Var_Row_ClsTbOne(ByRef info As ClsTbOne.InfoTable, ByVal _Var_Nserial_Main As Long, ByVal _Var_Nserial_Prs As Long) As DataRow
        Dim _Obj As New ClsTbOne
        Dim _Var_Row As DataRow = _Obj.NewRow
        _Var_Row("Days_TbOne") = info._Days
        _Var_Row("DaysBime_TbOne") = info._DaysBime
        _Var_Row("EndDate_TbOne") = info._EndDate
        _Var_Row("ID_TabOne") = info._ID_TabOne
        _Var_Row("ID_TabOne_Transfer") = info._ID_TabOne_Transfer
        _Var_Row("ID_TbH580") = _Var_Nserial_Main
        _Var_Row("Id_TbPrs") = _Var_Nserial_Prs
        _Var_Row("_ID_TbUser") = info._ID_TBUser
        _Var_Row("Month_TbOne") = info._Month
        _Var_Row("MonthsBime_TbOne") = info._MonthsBime
        _Var_Row("Sharhe_TbOne") = info._Sharhe
        _Var_Row("SharheBime_TbOne") = info._SharheBime
        _Var_Row("StartDate_TbOne") = info._StartDate
        _Var_Row("Type_For_Form_TbOne") = info._Type_For_Form_TbOne
        ' The column is named By_Bime_TbOne but its value comes from _By_Sanavat_Bime_TbOne.
        _Var_Row("By_Bime_TbOne") = info._By_Sanavat_Bime_TbOne
        _Var_Row("Years_TbOne") = info._Years
        _Var_Row("YearsBime_TbOne") = info._YearsBime
        Return _Var_Row
    End Function
    ''' <summary>
    ''' The ClsTbTwo row stores the person in Id_TbPrs_TbTwo and the user in ID_TbUser with no
    ''' suffix, and copies AccetedInSanavat_TbTwo as spelled.
    ''' </summary>
    Public Shared Function _Fill_Var_Row_ClsTbTwo(ByRef info As ClsTbTwo.InfoTable, ByVal _Var_Nserial_Main As Long, ByVal _Var_Nserial_Prs As Long) As DataRow
        Dim _Obj As New ClsTbTwo
        Dim _Var_Row As DataRow = _Obj.NewRow
        _Var_Row("Days_TbTwo") = info._Days
        _Var_Row("EndDate_TbTwo") = info._EndDate
        _Var_Row("ID_TbTwo") = info._ID_TbTwo
        _Var_Row("ID_TbTwo_Transfer") = info._ID_TbTwo_Transfer
        _Var_Row("ID_TbH580") = _Var_Nserial_Main
        _Var_Row("Id_TbPrs_TbTwo") = _Var_Nserial_Prs
        _Var_Row("ID_TbUser") = info._ID_TbUser
        _Var_Row("Months_TbTwo") = info._Months
        _Var_Row("Sharhe_TbTwo") = info._Sharhe
        _Var_Row("StartDate_TbTwo") = info._StartDate
        _Var_Row("Type_For_Form_TbTwo") = info._Type_For_Form_TbTwo
        _Var_Row("Years_TbTwo") = info._Years
        _Var_Row("AccetedInSanavat_TbTwo") = info._AccetedInSanavat_TbTwo
        Return _Var_Row
    End Function
    ''' <summary>
    ''' Mirrors the ClsTbTwo builder column for column, with _TbThree in place of _TbTwo.
    ''' </summary>
    Public Shared Function _Fill_Var_Row_ClsTbThree(ByRef info As ClsTbThree.InfoTable, ByVal _Var_Nserial_Main As Long, ByVal _Var_Nserial_Prs As Long) As DataRow
        Dim _Obj As New ClsTbThree
        Dim _Var_Row As DataRow = _Obj.NewRow
        _Var_Row("Days_TbThree") = info._Days
        _Var_Row("EndDate_TbThree") = info._EndDate
        _Var_Row("ID_TbThree") = info._ID_TbThree
        _Var_Row("ID_TbThree_Transfer") = info._ID_TbThree_Transfer
        _Var_Row("ID_TbH580") = _Var_Nserial_Main
        _Var_Row("Id_TbPrs_TbThree") = _Var_Nserial_Prs
        _Var_Row("ID_TbUser") = info._ID_TbUser
        _Var_Row("Months_TbThree") = info._Months
        _Var_Row("Sharhe_TbThree") = info._Sharhe
        _Var_Row("StartDate_TbThree") = info._StartDate
        _Var_Row("Type_For_Form_TbThree") = info._Type_For_Form_TbThree
        _Var_Row("Years_TbThree") = info._Years
        _Var_Row("AccetedInSanavat_TbThree") = info._AccetedInSanavat_TbThree
        Return _Var_Row
    End Function
    ''' <summary>
    ''' Several ClsTbFour columns differ from their fields: Day_TbFour takes _Days, Month_TbFour
    ''' takes _Months and Year_TbFour takes _Years. DtStart_TbFour and DtEnd_TbFour take _StartDate
    ''' and _EndDate, and Sharh_TbFour takes _Sharhe.
    ''' </summary>
    Public Shared Function _Fill_Var_Row_ClsTbFour(ByRef info As ClsTbFour.InfoTable, ByVal _Var_Nserial_Main As Long, ByVal _Var_Nserial_Prs As Long) As DataRow
        Dim _Obj As New ClsTbFour
        Dim _Var_Row As DataRow = _Obj.NewRow
        _Var_Row("bedhi_TbFour") = info._Bedhi
        _Var_Row("Day_TbFour") = info._Days
        _Var_Row("DayToDay_TbFour") = info._DayToDay
        _Var_Row("DtMadrak_TbFour") = info._DtMadrak
        _Var_Row("DtVariz_TbFour") = info._DtVariz
        _Var_Row("DtEnd_TbFour") = info._EndDate
        _Var_Row("ID_TbFour") = info._ID_TbFour
        _Var_Row("ID_TbFour_Transfer") = info._ID_TbFour_Transfer
        _Var_Row("ID_TbH580") = _Var_Nserial_Main
        _Var_Row("Id_TbPrs_TbFour") = _Var_Nserial_Prs
        _Var_Row("ID_TbUser") = info._ID_TbUser
        _Var_Row("MabKsr_TbFour") = info._MabKsr
        _Var_Row("Month_TbFour") = info._Months
        _Var_Row("Sharh_TbFour") = info._Sharhe
        _Var_Row("SnMadrak_TbFour") = info._SnMadrak
        _Var_Row("DtStart_TbFour") = info._StartDate
        _Var_Row("Tozih_TbFour") = info._Tozih
        _Var_Row("Year_TbFour") = info._Years
        Return _Var_Row
    End Function
    ''' <summary>
    ''' The ClsTbVares row stores the person in ID_TbPrs_TbVares, and Jens_TbVares takes _Jensiat.
    ''' ID_TbUser and ID_TbH580 carry no suffix. Both Msodor_TbVares and Msodor_Calrorio_TbVares are
    ''' copied, each from its own field.
    ''' </summary>
    Public Shared Function _Fill_Var_Row_ClsTbVares(ByRef info As ClsTbVares.InfoTable, ByVal _Var_Nserial_Main As Long, ByVal _Var_Nserial_Prs As Long) As DataRow
        Dim _Obj As New ClsTbVares
        Dim _Var_Row As DataRow = _Obj.NewRow
        _Var_Row("Bandg_TbVares") = info._Bandg
        _Var_Row("Code_TbVares") = info._Code
        _Var_Row("CShobe_TbVares") = info._CShobe
        _Var_Row("Danesh_TbVares") = info._Danesh
        _Var_Row("DtBorn_TbVares") = info._DtBorn
        _Var_Row("Family_TbVares") = info._Family
        _Var_Row("ID_TbVares") = info._ID_TbVares
        _Var_Row("ID_TbVares_Transfer") = info._ID_TbVares_Transfer
        _Var_Row("ID_TbH580") = _Var_Nserial_Main
        _Var_Row("ID_TbPrs_TbVares") = _Var_Nserial_Prs
        _Var_Row("ID_TbUser") = info._ID_TbUser
        _Var_Row("Jens_TbVares") = info._Jensiat
        _Var_Row("Malol_TbVares") = info._Malol_TbVares
        _Var_Row("Msodor_TbVares") = info._MSodor
        _Var_Row("Msodor_Calrorio_TbVares") = info._MSodor_Calrorio
        _Var_Row("Name_TbVares") = info._Name
        _Var_Row("Nbank_TbVares") = info._Nbank
        _Var_Row("Nesbat_TbVares") = info._Nesbat
        _Var_Row("NFather_TbVares") = info._NFather
        _Var_Row("Sahm_TbVares") = info._Sahm
        _Var_Row("Shahrestan_TbVares") = info._Shahrestan
        _Var_Row("ShHesab_TbVares") = info._ShHesab
        _Var_Row("Shobe_TbVares") = info._Shobe
        _Var_Row("ShSh_TbVares") = info._ShSh
        Return _Var_Row
    End Function
End Class
