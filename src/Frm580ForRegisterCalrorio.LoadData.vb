' Loads one stored record into this form and its grids. _LoadData reads a single row from the
' ClsTbH580View search keyed by _Nserial and _Nserial_Prs. It copies that row's columns into text
' boxes, combo boxes and the form fields _Var_TypeBazneshastegi, _DtFot, _DtBargharari and
' _MantagheSelectedPrs. It then fills grdinfo from one of two order searches and five more grids
' from searches keyed by the same ID_TbH580. It ends by picking defaults for the device and city
' combos from parameters keyed by _MantagheSelectedPrs, so that field has to be set earlier in the
' method. Combo boxes receive values through SelectedValue, so their lists must already be bound
' when this runs.
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form



#Region "LoadData"

    ''' <summary>
    ''' Reads only the first row of the view result, so the search must return at least one row for
    ''' the given serials. Columns that come back as DBNull leave some controls as they were and
    ''' reset others to an empty string, 0, -1 or a fixed default, depending on the field.
    ''' </summary>
    Sub _LoadData()
        ' The search key is the record serial plus the person serial, with _Status_TbH580 set to
        ' the _New state value before searching.
        Dim _stBaseInfo As New ClsTbH580View.InfoTable
        _stBaseInfo._Status_TbH580 = ClsGlobal._StateHokm._New
        _stBaseInfo._ID_TbH580 = _Nserial
        _stBaseInfo._ID_TbPrs = _Nserial_Prs
        Dim _ClsBaseInfo As New ClsTbH580Access
        Dim _dt As ClsTbH580View = _ClsBaseInfo._SearchView(_stBaseInfo, Nothing, Nothing)
        ' _Var_TypeBazneshastegi keeps its previous value when Type_TbH580 is DBNull, while the
        ' date check further down treats a DBNull type as 0. The name and identity boxes below
        ' have no Else branch either, so on DBNull they keep whatever text they already held.
        If Not IsDBNull(_dt.Rows(0).Item("Type_TbH580")) Then _Var_TypeBazneshastegi = _dt.Rows(0).Item("Type_TbH580")
        '
        If Not IsDBNull(_dt.Rows(0).Item("Name")) Then TxtName.Text = _dt.Rows(0).Item("Name")
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Family")) Then TxtFamily.Text = _dt.Rows(0).Item("Family")
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("NFather")) Then TxtNFather.Text = _dt.Rows(0).Item("NFather")
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("CMeli")) Then TxtCmeli.Text = _dt.Rows(0).Item("CMeli")
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("ShSh")) Then TxtShShenasname.Text = _dt.Rows(0).Item("ShSh")
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("ShMostakhdem")) Then TxtShMostakhdem.Text = _dt.Rows(0).Item("ShMostakhdem")
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("MSodor")) Then TxtMsodor.Text = _dt.Rows(0).Item("MSodor")
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Mborn")) Then TxtMborn.Text = _dt.Rows(0).Item("Mborn")
        '--------------------------------------------------------------

        If IIf(IsDBNull(_dt.Rows(0).Item("Type_TbH580")), CType(0, Object), _dt.Rows(0).Item("Type_TbH580")) = ClsGlobal._TypeBazneshastegi._Fot Then
            ' Only when the type equals _Fot is dtEjra turned into _DtFot. Any other type,
            ' including a DBNull type compared as 0, clears _DtFot.
            Dim _dtEjra As String = _dt.Rows(0).Item("dtEjra").ToString
            ' This is the date rule used by every date field in this method. The value is split on
            ' ClsGlobal._Dt_Seplator and its first three parts are joined with no separator, so it
            ' needs at least three parts. A six-character value also gets "13" in front: parts 99,
            ' 1 and 5 joined by a one-character separator give 139915, while parts 1399, 01 and 05
            ' give 13990105.
            If _dtEjra.Length = 6 Then
                _DtFot = "13" & _dtEjra.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtEjra.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtEjra.Split(ClsGlobal._Dt_Seplator)(2).ToString
            Else
                _DtFot = _dtEjra.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtEjra.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtEjra.Split(ClsGlobal._Dt_Seplator)(2).ToString
            End If
        Else
            ' Cleared here so that a value left from an earlier load cannot stay when the record
            ' is not of the _Fot type.
            _DtFot = String.Empty
        End If
        '---------------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("DtBargharari")) Then
            ' Same split-and-join rule as _DtFot, with the length check made on the raw column
            ' value converted by CStr.
            Dim _dtBar As String = _dt.Rows(0).Item("DtBargharari").ToString
            If CStr(_dt.Rows(0).Item("DtBargharari")).Length = 6 Then
                _DtBargharari = "13" & _dtBar.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtBar.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtBar.Split(ClsGlobal._Dt_Seplator)(2).ToString
            Else
                _DtBargharari = _dtBar.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtBar.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtBar.Split(ClsGlobal._Dt_Seplator)(2).ToString
            End If
        Else
            ' A DBNull DtBargharari clears the field instead of keeping an older date.
            _DtBargharari = String.Empty
        End If
        '-----------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("DtBorn")) Then
            ' Birth date goes straight to txtDtBorn using the same rule, and a DBNull value
            ' empties the box.
            Dim _dtBorn As String = _dt.Rows(0).Item("DtBorn").ToString
            If CStr(_dt.Rows(0).Item("DtBorn")).Length = 6 Then
                txtDtBorn.Text = "13" & _dtBorn.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtBorn.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtBorn.Split(ClsGlobal._Dt_Seplator)(2).ToString
            Else
                txtDtBorn.Text = _dtBorn.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtBorn.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtBorn.Split(ClsGlobal._Dt_Seplator)(2).ToString
            End If
        Else
            txtDtBorn.Text = String.Empty
        End If
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Jensiat")) Then
            ' A DBNull gender clears the selection with index -1 rather than leaving the previous
            ' choice selected.
            CmbJensiat.SelectedValue = _dt.Rows(0).Item("Jensiat")
        Else
            CmbJensiat.SelectedIndex = -1
        End If
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("ID_Mantaghe")) Then
            _MantagheSelectedPrs = (_dt.Rows(0).Item("ID_Mantaghe"))
        Else
            ' -1 stands for a missing area only until the next line, which replaces it.
            _MantagheSelectedPrs = -1
        End If
        ' The loaded area is only tested against 9999 and then overwritten. 9999 becomes
        ' ClsGlobal._Manategh._Setad_MadaresGhir, and any other value, including the -1 set for
        ' DBNull, becomes ClsGlobal._CurrentMantaghe. The result keys both parameter lookups at
        ' the end of this method.
        _MantagheSelectedPrs = IIf(_MantagheSelectedPrs = 9999, ClsGlobal._Manategh._Setad_MadaresGhir, ClsGlobal._CurrentMantaghe)
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Code")) Then
            ' There is no Else branch here, so TxtCode keeps its existing text when Code is
            ' DBNull.
            TxtCode.Text = _dt.Rows(0).Item("Code")
        End If
        '------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Status_Taahol")) Then
            CmbTaahol.SelectedValue = _dt.Rows(0).Item("Status_Taahol")
        Else
            ' A missing marital status selects the item whose value is 1 instead of clearing the
            ' combo.
            CmbTaahol.SelectedValue = 1
        End If
        If Not IsDBNull(_dt.Rows(0).Item("madrak")) Then
            ' madrak, SeriHarf and Nbank are stored as codes and shown as text through the
            ' ClsGlobal.GetString_ helpers. The other boxes receive the raw column value.
            TxtMadrak.Text = ClsGlobal.GetString_Madrak_View(_dt.Rows(0).Item("madrak"))
        Else
            TxtMadrak.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("DtMadrak")) Then
            ' DtMadrak follows the same three-part date rule, and DBNull empties txtDtMadrak.
            Dim _dtMad As String = _dt.Rows(0).Item("DtMadrak").ToString
            If CStr(_dt.Rows(0).Item("DtMadrak")).Length = 6 Then
                txtDtMadrak.Text = "13" & _dtMad.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtMad.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtMad.Split(ClsGlobal._Dt_Seplator)(2).ToString
            Else
                txtDtMadrak.Text = _dtMad.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtMad.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtMad.Split(ClsGlobal._Dt_Seplator)(2).ToString
            End If
        Else
            txtDtMadrak.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("ReshteMadrak")) Then
            TxtReshteMadrak.Text = _dt.Rows(0).Item("ReshteMadrak")
        Else
            ' From here the text boxes are emptied on DBNull, unlike the name and identity boxes
            ' at the top, which keep old text.
            TxtReshteMadrak.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Address")) Then
            TxtAddress.Text = _dt.Rows(0).Item("Address")
        Else
            TxtAddress.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("kPosti")) Then
            TxtKPosti.Text = _dt.Rows(0).Item("kPosti")
        Else
            TxtKPosti.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Tel")) Then
            TxtTel.Text = _dt.Rows(0).Item("Tel")
        Else
            TxtTel.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Mob")) Then
            Txtmob.Text = _dt.Rows(0).Item("Mob")
        Else
            Txtmob.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("serialSh")) Then
            TxtSerial.Text = _dt.Rows(0).Item("serialSh")
        Else
            TxtSerial.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("SeriHarf")) Then
            ' A non-numeric SeriHarf is treated like DBNull and empties the box, so
            ' GetString_Seri_Shenasname only receives numeric values.
            If IsNumeric(_dt.Rows(0).Item("SeriHarf")) Then
                TxtSeriHarf.Text = ClsGlobal.GetString_Seri_Shenasname(_dt.Rows(0).Item("SeriHarf"))
            Else
                TxtSeriHarf.Text = String.Empty
            End If
        Else
            TxtSeriHarf.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("SeriNumber")) Then
            TxtSeriNumber.Text = _dt.Rows(0).Item("SeriNumber")
        Else
            TxtSeriNumber.Text = String.Empty
        End If
        '----------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Nbank")) Then
            TxtNBank.Text = ClsGlobal.GetString_Bank(_dt.Rows(0).Item("Nbank"))
        Else
            TxtNBank.Text = String.Empty
        End If
        '----------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Cshobe")) Then
            TxtCshobe.Text = _dt.Rows(0).Item("Cshobe")
        Else
            TxtCshobe.Text = String.Empty
        End If
        '----------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Nshobe")) Then
            TxtNshobe.Text = _dt.Rows(0).Item("Nshobe")
        Else
            TxtNshobe.Text = String.Empty
        End If
        '----------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("ShHesab")) Then
            txtShHesab.Text = _dt.Rows(0).Item("ShHesab")
        Else
            txtShHesab.Text = String.Empty
        End If
        '----------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Tabaghe")) Then
            TxtTabagheh.Text = _dt.Rows(0).Item("Tabaghe")
        Else
            ' TxtTabagheh, TxtGradeRotbe, txtTabagheTashvighi, TxtGorohTashvighi and TxtChildNo
            ' show 0 on DBNull; the integer 0 is converted to the text "0". TxtGorohErfaghi
            ' follows the same rule further down.
            TxtTabagheh.Text = 0
        End If
        '----------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("RotbeShoghli")) Then
            ' For these combos a DBNull value only sets Text to an empty string; unlike
            ' CmbJensiat, SelectedIndex is not reset to -1.
            CmbRotbe.SelectedValue = _dt.Rows(0).Item("RotbeShoghli")
        Else
            CmbRotbe.Text = String.Empty
        End If
        '----------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("PerfectTalent")) Then
            CmbPerfectTalent.SelectedValue = _dt.Rows(0).Item("PerfectTalent")
        Else
            CmbPerfectTalent.Text = String.Empty
        End If
        '--------------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("PerfectTalent")) Then
            CmbPerfectTalent.SelectedValue = _dt.Rows(0).Item("PerfectTalent")
        Else
            CmbPerfectTalent.Text = String.Empty
        End If
        '------------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Rank")) Then
            CmbRank.SelectedValue = _dt.Rows(0).Item("Rank")
        Else
            CmbRank.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("GradeRotbe")) Then
            TxtGradeRotbe.Text = _dt.Rows(0).Item("GradeRotbe")
        Else
            TxtGradeRotbe.Text = 0
        End If

        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("TypeEstekhdam")) Then
            CmbTypeEstekhdam.SelectedValue = _dt.Rows(0).Item("TypeEstekhdam")
        Else
            CmbTypeEstekhdam.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("TypeSandoughBazneshastegi")) Then
            CmbBimebAZNESHASTEGI.SelectedValue = _dt.Rows(0).Item("TypeSandoughBazneshastegi")
        Else
            CmbBimebAZNESHASTEGI.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Raste")) Then
            CmbRaste.SelectedValue = _dt.Rows(0).Item("Raste")
        Else
            CmbRaste.Text = String.Empty
        End If
        '--------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("dtEstekhdam")) Then
            ' The employment date uses the same split-and-join rule, including the "13" prefix for
            ' six-character values.
            Dim _dtEst As String = _dt.Rows(0).Item("dtEstekhdam").ToString
            If CStr(_dt.Rows(0).Item("dtEstekhdam")).Length = 6 Then
                txtDtEstekhdam.Text = "13" & _dtEst.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtEst.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtEst.Split(ClsGlobal._Dt_Seplator)(2).ToString
            Else
                txtDtEstekhdam.Text = _dtEst.Split(ClsGlobal._Dt_Seplator)(0).ToString & _dtEst.Split(ClsGlobal._Dt_Seplator)(1).ToString & _dtEst.Split(ClsGlobal._Dt_Seplator)(2).ToString
            End If
        Else
            txtDtEstekhdam.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Isar")) Then
            CmbIsar.SelectedValue = _dt.Rows(0).Item("Isar")
        Else
            CmbIsar.Text = String.Empty
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("MsBargharari")) Then
            cmbMostanad.SelectedValue = _dt.Rows(0).Item("MsBargharari")
        Else
            cmbMostanad.Text = String.Empty
        End If
        '-----------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("ID_TbPost")) Then
            ' CmbCodePost is selected by the ID_TbPost value, while CmbNamePost below gets the
            ' Post text directly through its Text property.
            CmbCodePost.SelectedValue = _dt.Rows(0).Item("ID_TbPost")
        Else
            CmbCodePost.SelectedValue = -1
        End If
        '-------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("Post")) Then
            CmbNamePost.Text = _dt.Rows(0).Item("Post")
        Else
            CmbNamePost.Text = String.Empty
        End If
        '------------------------------------------------------------- 
        If Not IsDBNull(_dt.Rows(0).Item("TabagheTashvighi")) Then
            txtTabagheTashvighi.Text = _dt.Rows(0).Item("TabagheTashvighi")
        Else
            txtTabagheTashvighi.Text = 0
        End If

        '------------------------------------------------------------- 
        If Not IsDBNull(_dt.Rows(0).Item("GorohTashvighi")) Then
            TxtGorohTashvighi.Text = _dt.Rows(0).Item("GorohTashvighi")
        Else
            TxtGorohTashvighi.Text = 0
        End If
        '------------------------------------------------------------- 
        If Not IsDBNull(_dt.Rows(0).Item("ChildNo")) Then
            TxtChildNo.Text = _dt.Rows(0).Item("ChildNo")
        Else
            TxtChildNo.Text = 0
        End If
        '------------------------------------------------------------- 
        If Not IsDBNull(_dt.Rows(0).Item("GorohErfaghi")) Then
            TxtGorohErfaghi.Text = _dt.Rows(0).Item("GorohErfaghi")
        Else
            TxtGorohErfaghi.Text = 0
        End If
        '------------------------------------------------------------- 
        If Not IsDBNull(_dt.Rows(0).Item("Bimeh")) Then
            ' Bimeh is used as a Boolean. When it is true, the box is checked and Tedad fills
            ' TxtDarman, or 0 if Tedad is DBNull. When it is false or DBNull, the box is unchecked
            ' and TxtDarman keeps its text.
            If _dt.Rows(0).Item("Bimeh") Then
                CkbDarman.Checked = True
                If Not IsDBNull(_dt.Rows(0).Item("Tedad")) Then
                    TxtDarman.Text = _dt.Rows(0).Item("Tedad")
                Else
                    TxtDarman.Text = 0
                End If
            Else
                CkbDarman.Checked = False
            End If
        Else
            CkbDarman.Checked = False
        End If
        '------------------------------------------------------------- 
        '---------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("CodeMadrak_Calrorio")) Then
            ' For the four _Calrorio codes, -1 leaves the combo's current selection untouched and
            ' DBNull clears it with SelectedIndex -1. Any other value is selected by value.
            If _dt.Rows(0).Item("CodeMadrak_Calrorio") <> -1 Then
                CmbCodeMadrakCalrorio.SelectedValue = _dt.Rows(0).Item("CodeMadrak_Calrorio")
            End If
        Else
            CmbCodeMadrakCalrorio.SelectedIndex = -1
        End If
        '---------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("CodeMSodor_Calrorio")) Then
            If _dt.Rows(0).Item("CodeMSodor_Calrorio") <> -1 Then
                Cmb_Calrorio_CodeMsodor.SelectedValue = _dt.Rows(0).Item("CodeMSodor_Calrorio")
            End If
        Else
            Cmb_Calrorio_CodeMsodor.SelectedIndex = -1
        End If
        '---------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("CodePost_Calrorio")) Then
            If _dt.Rows(0).Item("CodePost_Calrorio") <> -1 Then
                CmbCodePostCalrorio.SelectedValue = _dt.Rows(0).Item("CodePost_Calrorio")
            End If
        Else
            CmbCodePostCalrorio.SelectedIndex = -1
        End If
        '---------------------------------------------------------------------
        If Not IsDBNull(_dt.Rows(0).Item("CodeReshtehMadrak_Calrorio")) Then
            If _dt.Rows(0).Item("CodeReshtehMadrak_Calrorio") <> -1 Then
                CmbCodeReshteMadrakCalrorio.SelectedValue = _dt.Rows(0).Item("CodeReshtehMadrak_Calrorio")
            End If
        Else
            CmbCodeReshteMadrakCalrorio.SelectedIndex = -1
        End If
        '---------------------------------------------------------------------
        Dim _dtHokm As New DataView
        ' The order grid source depends on the global _InputDataTwo: _ByCodepardakht reads the
        ' detail view for this header with form type 1, and any other setting uses the
        ' _For_Calrorio header search on ClsHokmAccess. Both results are wrapped in one DataView
        ' so they can be filtered below. Both must therefore provide the Show, CodePost_Calrorio,
        ' Post, Raste, ID_TbPost, Code_TbXPost and Text_TbXPost columns used later.
        If ClsGlobal._InputDataTwo = ClsGlobal.InputDataTwo._ByCodepardakht Then
            Dim _Str_ClsTbDetailHokm As New ClsTbDetailHokm580_MatchBy_ClsHokmView.InfoTable
            _Str_ClsTbDetailHokm._ID_TbH580 = _stBaseInfo._ID_TbH580
            _Str_ClsTbDetailHokm._Type_For_Form_Hokm_TbHeaderHokm580 = 1
            _dtHokm.Table = New ClsTbDetailHokm580Access()._Search_ClsTbDetailHokm580Veiw(_Str_ClsTbDetailHokm)
        Else
            Dim _stCls_Hokm As New ClsHokm.InfoTable
            _stCls_Hokm._ID_TbH580 = _stBaseInfo._ID_TbH580
            ' Search criteria for the second source: selection by header for this ID_TbH580,
            ' limited to the _For_Calrorio selection with form type 1.
            _stCls_Hokm._Selection = ClsHokm.Selection._For_Calrorio
            _stCls_Hokm._selected = ClsGlobal._Selection._By_Header
            _stCls_Hokm._Type_For_Form_Hokm = 1
            ' This list is passed unchanged as the last argument of _SearchViewCalrorio.
            Dim _ArrayInt As New List(Of Integer)
            _ArrayInt.Add(126)
            _ArrayInt.Add(128)
            _ArrayInt.Add(13)
            _ArrayInt.Add(112)
            ' No database type and an empty string are passed, the same as the other searches in
            ' this method.
            _dtHokm.Table = New ClsHokmAccess()._SearchViewCalrorio(_stCls_Hokm, Nothing, ClsGlobal._TypeDataBase.None, String.Empty, _ArrayInt)
        End If

        ' Builds the row filter by string concatenation, and rows whose Show is null always pass.
        ' For areas other than _Tehran_Shahr_Bazneshastegi, _Setad_MadaresGhir and _Test, the
        ' clause is " or Show = 1" followed by the area value, so area 7 gives "Show = 17". For
        ' those three areas it is " or Show > 1000".
        _dtHokm.RowFilter = "Show is null " & IIf(ClsGlobal._CurrentMantaghe <> ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi And ClsGlobal._CurrentMantaghe <> ClsGlobal._Manategh._Setad_MadaresGhir And ClsGlobal._CurrentMantaghe <> ClsGlobal._Manategh._Test, " or Show = 1" & ClsGlobal._CurrentMantaghe, " or Show > 1000")

        ' For each visible row with no calrorio post code (DBNull or 0), a code is matched from
        ' the post text. The inner _Match_Item_By_Calrorio call turns the row's Raste, rendered by
        ' GetString_Rasteh, into a Rasteh code. The outer call receives that code together with
        ' the Post text, the whole post table and ID_TbPost, or -1 if it is DBNull. Writing
        ' through the DataRowView changes the underlying table.
        For Each row As DataRowView In _dtHokm
            If IIf(IsDBNull(row.Item("CodePost_Calrorio")), 0, row.Item("CodePost_Calrorio")) = 0 Then
                row("CodePost_Calrorio") = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", row("Post"), New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, ClsGlobal._TypeDataBase.None, ""), "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", ClsGlobal.GetString_Rasteh(row("Raste")), New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1), IIf(IsDBNull(row("ID_TbPost")), -1, row("ID_TbPost")))

                ' The matched ID is searched again in the post table. When it is found, its
                ' Code_TbXPost and Text_TbXPost are copied into the row; otherwise those columns
                ' keep their values. Each row runs fresh searches for the full post and Rasteh
                ' tables.
                Dim _ClsCpfPost As New ClsTbXPostAccess
                Dim _stClsCpfPost As New ClsTbXPostData.InfoTable
                _stClsCpfPost._ID_TbXPost = row("CodePost_Calrorio")
                Dim _dtCpfPost As ClsTbXPostData = _ClsCpfPost._Search_ClsTbXPostData(_stClsCpfPost, ClsGlobal._TypeDataBase.None, "")
                If _dtCpfPost.Rows.Count <> 0 Then
                    row("Code_TbXPost") = _dtCpfPost.Rows(0).Item("Code_TbXPost")
                    row("Text_TbXPost") = _dtCpfPost.Rows(0).Item("Text_TbXPost")
                End If
            End If
        Next

        ' Binds the filtered view, so the grid shows only rows that pass the Show filter, with the
        ' matched post columns already written.
        grdinfo.DataSource = _dtHokm
        For Each row As DataRowView In _dtHokm
            If IIf(IsDBNull(row.Item("CodePost_Calrorio")), 0, row.Item("CodePost_Calrorio")) = 0 Then
                row("CodePost_Calrorio") = FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Post, "Text_TbXPost", "ID_TbXPost", row("Post"), New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, ClsGlobal._TypeDataBase.None, ""), "Rasteh_TbXPost", FrmMain._Match_Item_By_Calrorio(ClsGlobal._MatchByCalrorio._Rasteh, "Text_TbXRasteh", "Code_TbXRasteh", ClsGlobal.GetString_Rasteh(row("Raste")), New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, ClsGlobal._TypeDataBase.None, ""), String.Empty, 0, -1), IIf(IsDBNull(row("ID_TbPost")), -1, row("ID_TbPost")))

                Dim _ClsCpfPost As New ClsTbXPostAccess
                Dim _stClsCpfPost As New ClsTbXPostData.InfoTable
                _stClsCpfPost._ID_TbXPost = row("CodePost_Calrorio")
                Dim _dtCpfPost As ClsTbXPostData = _ClsCpfPost._Search_ClsTbXPostData(_stClsCpfPost, ClsGlobal._TypeDataBase.None, "")
                If _dtCpfPost.Rows.Count <> 0 Then
                    row("Code_TbXPost") = _dtCpfPost.Rows(0).Item("Code_TbXPost")
                    row("Text_TbXPost") = _dtCpfPost.Rows(0).Item("Text_TbXPost")
                End If
            End If
        Next

        '-------------------------------------------
        Dim _StCls_TbOne As New ClsTbOne.InfoTable
        ' The detail grids are each searched by header with this record's ID_TbH580. One, Two and
        ' Three also pass form type 1, and Four passes no form type.
        _StCls_TbOne._Selection = ClsGlobal._Selection._By_Header
        _StCls_TbOne._ID_TbH580 = _stBaseInfo._ID_TbH580
        _StCls_TbOne._Type_For_Form_TbOne = 1
        ' Each search result is assigned directly as the grid's DataSource, with no filtering or
        ' post-processing.
        grdInfoOne.DataSource = New ClsTbOneAccess()._Search(_StCls_TbOne, Nothing, ClsGlobal._TypeDataBase.None, "")
        '-------------------------------------------
        Dim _stCls_TbTwo As New ClsTbTwo.InfoTable
        _stCls_TbTwo._selection = ClsGlobal._Selection._By_Header
        _stCls_TbTwo._ID_TbH580 = _stBaseInfo._ID_TbH580
        _stCls_TbTwo._Type_For_Form_TbTwo = 1
        GrdinfoTwo.DataSource = New ClsTbTwoAccess()._Search(_stCls_TbTwo, Nothing, ClsGlobal._TypeDataBase.None, "")
        '-------------------------------------------
        Dim _StCls_TbThree As New ClsTbThree.InfoTable
        _StCls_TbThree._selection = ClsGlobal._Selection._By_Header
        _StCls_TbThree._ID_TbH580 = _stBaseInfo._ID_TbH580
        _StCls_TbThree._Type_For_Form_TbThree = 1
        GrdinfoThree.DataSource = New ClsTbThreeAccess()._Search(_StCls_TbThree, Nothing, ClsGlobal._TypeDataBase.None, "")
        '-------------------------------------------
        Dim _StCls_TbFour As New ClsTbFour.InfoTable
        _StCls_TbFour._Selection = ClsGlobal._Selection._By_Header
        _StCls_TbFour._ID_TbH580 = _stBaseInfo._ID_TbH580
        grdInfoFour.DataSource = New ClsTbFourAccess()._Search(_StCls_TbFour, Nothing, ClsGlobal._TypeDataBase.None, "")
        '-----------------------------------------------
        Dim _StCls_TbVares As New ClsTbVares.InfoTable
        ' The Vares search also uses the _For_Calrorio selection and adds the person ID taken from
        ' the base search key.
        _StCls_TbVares._Selected = ClsGlobal._Selection._By_Header
        _StCls_TbVares._Selection = ClsHokm.Selection._For_Calrorio
        _StCls_TbVares._ID_TbH580 = _stBaseInfo._ID_TbH580
        _StCls_TbVares._Id_TbPrs = _stBaseInfo._ID_TbPrs
        GrdInfoVares.DataSource = New ClsTbVaresAccess()._Search(_StCls_TbVares, Nothing, ClsGlobal._TypeDataBase.None, "")

        '--------------------------------------------
        Dim _iclsDastgah As New ClsTbXDastgahData.InfoTable
        ' The device code comes from a stored parameter keyed by _MantagheSelectedPrs after the
        ' 9999 mapping above.
        _iclsDastgah._Code_TbXDastgah = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._CodeDastgah, _MantagheSelectedPrs)
        Dim _dtDastgah As ClsTbXDastgahData = New ClsTbXDastgahAccess()._Search_ClsTbXDastgahData(_iclsDastgah, ClsGlobal._TypeDataBase.None, "")
        ' Exactly one matching row selects that ID in both the code and the name combo. Several
        ' rows or none only show a critical message box and leave both combos as they were.
        If _dtDastgah.Rows.Count = 1 Then
            CmbCodeDastgahCalrorio.SelectedValue = _dtDastgah.Rows(0).Item("ID_TbXDastgah")
            CmbDastgahCalrorio.SelectedValue = _dtDastgah.Rows(0).Item("ID_TbXDastgah")
        ElseIf _dtDastgah.Rows.Count > 1 Then
            MsgBox("کد دستگاه پیش فرض سیستم اشتباه است", MsgBoxStyle.Critical, "هشدار")
        Else
            MsgBox("کد دستگاه پیش فرض سیستم جداول پایه تعریف نشده است ", MsgBoxStyle.Critical, "هشدار")
        End If
        '--------------------------------------------

        Dim _icls_TbXCity As New ClsTbXCityData.InfoTable
        ' The city is narrowed in up to three searches that reuse this same InfoTable, so each
        ' step adds a filter to those already set. The first step uses the _ActiveMali selection
        ' with the parameter code, the second the city text parameter, and the third the
        ' normalised index.
        _icls_TbXCity._Selection = ClsTbXCityData._Selection._ActiveMali
        _icls_TbXCity._Code_TbXCity = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_CodeShahrestanMantaghe, _MantagheSelectedPrs)
        Dim _dtCity As ClsTbXCityData = New ClsTbXCityAccess()._Search_ClsTbXCityData(_icls_TbXCity, ClsGlobal._TypeDataBase.None, "")

        ' One row at any step selects the city. No rows at any step shows one critical message
        ' box, and several rows after the third step show another.
        If _dtCity.Rows.Count = 1 Then
            Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue = _dtCity.Rows(0).Item("ID_TbXCity")
        ElseIf _dtCity.Rows.Count > 1 Then
            ' Reached only when the code alone matched several cities; the text parameter is also
            ' keyed by _MantagheSelectedPrs.
            _icls_TbXCity._Text_TbXCity = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _MantagheSelectedPrs)
            _dtCity = New ClsTbXCityAccess()._Search_ClsTbXCityData(_icls_TbXCity, ClsGlobal._TypeDataBase.None, "")
            If _dtCity.Rows.Count = 1 Then
                Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue = _dtCity.Rows(0).Item("ID_TbXCity")
            ElseIf _dtCity.Rows.Count > 1 Then
                ' The last search adds the name normalised by _FixFarsi_For_Calrorio, with آ replaced
                ' by ا, as the index filter.
                _icls_TbXCity._Index_TbXCity = ClsGlobal._FixFarsi_For_Calrorio(ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanHogh, _MantagheSelectedPrs)).Replace("آ", "ا")
                ' Runs with the code, text and index filters all set on the InfoTable.
                _dtCity = New ClsTbXCityAccess()._Search_ClsTbXCityData(_icls_TbXCity, ClsGlobal._TypeDataBase.None, "")
                If _dtCity.Rows.Count = 1 Then
                    Cmb_Calrorio_CodeShahrestanMantaghe.SelectedValue = _dtCity.Rows(0).Item("ID_TbXCity")
                ElseIf _dtCity.Rows.Count > 1 Then
                    MsgBox("کد شهر محل خدمت پیش فرض سیستم اشتباه است", MsgBoxStyle.Critical, "هشدار")
                Else
                    MsgBox("کد شهر محل خدمت پیش فرض سیستم جداول پایه تعریف نشده است ", MsgBoxStyle.Critical, "هشدار")
                End If
            Else
                ' The text filter matched no city even though the code alone matched several, so
                ' the same message as an unmatched code is shown.
                MsgBox("کد شهر محل خدمت پیش فرض سیستم جداول پایه تعریف نشده است ", MsgBoxStyle.Critical, "هشدار")
            End If
        Else
            MsgBox("کد شهر محل خدمت پیش فرض سیستم جداول پایه تعریف نشده است ", MsgBoxStyle.Critical, "هشدار")
        End If
    End Sub

#End Region


End Class
