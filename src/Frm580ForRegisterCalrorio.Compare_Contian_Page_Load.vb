' Checks whether the CALRORIO side holds the same data as this form for one registration stage,
' returning True only when every compared value agrees. For the identity and main-info stages it
' reads input values from the page in WbrMain by element id and compares them with the form's text
' boxes and combo boxes. For the decree, service-period and heir stages it compares row _Var_Index
' of a DataView over a local grid's data with the row at the same position in a CALRORIO table
' held outside the method, such as objClsHokm_CalrorioView or objClsTbOne. The shared field
' _Current_Level picks the stage, so the caller must set it and have the page, grids and CALRORIO
' tables loaded before calling. Dates are packed into digits and descriptions reduced to fixed
' words before comparing, and nulls are replaced by defaults on both sides.
Imports System.Data.SqlServerCe
Imports System.Resources
Imports System.Windows.Forms.MessageBoxDefaultButton
Imports System.Windows.Forms.MessageBoxButtons
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

#Region "متغیر"

#Region "CALRORIO"

    ''' <summary>
    ''' Compares the page, or the CALRORIO rows, for the current _Current_Level with local data and
    ''' returns False on the first difference found. _Var_Index picks the row in the row-based
    ''' stages. _Var_New and _Var_old are set only by the decree stage.
    ''' </summary>
    Function _Compare_Contian_Page_Load(Optional ByVal _Var_Index As Integer = 0, Optional ByRef _Var_New As String = "", Optional ByRef _Var_old As String = "") As Boolean
        ' Starts as an empty view. The row stages point it at a grid's source table, and the
        ' decree stage replaces it with the grid's own view, so each call sets its own filter and
        ' sort from scratch.
        Dim dvGrid As New DataView

        ' The result starts as True and checks can only clear it. A level not handled by the
        ' Select Case, or a page without a stage's guard element, therefore returns True without
        ' comparing anything. Some failing checks leave at once with Exit Function. Others only
        ' clear the flag and let later checks that test the flag fall through.
        _Compare_Contian_Page_Load = True
        ' _Current_Level is shared form state and chooses which page or table pair is compared, so
        ' it must be set before this call.
        Select Case _Current_Level
            Case _Level._Info_Hoviiati
                ' The national code on the page must equal TxtCmeli as raw text. A mismatch ends
                ' the check before any other element is read.
                If WbrMain.Document.GetElementById("txtNationalCode").GetAttribute("Value") <> TxtCmeli.Text Then
                    _Compare_Contian_Page_Load = False : Exit Function
                Else
                    ' The other identity fields are compared only while the page shows
                    ' btnGotoMainInfo. Without it the stage passes on the national code alone.
                    If Not IsNothing(WbrMain.Document.GetElementById("btnGotoMainInfo")) Then
                        ' The unit appears either as a free-text box or as a drop-down. With the
                        ' text box, both texts go through _FixFarsi_For_Calrorio and the fixed
                        ' parenthesized suffix is removed from the local combo text, so a local
                        ' name carrying that suffix can match the page's bare name. With the
                        ' drop-down, its value must equal the code in CmbCodeDastgahCalrorio.
                        If IsNothing(WbrMain.Document.GetElementById("ddlUnit")) Then
                            If _FixFarsi_For_Calrorio(WbrMain.Document.GetElementById("txtUnit").GetAttribute("Value")) <> _FixFarsi_For_Calrorio(CmbDastgahCalrorio.Text).Replace("(دولتي)", "") Then
                                _Compare_Contian_Page_Load = False
                            End If
                        ElseIf WbrMain.Document.GetElementById("ddlUnit").GetAttribute("Value") <> CmbCodeDastgahCalrorio.Text Then
                            _Compare_Contian_Page_Load = False
                        End If
                        ' Once the unit matches, the unit city, employer number and issue city are
                        ' checked in turn against the raw text of their controls. VB's And does
                        ' not short-circuit, so ddlUnitCity is read even after a unit mismatch,
                        ' and these elements must exist whenever btnGotoMainInfo does.
                        If _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("ddlUnitCity").GetAttribute("Value") <> Cmb_Calrorio_CodeShahrestanMantaghe.Text Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf WbrMain.Document.GetElementById("txtMostakhdemNo").GetAttribute("Value") <> TxtShMostakhdem.Text Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf WbrMain.Document.GetElementById("txtSodourCity").GetAttribute("Value") <> Cmb_Calrorio_CodeMsodor.Text Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf Not IsNothing(CmbJensiat.SelectedValue) And Not IsDBNull(CmbJensiat.SelectedValue) Then
                            If CmbJensiat.SelectedValue = 1 And Not WbrMain.Document.GetElementById("rbtnFemale").GetAttribute("Value").ToLower = "rbtnFemale".ToLower Then
                                _Compare_Contian_Page_Load = False : Exit Function
                            ElseIf CmbJensiat.SelectedValue = 2 And Not WbrMain.Document.GetElementById("rbtnMale").GetAttribute("Value").ToLower = "rbtnMale".ToLower Then
                                _Compare_Contian_Page_Load = False : Exit Function
                            End If
                        Else
                            _Compare_Contian_Page_Load = False : Exit Function
                        End If
                    End If
                End If
            Case _Level._Info_Main
                ' The main-info fields are compared only while the page shows btnGotoLevel2.
                ' Otherwise this stage passes unchecked.
                If Not IsNothing(WbrMain.Document.GetElementById("btnGotoLevel2")) Then
                    ' Degree code and course code are compared with their code combos as raw text.
                    If WbrMain.Document.GetElementById("txtGradeCode").GetAttribute("Value") <> CmbCodeMadrakCalrorio.Text Then
                        _Compare_Contian_Page_Load = False : Exit Function
                    ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtCourseCode").GetAttribute("Value") <> CmbCodeReshteMadrakCalrorio.Text Then
                        _Compare_Contian_Page_Load = False : Exit Function
                    ElseIf _Compare_Contian_Page_Load = True Then
                        ' The local degree date is split on _Dt_Seplator and its three parts are
                        ' joined with no separator. Six-character text gets "13" in front, so with
                        ' "/" as separator "92/5/1" becomes "139251". Any other length is joined
                        ' as it is, so "1392/05/17" becomes "13920517". The text must hold two
                        ' separators, because the third part is indexed directly.
                        If txtDtMadrak.Text.Length = 6 Then
                            If WbrMain.Document.GetElementById("txtMadrakDate").GetAttribute("Value") <> "13" & txtDtMadrak.Text.Split(_Dt_Seplator)(0).ToString & txtDtMadrak.Text.Split(_Dt_Seplator)(1).ToString & txtDtMadrak.Text.Split(_Dt_Seplator)(2).ToString Then
                                _Compare_Contian_Page_Load = False
                            End If
                        Else
                            If WbrMain.Document.GetElementById("txtMadrakDate").GetAttribute("Value") <> txtDtMadrak.Text.Split(_Dt_Seplator)(0).ToString & txtDtMadrak.Text.Split(_Dt_Seplator)(1).ToString & txtDtMadrak.Text.Split(_Dt_Seplator)(2).ToString Then
                                _Compare_Contian_Page_Load = False
                            End If
                        End If
                        If _Compare_Contian_Page_Load = True Then
                            ' For each status word found in the CmbIsar text, the matching
                            ' checkbox must report an empty Value attribute, and a non-empty one
                            ' fails the stage. Checkboxes whose word is not in the text are not
                            ' examined. This first check only clears the flag, and the chain below
                            ' skips itself by testing it.
                            If CmbIsar.Text.Contains("رزمنده") And WbrMain.Document.GetElementById("chbRazmandeh").GetAttribute("Value") <> "" Then
                                _Compare_Contian_Page_Load = False
                            End If
                            If _Compare_Contian_Page_Load = True And CmbIsar.Text.Contains("اسارت") And WbrMain.Document.GetElementById("chbAzadeh").GetAttribute("Value") <> "" Then
                                _Compare_Contian_Page_Load = False : Exit Function
                            ElseIf _Compare_Contian_Page_Load = True And CmbIsar.Text.Contains("جانیاز") And WbrMain.Document.GetElementById("chbJanbaz").GetAttribute("Value") <> "" Then
                                _Compare_Contian_Page_Load = False : Exit Function
                            ElseIf _Compare_Contian_Page_Load = True And CmbIsar.Text.Contains("شهید") And WbrMain.Document.GetElementById("chbShahed").GetAttribute("Value") <> "" Then
                                _Compare_Contian_Page_Load = False : Exit Function
                            ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("ddlEmpState").GetAttribute("Value") <> CStr(CmbBimebAZNESHASTEGI.SelectedValue) Then
                                _Compare_Contian_Page_Load = False : Exit Function
                            ElseIf _Compare_Contian_Page_Load = True Then
                                ' The employment date uses the same split-and-join rule as the
                                ' degree date, including the "13" prefix for six-character text.
                                If txtDtEstekhdam.Text.Length = 6 Then
                                    If WbrMain.Document.GetElementById("txtEmpDate").GetAttribute("Value") <> "13" & txtDtEstekhdam.Text.Split(_Dt_Seplator)(0).ToString & txtDtEstekhdam.Text.Split(_Dt_Seplator)(1).ToString & txtDtEstekhdam.Text.Split(_Dt_Seplator)(2).ToString Then
                                        _Compare_Contian_Page_Load = False
                                    End If
                                Else
                                    If WbrMain.Document.GetElementById("txtEmpDate").GetAttribute("Value") <> txtDtEstekhdam.Text.Split(_Dt_Seplator)(0).ToString & txtDtEstekhdam.Text.Split(_Dt_Seplator)(1).ToString & txtDtEstekhdam.Text.Split(_Dt_Seplator)(2).ToString Then
                                        _Compare_Contian_Page_Load = False
                                    End If
                                End If
                                ' Job group, post code, job rank and class are checked in this
                                ' order, and the first mismatch ends the method.
                                If _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("ddlRasteh").GetAttribute("Value") <> CStr(CmbRaste.SelectedValue) Then
                                    _Compare_Contian_Page_Load = False : Exit Function
                                ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtPost").GetAttribute("Value") <> CmbCodePostCalrorio.Text Then
                                    _Compare_Contian_Page_Load = False : Exit Function
                                ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("ddlJobRankCode").GetAttribute("Value") <> CStr(CmbRotbe.SelectedValue) Then
                                    _Compare_Contian_Page_Load = False : Exit Function
                                ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtGroup").GetAttribute("Value") <> TxtTabagheh.Text Then
                                    _Compare_Contian_Page_Load = False : Exit Function
                                ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("rbtnTakmiliYes").GetAttribute("checked") = "" Then
                                    _Compare_Contian_Page_Load = False : Exit Function 'کنترل تشخیص نوع متمم
                                ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("ddlFirstEstablishDoc").GetAttribute("Value") <> CStr(cmbMostanad.SelectedValue) Then
                                    _Compare_Contian_Page_Load = False : Exit Function
                                ElseIf _Compare_Contian_Page_Load = True Then
                                    ' _DtEjra_Global is shared form state. When it contains
                                    ' _Dt_Seplator it is split and joined like the dates above,
                                    ' with the "13" prefix for six characters. Without a separator
                                    ' it is compared with the page as it stands, so a value
                                    ' already held as "13920517" is not reformatted.
                                    If _DtEjra_Global.Contains(_Dt_Seplator) = True Then
                                        If _DtEjra_Global.Length = 6 Then
                                            If WbrMain.Document.GetElementById("txtRetireDate").GetAttribute("Value") <> "13" & _DtEjra_Global.Split(_Dt_Seplator)(0).ToString & _DtEjra_Global.Split(_Dt_Seplator)(1).ToString & _DtEjra_Global.Split(_Dt_Seplator)(2).ToString Then
                                                _Compare_Contian_Page_Load = False
                                            End If
                                        Else
                                            If WbrMain.Document.GetElementById("txtRetireDate").GetAttribute("Value") <> _DtEjra_Global.Split(_Dt_Seplator)(0).ToString & _DtEjra_Global.Split(_Dt_Seplator)(1).ToString & _DtEjra_Global.Split(_Dt_Seplator)(2).ToString Then
                                                _Compare_Contian_Page_Load = False
                                            End If
                                        End If
                                    Else
                                        If WbrMain.Document.GetElementById("txtRetireDate").GetAttribute("Value") <> _DtEjra_Global Then
                                            _Compare_Contian_Page_Load = False
                                        End If
                                    End If
                                    If _Compare_Contian_Page_Load = True Then
                                        ' A non-empty _DtFot means a death is recorded locally.
                                        ' The page's chbIsDead must then report exactly "True" as
                                        ' its checked attribute, and its death date and
                                        ' txtMovEstablishDate must equal _DtFot and _DtBargharari
                                        ' as raw strings, with no date reformatting.
                                        If _DtFot <> String.Empty Then
                                            If WbrMain.Document.GetElementById("chbIsDead").GetAttribute("checked") <> "True" Then
                                                _Compare_Contian_Page_Load = False
                                            ElseIf WbrMain.Document.GetElementById("txtDeathDate").GetAttribute("Value") <> _DtFot Then
                                                _Compare_Contian_Page_Load = False
                                            ElseIf WbrMain.Document.GetElementById("txtMovEstablishDate").GetAttribute("Value") <> _DtBargharari Then
                                                _Compare_Contian_Page_Load = False
                                            End If
                                        Else
                                            ' With no local death date, both page dates must be
                                            ' blank. Either one filled in fails the stage.
                                            If WbrMain.Document.GetElementById("txtDeathDate").GetAttribute("Value") <> "" Or WbrMain.Document.GetElementById("txtMovEstablishDate").GetAttribute("Value") <> "" Then
                                                _Compare_Contian_Page_Load = False
                                            End If
                                        End If
                                        ' The pay city is compared with the same combo used for
                                        ' ddlUnitCity in the identity stage, so both page fields
                                        ' must carry that one code.
                                        If _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("ddlPayCity").GetAttribute("Value") <> Cmb_Calrorio_CodeShahrestanMantaghe.Text Then
                                            _Compare_Contian_Page_Load = False : Exit Function
                                        ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtSepehrAccNo").GetAttribute("Value") <> String.Format(txtShHesab.Text, "D") Then
                                            _Compare_Contian_Page_Load = False : Exit Function
                                        ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtBranchCode").GetAttribute("Value") <> String.Format(TxtCshobe.Text, "D") Then
                                            _Compare_Contian_Page_Load = False : Exit Function
                                        ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtAddress").GetAttribute("Value") <> TxtAddress.Text Then
                                            _Compare_Contian_Page_Load = False : Exit Function
                                        ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtPostalCode").GetAttribute("Value") <> String.Format(TxtKPosti.Text, "D") Then
                                            _Compare_Contian_Page_Load = False : Exit Function
                                        ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtPhone").GetAttribute("Value") <> String.Format(TxtTel.Text, "D") Then
                                            _Compare_Contian_Page_Load = False : Exit Function
                                        ElseIf _Compare_Contian_Page_Load = True And WbrMain.Document.GetElementById("txtMobile").GetAttribute("Value") <> String.Format(Txtmob.Text, "D") Then
                                            _Compare_Contian_Page_Load = False : Exit Function
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            Case _Level._Info_Hokm
                ' The CALRORIO decree list is created on first use and kept in the field for later
                ' calls.
                If IsNothing(objClsHokm_CalrorioView) Then
                    objClsHokm_CalrorioView = New ClsHokm_CalrorioView()
                End If

                ' DataSource is taken as the grid's own DataView, not a copy. The RowFilter set
                ' next therefore also changes which rows grdinfo shows, and it stays on the grid
                ' after the call. The later stages instead build a separate view over a source
                ' table.
                dvGrid = grdinfo.DataSource
                ' For every region except the three named ones, IIf adds " or Show = 1" followed
                ' by the region number, so region 5 gives "Show = 15". The three named regions add
                ' "Show > 1000" instead. AND binds tighter than OR in DataView filters, so
                ' "Shoghl<>0" applies only to that second alternative, and rows with a null Show
                ' are kept even when Shoghl is 0.
                dvGrid.RowFilter = "Show is null " & IIf(_CurrentMantaghe <> _Manategh._Tehran_Shahr_Bazneshastegi And _CurrentMantaghe <> _Manategh._Setad_MadaresGhir And _CurrentMantaghe <> _Manategh._Test, " or Show = 1" & CInt(_CurrentMantaghe), " or Show > 1000") & " and " & "Shoghl" & "<>0"
                ' Rows are compared by position: row i of the filtered grid against row i of
                ' objClsHokm_CalrorioView. Both lists must therefore hold the decrees in the same
                ' order, and _Var_Index must be below dvGrid.Count for the row read here.
                _Var_Index = IIf(_Var_Index > dvGrid.Count, _Var_Index - 1, _Var_Index)
                ' Dates are read as fixed "yyyy/mm/dd" text and packed into yyyymmdd, e.g.
                ' "1392/05/17" becomes 13920517. A null local date becomes 10000101 while a null
                ' CALRORIO date reads as 0, so two missing dates never compare equal. The end dates
                ' below follow the same rule.
                Dim _Var_Dt As String = IIf(IsDBNull(dvGrid(_Var_Index)("Dtstart")), "1000/01/01", dvGrid(_Var_Index)("Dtstart"))
                ' Each date must be zero-padded "yyyy/mm/dd" text, because the parts are cut at
                ' fixed Substring positions and converted implicitly. "1392/5/17" would give "5/"
                ' as the month and fail to convert.
                Dim _Var_DtIntStart As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                                        + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)

                ' A local decree with no CALRORIO row at the same position fails the stage; the local
                ' row has already been read by this point.
                If _Var_Index > objClsHokm_CalrorioView.Rows.Count - 1 Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_DtIntStart <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart")) Then
                    _Compare_Contian_Page_Load = False
                    ' Values are reported back only when the start dates differ. _Var_New gets the
                    ' packed local number as text, for example "13920517", and _Var_old gets the
                    ' CALRORIO value as stored, or "1000/01/01" when it is null. A mismatch on any
                    ' later field returns False with both left as passed in.
                    _Var_New = _Var_DtIntStart
                    _Var_old = IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart")), "1000/01/01", objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart"))

                Else
                    _Var_Dt = IIf(IsDBNull(dvGrid(_Var_Index)("DtEnd")), "1000/01/01", dvGrid(_Var_Index)("DtEnd"))
                    Dim _Var_DtIntEnd As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)

                    If (_Compare_Contian_Page_Load = True And _Var_DtIntEnd <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd"))) Then
                        _Compare_Contian_Page_Load = False
                    Else
                        ' The remaining decree fields are compared one by one, with null read as 0
                        ' on both sides. Unlike the dates, a null and a 0 here count as equal. The
                        ' first differing field ends the chain.
                        If IIf(IsDBNull(dvGrid(_Var_Index)("Per")), 0, dvGrid(_Var_Index)("Per")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Per")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Per")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("RotbeShoghli")), 0, dvGrid(_Var_Index)("RotbeShoghli")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("RotbeShoghli")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("RotbeShoghli")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Tabaghe")), 0, dvGrid(_Var_Index)("Tabaghe")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Tabaghe")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Tabaghe")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf _FixFarsi_For_Calrorio(IIf(IsDBNull(dvGrid(_Var_Index)("Text_TbXPost")), "", dvGrid(_Var_Index)("Text_TbXPost"))) <> _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Text_TbXPost")), "", objClsHokm_CalrorioView.Rows(_Var_Index)("Text_TbXPost"))) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("Rank")), 0, dvGrid(_Var_Index)("Rank")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Rank")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Rank")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Shoghl")), 0, dvGrid(_Var_Index)("Shoghl")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Shoghl")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Shoghl")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("FogholadeModiriat")), 0, dvGrid(_Var_Index)("FogholadeModiriat")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeModiriat")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeModiriat")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Shaghel")), 0, dvGrid(_Var_Index)("Shaghel")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Shaghel")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Shaghel")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("TafavotTatbigh")), 0, dvGrid(_Var_Index)("TafavotTatbigh")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotTatbigh")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotTatbigh")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("FogholadeIsarGari")), 0, dvGrid(_Var_Index)("FogholadeIsarGari")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeIsarGari")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeIsarGari")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("KhGang")), 0, dvGrid(_Var_Index)("KhGang")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("KhGang")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("KhGang")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("FogholAdeNeshanhaiDolai")), 0, dvGrid(_Var_Index)("FogholAdeNeshanhaiDolai")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholAdeNeshanhaiDolai")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholAdeNeshanhaiDolai")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("FogholadeShoghl")), 0, dvGrid(_Var_Index)("FogholadeShoghl")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeShoghl")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeShoghl")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("FogholadeSakhtiKar")), 0, dvGrid(_Var_Index)("FogholadeSakhtiKar")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeSakhtiKar")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeSakhtiKar")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Vige")), 0, dvGrid(_Var_Index)("Vige")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Vige")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Vige")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Tadil")), 0, dvGrid(_Var_Index)("Tadil")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Tadil")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Tadil")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("TafavotBandYe98")), 0, dvGrid(_Var_Index)("TafavotBandYe98")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotBandYe98")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotBandYe98")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("FogholadeRotbeBandi")), 0, dvGrid(_Var_Index)("FogholadeRotbeBandi")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeRotbeBandi")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeRotbeBandi")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("FogholadeKhas")), 0, dvGrid(_Var_Index)("FogholadeKhas")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeKhas")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeKhas")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Sayer_1")), 0, dvGrid(_Var_Index)("Sayer_1")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_1")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_1")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Sayer_2")), 0, dvGrid(_Var_Index)("Sayer_2")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_2")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_2")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Sayer_3")), 0, dvGrid(_Var_Index)("Sayer_3")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_3")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_3")) Then
                            _Compare_Contian_Page_Load = False
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Sayer_4")), 0, dvGrid(_Var_Index)("Sayer_4")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_4")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_4")) Then
                            _Compare_Contian_Page_Load = False
                        End If
                    End If
                End If

            Case _Level._Info_S36
                ' The view is built over the grid's source table, so the filter and sort below
                ' apply only to this local view and leave the grid as it is.
                dvGrid.Table = grdInfoOne.DataSource
                ' Rows whose description contains either of two spellings of one word, which
                ' differ only in the form of the final letter, are left out. Positions therefore
                ' count only the remaining rows, and the CALRORIO table must leave out the same
                ' rows to line up.
                dvGrid.RowFilter = " not (Sharhe_TbOne like '%ارفاقی%' or Sharhe_TbOne like '%ارفاقي%')"
                ' Sorting by start date fixes the order used for matching by position, so the
                ' CALRORIO rows in objClsTbOne must be in the same start-date order.
                dvGrid.Sort = "StartDate_TbOne"
                _Var_Index = IIf(_Var_Index > dvGrid.Count, _Var_Index - 1, _Var_Index)
                Dim _Var_Dt As String = IIf(IsDBNull(dvGrid(_Var_Index)("StartDate_TbOne")), "1000/01/01", dvGrid(_Var_Index)("StartDate_TbOne"))
                Dim _Var_DtIntStart As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)
                ' A local period with no CALRORIO row at the same position fails the stage.
                If _Var_Index > objClsTbOne.Rows.Count - 1 Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_DtIntStart <> IIf(IsDBNull(objClsTbOne.Rows(_Var_Index)("StartDate_TbOne")), 0, objClsTbOne.Rows(_Var_Index)("StartDate_TbOne")) Then
                    _Compare_Contian_Page_Load = False
                Else
                    ' The end date is read only after the start dates match, and uses the same
                    ' packing and null rule.
                    _Var_Dt = IIf(IsDBNull(dvGrid(_Var_Index)("EndDate_TbOne")), "1000/01/01", dvGrid(_Var_Index)("EndDate_TbOne"))
                    Dim _Var_DtIntEnd As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)

                    If _Var_DtIntEnd <> IIf(IsDBNull(objClsTbOne.Rows(_Var_Index)("EndDate_TbOne")), 0, objClsTbOne.Rows(_Var_Index)("EndDate_TbOne")) Then
                        _Compare_Contian_Page_Load = False

                    Else
                        Dim _Var_Str_New As String = String.Empty
                        Dim _Var_Cntr As Integer = Nothing

                        ' The description is split on single spaces, and each piece is passed
                        ' through _FixFarsi_For_Calrorio and trimmed. The pieces are then joined
                        ' with nothing between them, so repeated spaces add only empty pieces. A
                        ' null description becomes the text "0", which on the local side falls
                        ' into the last category below.
                        While _Var_Cntr < IIf(IsDBNull(dvGrid(_Var_Index)("Sharhe_TbOne")), 0, dvGrid(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ").Length
                            _Var_Str_New += _FixFarsi_For_Calrorio(IIf(IsDBNull(dvGrid(_Var_Index)("Sharhe_TbOne")), 0, dvGrid(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While

                        Dim _Var_Str_Odl As String = String.Empty
                        _Var_Cntr = 0

                        While _Var_Cntr < IIf(IsDBNull(objClsTbOne.Rows(_Var_Index)("Sharhe_TbOne")), 0, objClsTbOne.Rows(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ").Length
                            _Var_Str_Odl += _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbOne.Rows(_Var_Index)("Sharhe_TbOne")), 0, objClsTbOne.Rows(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While

                        ' Only the local text is mapped to a fixed category; the CALRORIO text only
                        ' has its spaces removed, so it must already read as one of these joined
                        ' forms to match. Order matters: text containing both "رسمی" and "غیر"
                        ' skips the first branch, and anything unmatched falls into the last
                        ' category.
                        If _Var_Str_New.Contains(_FixFarsi_For_Calrorio("رسمی")) And Not _Var_Str_New.Contains(_FixFarsi_For_Calrorio("غیر")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("رسمي")
                        ElseIf _Var_Str_New.Contains(_FixFarsi_For_Calrorio("پیمانی")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("پیمانی")
                        ElseIf _Var_Str_New.Contains(_FixFarsi_For_Calrorio("دولتي")) And _Var_Str_New.Contains(_FixFarsi_For_Calrorio("غیر")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("غيردولتي")
                        ElseIf _Var_Str_New.Contains(_FixFarsi_For_Calrorio("جبهه")) And _Var_Str_New.Contains(_FixFarsi_For_Calrorio("داوطلبانه")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("خدمتداوطلبانهدرجبهه")
                        Else
                            _Var_Str_New = _FixFarsi_For_Calrorio("غيررسمي")
                        End If

                        ' Both sides go through _FixFarsi_For_Calrorio once more before the
                        ' comparison, so a category word and a joined CALRORIO text are compared
                        ' in the same normalized form.
                        If _FixFarsi_For_Calrorio(_Var_Str_New) <> _FixFarsi_For_Calrorio(_Var_Str_Odl) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Days_TbOne")), 0, dvGrid(_Var_Index)("Days_TbOne")) <> IIf(IsDBNull(objClsTbOne.Rows(_Var_Index)("DaysBime_TbOne")), 0, objClsTbOne.Rows(_Var_Index)("DaysBime_TbOne")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Month_TbOne")), 0, dvGrid(_Var_Index)("Month_TbOne")) <> IIf(IsDBNull(objClsTbOne.Rows(_Var_Index)("MonthsBime_TbOne")), 0, objClsTbOne.Rows(_Var_Index)("MonthsBime_TbOne")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Years_TbOne")), 0, dvGrid(_Var_Index)("Years_TbOne")) <> IIf(IsDBNull(objClsTbOne.Rows(_Var_Index)("YearsBime_TbOne")), 0, objClsTbOne.Rows(_Var_Index)("YearsBime_TbOne")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        End If
                    End If
                End If

            Case _Level._Info_S37

                ' This stage uses its own grid with no row filter, sorted by start date. The
                ' CALRORIO rows in objClsTbTwo must follow the same order.
                dvGrid.Table = GrdinfoTwo.DataSource
                dvGrid.Sort = "StartDate_TbTwo"
                _Var_Index = IIf(_Var_Index > dvGrid.Count, _Var_Index - 1, _Var_Index)
                Dim _Var_Dt As String = IIf(IsDBNull(dvGrid(_Var_Index)("StartDate_TbTwo")), "1000/01/01", dvGrid(_Var_Index)("StartDate_TbTwo"))
                Dim _Var_DtIntStart As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)
                If _Var_Index > objClsTbTwo.Rows.Count - 1 Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_DtIntStart <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo")) Then
                    _Compare_Contian_Page_Load = False
                Else
                    _Var_Dt = IIf(IsDBNull(dvGrid(_Var_Index)("EndDate_TbTwo")), "1000/01/01", dvGrid(_Var_Index)("EndDate_TbTwo"))
                    Dim _Var_DtIntEnd As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)
                    If _Var_DtIntEnd <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo")) Then
                        _Compare_Contian_Page_Load = False

                    Else
                        Dim _Var_Str_New As String = String.Empty
                        Dim _Var_Cntr As Integer = Nothing

                        ' The local description is joined as in the previous stage: each
                        ' space-separated piece is normalized and trimmed, and a null becomes "0".
                        While _Var_Cntr < IIf(IsDBNull(dvGrid(_Var_Index)("Sharhe_TbTwo")), 0, dvGrid(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ").Length
                            _Var_Str_New += _FixFarsi_For_Calrorio(IIf(IsDBNull(dvGrid(_Var_Index)("Sharhe_TbTwo")), 0, dvGrid(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While

                        Dim _Var_Str_Odl As String = String.Empty
                        _Var_Cntr = 0

                        While _Var_Cntr < IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ").Length
                            _Var_Str_Odl += _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While

                        ' As in the previous stage, the local description is reduced to one of
                        ' five categories and the CALRORIO text only has its spaces removed. The first
                        ' branch whose words all appear wins.
                        If _Var_Str_New.Contains(_FixFarsi_For_Calrorio("وقت")) And _Var_Str_New.Contains(_FixFarsi_For_Calrorio("نيمه")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("نيمهوقت")
                        ElseIf _Var_Str_New.Contains(_FixFarsi_For_Calrorio("خدمت")) And _Var_Str_New.Contains(_FixFarsi_For_Calrorio("آماده")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("آمادهبهخدمت")
                        ElseIf _Var_Str_New.Contains(_FixFarsi_For_Calrorio("موجه")) And _Var_Str_New.Contains(_FixFarsi_For_Calrorio("غيبت")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("غيبتموجه")
                        ElseIf _Var_Str_New.Contains(_FixFarsi_For_Calrorio("شمول")) And _Var_Str_New.Contains(_FixFarsi_For_Calrorio("غير")) And _Var_Str_New.Contains(_FixFarsi_For_Calrorio("ماموريت")) Then
                            _Var_Str_New = _FixFarsi_For_Calrorio("ماموريتبهدستگاههايغيرشمول")
                        Else
                            _Var_Str_New = _FixFarsi_For_Calrorio("سايرخدمتها")
                        End If

                        ' Days, months and years carry the same column names on both sides here,
                        ' each with null read as 0.
                        If _FixFarsi_For_Calrorio(_Var_Str_New) <> _FixFarsi_For_Calrorio(_Var_Str_Odl) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Days_TbTwo")), 0, dvGrid(_Var_Index)("Days_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Days_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Days_TbTwo")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Months_TbTwo")), 0, dvGrid(_Var_Index)("Months_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Months_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Months_TbTwo")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Years_TbTwo")), 0, dvGrid(_Var_Index)("Years_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Years_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Years_TbTwo")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        End If
                    End If
                End If

            Case _Level._Info_S38
                ' This stage also has no row filter and is matched by start-date order against
                ' objClsTbThree.
                dvGrid.Table = GrdinfoThree.DataSource
                dvGrid.Sort = "StartDate_TbThree"
                _Var_Index = IIf(_Var_Index > dvGrid.Count, _Var_Index - 1, _Var_Index)
                Dim _Var_Dt As String = IIf(IsDBNull(dvGrid(_Var_Index)("StartDate_TbThree")), "1000/01/01", dvGrid(_Var_Index)("StartDate_TbThree"))
                Dim _Var_DtIntStart As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)
                If _Var_Index > objClsTbThree.Rows.Count - 1 Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_DtIntStart <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("StartDate_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("StartDate_TbThree")) Then
                    _Compare_Contian_Page_Load = False
                Else
                    _Var_Dt = IIf(IsDBNull(dvGrid(_Var_Index)("EndDate_TbThree")), "1000/01/01", dvGrid(_Var_Index)("EndDate_TbThree"))
                    Dim _Var_DtIntEnd As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)
                    If _Var_DtIntEnd <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("EndDate_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("EndDate_TbThree")) Then
                        _Compare_Contian_Page_Load = False

                    Else

                        Dim _Var_Sharh_New As String = String.Empty
                        Dim _Var_Cntr As Integer = Nothing

                        ' The description is joined the same way as in the earlier stages before
                        ' it is reduced to a category.
                        While _Var_Cntr < IIf(IsDBNull(dvGrid(_Var_Index)("Sharhe_TbThree")), 0, dvGrid(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ").Length
                            _Var_Sharh_New += _FixFarsi_For_Calrorio(IIf(IsDBNull(dvGrid(_Var_Index)("Sharhe_TbThree")), 0, dvGrid(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While

                        Dim _Var_Sharh_Odl As String = String.Empty
                        _Var_Cntr = 0

                        While _Var_Cntr < IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ").Length
                            _Var_Sharh_Odl += _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While
                        ' Categories are tried in order: all three words of the first branch, then
                        ' both words of the second, then the single word of the third, and
                        ' anything else goes to the catch-all. A description with all three words
                        ' of the first branch gets that category even if it also holds the word
                        ' tested third.
                        If _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("حقوق")) And _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("بدون")) And _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("مرخصي")) Then
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("مرخصيبدونحقوق")
                        ElseIf _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("خدمت")) And _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("انفصال")) Then
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("انفصالخدمت")
                        ElseIf _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("غيبت")) Then
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("غيبت")
                        Else
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("سايرخدمتها")
                        End If

                        ' After the category, days, months and years are compared under the same
                        ' column names on both sides, with null read as 0.
                        If _FixFarsi_For_Calrorio(_Var_Sharh_New) <> _FixFarsi_For_Calrorio(_Var_Sharh_Odl) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Days_TbThree")), 0, dvGrid(_Var_Index)("Days_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Days_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Days_TbThree")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Months_TbThree")), 0, dvGrid(_Var_Index)("Months_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Months_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Months_TbThree")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Years_TbThree")), 0, dvGrid(_Var_Index)("Years_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Years_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Years_TbThree")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        End If
                    End If
                End If

            Case _Level._Info_S39

                ' This stage is sorted by DtStart_TbFour with no filter. The CALRORIO rows in
                ' objClsTbFour must be in that order.
                dvGrid.Table = grdInfoFour.DataSource
                dvGrid.Sort = "DtStart_TbFour"
                _Var_Index = IIf(_Var_Index > dvGrid.Count, _Var_Index - 1, _Var_Index)
                Dim _Var_Dt As String = IIf(IsDBNull(dvGrid(_Var_Index)("DtStart_TbFour")), "1000/01/01", dvGrid(_Var_Index)("DtStart_TbFour"))
                Dim _Var_DtIntStart As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)
                If _Var_Index > objClsTbFour.Rows.Count - 1 Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_DtIntStart <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DtStart_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("DtStart_TbFour")) Then
                    _Compare_Contian_Page_Load = False
                Else
                    _Var_Dt = IIf(IsDBNull(dvGrid(_Var_Index)("DtEnd_TbFour")), "1000/01/01", dvGrid(_Var_Index)("DtEnd_TbFour"))
                    Dim _Var_DtIntEnd As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)
                    ' As in the other stages, the end date is compared only after the start date
                    ' matches.
                    If _Var_DtIntEnd <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour")) Then
                        _Compare_Contian_Page_Load = False
                    Else
                        Dim _Var_Sharh_New As String = String.Empty
                        Dim _Var_Cntr As Integer = Nothing

                        ' The description is joined without spaces after each piece is normalized.
                        ' A null becomes "0" and ends up in the default category.
                        While _Var_Cntr < IIf(IsDBNull(dvGrid(_Var_Index)("Sharh_TbFour")), 0, dvGrid(_Var_Index)("Sharh_TbFour")).ToString.Split(" ").Length
                            _Var_Sharh_New += _FixFarsi_For_Calrorio(IIf(IsDBNull(dvGrid(_Var_Index)("Sharh_TbFour")), 0, dvGrid(_Var_Index)("Sharh_TbFour")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While

                        Dim _Var_Sharh_Odl As String = String.Empty
                        _Var_Cntr = 0

                        While _Var_Cntr < IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")).ToString.Split(" ").Length
                            _Var_Sharh_Odl += _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")).ToString.Split(" ")(_Var_Cntr).Trim())
                            _Var_Cntr += 1
                        End While

                        ' Text that matches none of the branches gets the same category as the
                        ' second branch, so at most four different values reach the comparison
                        ' below.
                        If _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("رسمی")) And Not _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("غیر")) Then
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("رسمی")
                        ElseIf _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("رسمي")) And _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("غير")) Then
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("غيررسمي")
                        ElseIf _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("دولتي")) And _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("غير")) Then
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("غيردولتي")
                        ElseIf _Var_Sharh_New.Contains(_FixFarsi_For_Calrorio("ارفاقی")) Then
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("ارفاقی")
                        Else
                            _Var_Sharh_New = _FixFarsi_For_Calrorio("غيررسمي")
                        End If

                        ' The category is compared first, then the day and month counts with null
                        ' read as 0.
                        If _FixFarsi_For_Calrorio(_Var_Sharh_New) <> _FixFarsi_For_Calrorio(_Var_Sharh_Odl) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Day_TbFour")), 0, dvGrid(_Var_Index)("Day_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Day_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Day_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Month_TbFour")), 0, dvGrid(_Var_Index)("Month_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Month_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Month_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("Year_TbFour")), 0, dvGrid(_Var_Index)("Year_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Year_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Year_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("DayToDay_TbFour")), 0, dvGrid(_Var_Index)("DayToDay_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DayToDay_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("DayToDay_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("MabKsr_TbFour")), 0, dvGrid(_Var_Index)("MabKsr_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("MabKsr_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("MabKsr_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("bedhi_TbFour")), 0, dvGrid(_Var_Index)("bedhi_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("bedhi_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("bedhi_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("SnMadrak_TbFour")), 0, dvGrid(_Var_Index)("SnMadrak_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("SnMadrak_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("SnMadrak_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("DtMadrak_TbFour")), "1388/01/01", dvGrid(_Var_Index)("DtMadrak_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DtMadrak_TbFour")), "1388/01/01", objClsTbFour.Rows(_Var_Index)("DtMadrak_TbFour")) Then
                            _Compare_Contian_Page_Load = False : Exit Function
                        End If
                    End If
                End If

            Case _Level._Info_Vares
                ' The heirs get a separate view over the GrdInfoVares source table with no row
                ' filter, so the grid itself is not changed.
                dvGrid.Table = GrdInfoVares.DataSource
                ' Heirs are sorted by Code_TbVares and compared by position with
                ' objClsTbVares_CalrorioView, so both lists must be in the same code order.
                dvGrid.Sort = "Code_TbVares"
                _Var_Index = IIf(_Var_Index > dvGrid.Count, _Var_Index - 1, _Var_Index)
                ' The birth date is packed as yyyymmdd like the other stages. A null local date
                ' becomes 10000101 and never equals a null CALRORIO date, which reads as 0.
                Dim _Var_Dt As String = IIf(IsDBNull(dvGrid(_Var_Index)("DtBorn_TbVares")), "1000/01/01", dvGrid(_Var_Index)("DtBorn_TbVares"))
                Dim _Var_DtIntStart As Integer = _Var_Dt.Substring(0, 4) * 10000 _
                            + _Var_Dt.Substring(5, 2) * 100 + _Var_Dt.Substring(8, 2)

                Dim _Var_Tahsil As String = String.Empty
                ' Local flags become yes/no words, and a null flag counts as no. A null CALRORIO value
                ' also counts as no, so the CALRORIO side must hold the same yes/no words to match.
                If IIf(IsDBNull(dvGrid(_Var_Index)("Danesh_TbVares")), False, dvGrid(_Var_Index)("Danesh_TbVares")) Then
                    _Var_Tahsil = _FixFarsi_For_Calrorio("بله")
                Else
                    _Var_Tahsil = _FixFarsi_For_Calrorio("خیر")
                End If

                Dim _Var_Tahsil_Odl As String = String.Empty
                ' These CALRORIO rows are read before the comparisons further down, so a local heir
                ' with no CALRORIO row at the same position fails the stage here.
                If _Var_Index > objClsTbVares_CalrorioView.Rows.Count - 1 Then
                    _Compare_Contian_Page_Load = False : Exit Function
                End If
                _Var_Tahsil_Odl = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Danesh_TbVares")), "خیر", objClsTbVares_CalrorioView.Rows(_Var_Index)("Danesh_TbVares")).ToString())

                Dim _Var_Bangi As String = String.Empty
                ' Bandg_TbVares gets the same conversion to yes/no words on the local side, and
                ' its CALRORIO value is read with null as the no word.
                If IIf(IsDBNull(dvGrid(_Var_Index)("Bandg_TbVares")), False, dvGrid(_Var_Index)("Bandg_TbVares")) Then
                    _Var_Bangi = _FixFarsi_For_Calrorio("بله")
                Else
                    _Var_Bangi = _FixFarsi_For_Calrorio("خیر")
                End If
                Dim _Var_BanGi_Odl As String = String.Empty

                _Var_BanGi_Odl = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Bandg_TbVares")), "خیر", objClsTbVares_CalrorioView.Rows(_Var_Index)("Bandg_TbVares")).ToString())

                Dim _Var_Malol As String = String.Empty
                If IIf(IsDBNull(dvGrid(_Var_Index)("Malol_TbVares")), False, dvGrid(_Var_Index)("Malol_TbVares")) Then
                    _Var_Malol = _FixFarsi_For_Calrorio("بله")
                Else
                    _Var_Malol = _FixFarsi_For_Calrorio("خیر")
                End If

                Dim _Var_Malol_Odl As String = String.Empty
                _Var_Malol_Odl = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Malol_TbVares")), "خیر", objClsTbVares_CalrorioView.Rows(_Var_Index)("Malol_TbVares")).ToString())

                Dim _Var_Nesbat As String = String.Empty
                ' Relations are mapped to the wording compared with the CALRORIO side. Child and
                ' Child_Alil give the same word, as do navade and navade_Alil, so those
                ' distinctions are not compared. Blank, null and unknown relations all give empty
                ' text.
                If Not IsDBNull(dvGrid(_Var_Index)("Nesbat_TbVares")) Then
                    If dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.Blank Then
                        _Var_Nesbat = ""
                    ElseIf dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.Child _
                            Or dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.Child_Alil Then
                        _Var_Nesbat = _FixFarsi_For_Calrorio("فرزند")
                    ElseIf dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.father Then
                        _Var_Nesbat = _FixFarsi_For_Calrorio("پدر")
                    ElseIf dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.Mother Then
                        _Var_Nesbat = _FixFarsi_For_Calrorio("مادر")
                    ElseIf dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.wife Then
                        _Var_Nesbat = _FixFarsi_For_Calrorio("همسر")
                    ElseIf dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.brother Then
                        _Var_Nesbat = _FixFarsi_For_Calrorio("برادر")
                    ElseIf dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.sister Then
                        _Var_Nesbat = _FixFarsi_For_Calrorio("خواهر")
                    ElseIf dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.navade Or dvGrid(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.navade_Alil Then
                        _Var_Nesbat = _FixFarsi_For_Calrorio("نواده")
                    Else
                        _Var_Nesbat = _FixFarsi_For_Calrorio("")
                    End If
                Else
                    _Var_Nesbat = _FixFarsi_For_Calrorio("")
                End If

                Dim _Var_NesbatOdl As String = String.Empty
                _Var_NesbatOdl = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Nesbat_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Nesbat_TbVares")).ToString())

                Dim _Var_Jens As String = String.Empty
                ' Gender 0, null or any value other than the two enum members gives blank text on
                ' the local side. The CALRORIO value is read as text, with null read as blank.
                If Not IsDBNull(dvGrid(_Var_Index)("Jens_TbVares")) Then
                    If dvGrid(_Var_Index)("Jens_TbVares") = 0 Then
                        _Var_Jens = ""
                    ElseIf dvGrid(_Var_Index)("Jens_TbVares") = ClsGlobal._Jensiat.Mard Then
                        _Var_Jens = _FixFarsi_For_Calrorio("مرد")
                    ElseIf dvGrid(_Var_Index)("Jens_TbVares") = ClsGlobal._Jensiat.Zan Then
                        _Var_Jens = _FixFarsi_For_Calrorio("زن")
                    Else
                        _Var_Jens = _FixFarsi_For_Calrorio("")
                    End If
                Else
                    _Var_Jens = _FixFarsi_For_Calrorio("")
                End If

                Dim _Var_JensOdl As String = String.Empty
                _Var_JensOdl = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Jens_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Jens_TbVares")).ToString())

                ' A local heir with no CALRORIO row at the same position fails the stage.
                If _Var_Index > objClsTbVares_CalrorioView.Rows.Count - 1 Then
                    _Compare_Contian_Page_Load = False

                ElseIf _Var_DtIntStart <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("DtBorn_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("DtBorn_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Name_TbVares")), "", dvGrid(_Var_Index)("Name_TbVares")) _
                                    <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Name_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Name_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Family_TbVares")), "", dvGrid(_Var_Index)("Family_TbVares")) _
                        <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Family_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Family_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("NFather_TbVares")), "", dvGrid(_Var_Index)("NFather_TbVares")) _
                      <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("NFather_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("NFather_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("Code_TbVares")), 0, dvGrid(_Var_Index)("Code_TbVares")) _
                     <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Code_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("Code_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("ShSh_TbVares")), 0, dvGrid(_Var_Index)("ShSh_TbVares")) _
                      <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("ShSh_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("ShSh_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("TeXt_TbXCity")), "", dvGrid(_Var_Index)("TeXt_TbXCity")) _
                      <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("TeXt_TbXCity")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("TeXt_TbXCity")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_Nesbat <> _Var_NesbatOdl Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_Jens <> _Var_JensOdl Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_Tahsil <> _Var_Tahsil_Odl Then
                    _Compare_Contian_Page_Load = False
                ElseIf _Var_Bangi <> _Var_BanGi_Odl Then
                    _Compare_Contian_Page_Load = False
                ElseIf IIf(IsDBNull(dvGrid(_Var_Index)("ShHesab_TbVares")), 0, dvGrid(_Var_Index)("ShHesab_TbVares")) _
                     <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("ShHesab_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("ShHesab_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                ElseIf False And IIf(IsDBNull(dvGrid(_Var_Index)("Shobe_TbVares")), 0, dvGrid(_Var_Index)("Shobe_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Shobe_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("Shobe_TbVares")) Then
                    _Compare_Contian_Page_Load = False
                End If

        End Select

    End Function

#End Region

#End Region

End Class
