' Two batch-print routines on the main form produce Crystal reports for many saved records at
' once. Each works from a list of record IDs: the caller supplies it, or a checkbox selection
' dialog builds it from the rows the user ticks. The routine loads the matching rows and fills
' display-only columns: text forms of amounts, or names looked up from parameter tables. It then
' resolves signatory names from region parameters, which a single license row may override. Last,
' it binds the data and parameters to a report, shows it modally, and closes the report and
' disposes the viewer. Printing goes ahead only when _Intialize_Noskhe returns True for the loaded
' data.
Imports CrystalDecisions.Shared
Imports System.Data.SqlServerCe

Partial Friend Class FrmMain
    Inherits System.Windows.Forms.Form


#Region " Method For Print All "
    ''' <summary>
    ''' Prints the latest end-of-service bonus and/or leave-reserve forms, picking one of three A5
    ''' reports by _Var_Select_Type_PadashPaianKhedmat_For_Print; _Var_TypePadashPaianKhedmat is not
    ''' read in this body.
    ''' </summary>
    Public Sub _Print_PadashPaianKhedmatVaZakhireMorkhasi_All(ByVal _Var_TypePadashPaianKhedmat As ClsGlobal._TypePadashPaianKhedmat, ByVal _Var_Select_Type_PadashPaianKhedmat_For_Print As ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print, Optional ByVal _lst_in As List(Of Long) = Nothing, Optional ByVal _lst_Prs As List(Of Long) = Nothing)

        ' Starts True when the caller passed an ID list; on the dialog path it is overwritten with
        ' the dialog outcome.
        Dim _New_Form As Boolean = Not IsNothing(_lst_in)

        Dim _frmSelectViewAll As FrmSelectViewAllForm

#Region " Gozaresh "
        ' Only a Nothing list opens the dialog; an empty but non-Nothing list skips it and goes
        ' straight to the search.
        If IsNothing(_lst_in) Then
            _frmSelectViewAll = New FrmSelectViewAllForm
            _frmSelectViewAll._Form_State = ClsGlobal._state._PrintAll
            _frmSelectViewAll._Type_Select_Status = ClsGlobal._StateHokm._New
            _frmSelectViewAll._Selection = ClsPrintAllFormView.Selection.PadashPaianKhedmatVaZakhireMorkhasi

            _frmSelectViewAll._ShowCheck = True
            ' Any value other than the two "only" choices falls to the combined title, and the
            ' report choice further down uses the same three-way test.
            If _Var_Select_Type_PadashPaianKhedmat_For_Print = ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_PadashPaianKhedmat Then

                _frmSelectViewAll.Text = " چاپ تجمعی آخرین فرم های پاداش پایان خدمت "

            ElseIf _Var_Select_Type_PadashPaianKhedmat_For_Print = ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_ZakhireMorkhasi Then

                _frmSelectViewAll.Text = " چاپ تجمعی آخرین فرم های وجه ذخیره مرخصی "

            Else
                _frmSelectViewAll.Text = " چاپ تجمعی آخرین فرم های پاداش پایان خدمت و وجه ذخیره مرخصی "
            End If

            ' _loaddata fills the grid before the dialog is shown; its return value is replaced by
            ' the next assignment.
            _New_Form = _frmSelectViewAll._loaddata()

            ' Any result other than OK (Cancel or closing the window) disposes the dialog and
            ' exits without printing anything.
            _New_Form = _frmSelectViewAll.ShowDialog() = Windows.Forms.DialogResult.OK
            If Not _New_Form Then
                _frmSelectViewAll.Dispose()
                Exit Sub
            End If

            ' IDs come from the checked grid rows, and a row whose ID cell is DBNull is skipped;
            ' with nothing checked the list is empty, not Nothing.
            _lst_in = New List(Of Long)
            For Each _row As Janus.Windows.GridEX.GridEXRow In _frmSelectViewAll.GrdInfo.GetCheckedRows

                If Not IsDBNull(_row.Cells("ID_ClsPrintAllForm").Value) Then
                    _lst_in.Add(CType(_row.Cells("ID_ClsPrintAllForm").Value, System.Int64))
                End If

            Next
            ' The dialog is disposed only after its grid has been read, because the checked rows
            ' belong to that form's control.
            _frmSelectViewAll.Dispose()

        End If
#End Region

#Region " Gereftan Total fields "

        Dim _Info As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView.InfoTable
        Dim _Access As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess
        ' _lst_Prs is passed through untouched, so it stays Nothing unless the caller supplied it.
        Dim _Data As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiView = _Access._SearchView_Print(_Info, _lst_in, _lst_Prs, ClsGlobal._TypeDataBase.None, "")

        Dim _Info_ItemHokm As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
        Dim _Access_ItemHokm As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess
        ' The item rows feed the detail subreport and are filtered by _lst_in alone, not by
        ' _lst_Prs.
        Dim _Data_ItemHokm As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiData = _Access_ItemHokm._Search_View_Print(_Info_ItemHokm, _lst_in, ClsGlobal._TypeDataBase.None, String.Empty)

        ' Each row gets text versions of its three amounts in the "_H_" and "H_Msum" columns; a
        ' DBNull amount gets the fixed word "صفر" (zero) instead. CLng rounds half to even, so
        ' 1500.5 becomes 1500 and 1501.5 becomes 1502 before conversion, and a value beyond Int64
        ' throws OverflowException.
        For Each _row As DataRow In _Data.Rows

            If IsDBNull(_row("PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")) Then

                _row("PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") = "صفر"
            Else
                _row("PadashPaianKhedmat_H_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi") = ClsGlobal.GetString_Numeric(CLng(_row("PadashPaianKhedmat_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")))

            End If

            If IsDBNull(_row("PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")) Then

                _row("PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi") = "صفر"
            Else
                _row("PadashMorkhasi_H_TbHPadashPaianKhedmatVaZakhireMorkhasi") = ClsGlobal.GetString_Numeric(CLng(_row("PadashMorkhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")))

            End If

            If IsDBNull(_row("Msum")) Then

                _row("H_Msum") = "صفر"
            Else
                _row("H_Msum") = ClsGlobal.GetString_Numeric(CLng(_row("Msum")))

            End If


        Next


#End Region


        Dim _Info_Para As New ClsParameter.InfoTable
        Dim _Data_Para As ClsParameterView
        Dim _Access_Para As New ClsParameterAccess


        ' Everything after this point, including the license lookup, runs only when this call
        ' returns True for the loaded rows.
        If Me._Intialize_Noskhe(_Data, ClsGlobal.Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Noskhe) Then

            ' Any current region from _Tehran_Shahr_EdarehKol to _Tehran_Shahr_22 inclusive
            ' collapses to _Tehran_Shahr_EdarehKol, so they all share one license row and one set
            ' of signatories. IIf returns Object, which is why the value is cast back with CLng
            ' and CType below.
            Dim _Id_Mantaghe As Object = IIf(ClsGlobal._CurrentMantaghe >= ClsGlobal._Manategh._Tehran_Shahr_EdarehKol And ClsGlobal._CurrentMantaghe <= ClsGlobal._Manategh._Tehran_Shahr_22, ClsGlobal._Manategh._Tehran_Shahr_EdarehKol, CType(ClsGlobal._CurrentMantaghe, ClsGlobal._Manategh))

            _Info_Para._Id_TbMantaghe = CLng(_Id_Mantaghe)
            ' Looks up the license row for the collapsed region; its fields can replace the
            ' parameter defaults read next.
            _Data_Para = _Access_Para._Search_View_License(_Info_Para, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)

            ' Defaults for the head and the responsible official come from the parameter store for
            ' the collapsed region.
            Dim _NameRiasat As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameRiasat, CType(_Id_Mantaghe, ClsGlobal._Manategh))
            Dim _FamilyRiasat As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyRiasat, CType(_Id_Mantaghe, ClsGlobal._Manategh))
            Dim _PostRiasat As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostRiasat, CType(_Id_Mantaghe, ClsGlobal._Manategh))

            Dim _NameMisarel As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameMisarel, CType(_Id_Mantaghe, ClsGlobal._Manategh))
            Dim _FamilyMisarel As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyMisarel, CType(_Id_Mantaghe, ClsGlobal._Manategh))
            Dim _PostMisarel As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._PostMisarel, CType(_Id_Mantaghe, ClsGlobal._Manategh))

#Region " Rewrite Fields Riasat&Misarel From TbLicense "

            ' Overrides apply only when exactly one license row exists; zero or several rows keep
            ' all defaults. Each field is replaced on its own, and a DBNull field keeps its
            ' default.
            If _Data_Para.Rows.Count = 1 Then

                _NameRiasat = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("NameRiasat")), _NameRiasat, _Data_Para.Rows(0).Item("NameRiasat")), System.String)
                _FamilyRiasat = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("FamilyRiasat")), _FamilyRiasat, _Data_Para.Rows(0).Item("FamilyRiasat")), System.String)
                _PostRiasat = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("PostRiasat")), _PostRiasat, _Data_Para.Rows(0).Item("PostRiasat")), System.String)

                _NameMisarel = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("NameMisarel")), _NameMisarel, _Data_Para.Rows(0).Item("NameMisarel")), System.String)
                _FamilyMisarel = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("FamilyMisarel")), _FamilyMisarel, _Data_Para.Rows(0).Item("FamilyMisarel")), System.String)
                _PostMisarel = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("PostMisarel")), _PostMisarel, _Data_Para.Rows(0).Item("PostMisarel")), System.String)

            End If

#End Region

            Dim _FrmPrint As New FrmPrint

            If _Var_Select_Type_PadashPaianKhedmat_For_Print = ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_PadashPaianKhedmat Then

                Dim rpt As New RptPadashPaianKhedmat_A5
                ' All three reports bind the same embedded subreport name, so that name must match
                ' a subreport inside each report class. The subreport source is set before the
                ' main source.
                rpt.Subreports("RptDetailHokmPadash_A5.rpt").SetDataSource(_Data_ItemHokm)
                rpt.SetDataSource(_Data)
                ' First name and family name are joined with one space. _NameDastgah uses
                ' _CurrentMantaghe rather than the collapsed region, so with _Tehran_Shahr_22
                ' current the signatories come from _Tehran_Shahr_EdarehKol but this value comes
                ' from _Tehran_Shahr_22 itself.
                rpt.SetParameterValue(ClsGlobal._NameModir, _NameRiasat & " " & _FamilyRiasat)
                rpt.SetParameterValue(ClsGlobal._NamePostModir, _PostRiasat)
                rpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameMisarel & " " & _FamilyMisarel)
                rpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostMisarel)
                rpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))
                _FrmPrint.CrsViw.ReportSource = rpt
            ElseIf _Var_Select_Type_PadashPaianKhedmat_For_Print = ClsGlobal._Select_Type_PadashPaianKhedmat_For_Print._Only_ZakhireMorkhasi Then

                Dim rpt As New RptZakhireMorkhasi_A5
                rpt.Subreports("RptDetailHokmPadash_A5.rpt").SetDataSource(_Data_ItemHokm)
                rpt.SetDataSource(_Data)
                rpt.SetParameterValue(ClsGlobal._NameModir, _NameRiasat & " " & _FamilyRiasat)
                rpt.SetParameterValue(ClsGlobal._NamePostModir, _PostRiasat)
                rpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameMisarel & " " & _FamilyMisarel)
                rpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostMisarel)
                rpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))
                _FrmPrint.CrsViw.ReportSource = rpt

            Else
                Dim rpt As New RptPadashPaianKhedmat_And_ZakhireMorkhasi_A5
                rpt.Subreports("RptDetailHokmPadash_A5.rpt").SetDataSource(_Data_ItemHokm)
                rpt.SetDataSource(_Data)
                rpt.SetParameterValue(ClsGlobal._NameModir, _NameRiasat & " " & _FamilyRiasat)
                rpt.SetParameterValue(ClsGlobal._NamePostModir, _PostRiasat)
                rpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameMisarel & " " & _FamilyMisarel)
                rpt.SetParameterValue(ClsGlobal._NamePostMisarel, _PostMisarel)
                rpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))
                _FrmPrint.CrsViw.ReportSource = rpt
            End If

            ' After the modal viewer closes, the report is read back from it and closed before the
            ' form is disposed. TryCast skips Close if the source is not a ReportDocument.
            _FrmPrint.ShowDialog()
            Dim _Rpt = TryCast(_FrmPrint.CrsViw.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If _Rpt IsNot Nothing Then _Rpt.Close()
            _FrmPrint.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Prints the latest disability (az kar oftadegi) forms through RptFormAzKarOftadegi, following
    ''' the same select, load, enrich and print path as the routine above.
    ''' </summary>
    Public Sub _Print_FormAzkarOftadegi_All(Optional ByVal _lst_in As List(Of Long) = Nothing, Optional ByVal _lst_Prs As List(Of Long) = Nothing)

        Dim _New_Form As Boolean = Not IsNothing(_lst_in)


        Dim _frmSelectViewAll As FrmSelectViewAllForm

#Region " Gozaresh "
        If IsNothing(_lst_in) Then
            _frmSelectViewAll = New FrmSelectViewAllForm
            _frmSelectViewAll._Form_State = ClsGlobal._state._PrintAll
            _frmSelectViewAll._Type_Select_Status = ClsGlobal._StateHokm._New
            _frmSelectViewAll._Selection = ClsPrintAllFormView.Selection.FormAzKarOftadegi

            _frmSelectViewAll._ShowCheck = True
            ' This routine has one fixed title because it prints only one form type.
            _frmSelectViewAll.Text = " چاپ تجمعی آخرین فرم های از کار افتادگی "


            ' _loaddata fills the grid; its result is replaced by the dialog outcome on the next
            ' line.
            _New_Form = _frmSelectViewAll._loaddata()

            _New_Form = _frmSelectViewAll.ShowDialog() = Windows.Forms.DialogResult.OK
            If Not _New_Form Then
                _frmSelectViewAll.Dispose()
                Exit Sub
            End If

            ' Same collection rule as above: checked rows only, with DBNull IDs skipped.
            _lst_in = New List(Of Long)
            For Each _row As Janus.Windows.GridEX.GridEXRow In _frmSelectViewAll.GrdInfo.GetCheckedRows

                If Not IsDBNull(_row.Cells("ID_ClsPrintAllForm").Value) Then
                    _lst_in.Add(CType(_row.Cells("ID_ClsPrintAllForm").Value, System.Int64))
                End If

            Next
            _frmSelectViewAll.Dispose()

        End If
#End Region

#Region " Gereftan Total fields "

        Dim _Info As New ClsTbHFormAzKarOftadegiData.InfoTable
        Dim _Access As New ClsTbHFormAzKarOftadegiAccess
        ' Unlike the routine above, this uses _Search on the data class and loads no item detail
        ' rows.
        Dim _Data As ClsTbHFormAzKarOftadegiData = _Access._Search(_Info, _lst_in, _lst_Prs, ClsGlobal._TypeDataBase.None, "")

        ' Both lookup tables are loaded once and wrapped in DataViews that are filtered for each
        ' row, so the loop below runs no query per row.
        Dim _Access_ParaView As New ClsParameterAccess

        Dim _Info_ParaView_NazarMahalKhedmat As New ClsParameter.InfoTable
        _Info_ParaView_NazarMahalKhedmat._Type_TbPara = ClsGlobal.Parameter._Type_TbPara._FormAzKarOftadegi_NazarMahalKhedmat
        Dim _ParaView_NazarMahalKhedmat As New DataView With {.Table = _Access_ParaView._Search(_Info_ParaView_NazarMahalKhedmat, ClsGlobal._TypeDataBase.None, "")}

        Dim _Info_ParaView_NazarShoraieOstan As New ClsParameter.InfoTable
        _Info_ParaView_NazarShoraieOstan._Type_TbPara = ClsGlobal.Parameter._Type_TbPara._FormAzKarOftadegi_NazarShora
        Dim _ParaView_NazarShoraieOstan As New DataView With {.Table = New ClsParameterAccess()._Search(_Info_ParaView_NazarShoraieOstan, ClsGlobal._TypeDataBase.None, "")}

        For Each _row As DataRow In _Data.Rows

            ' DBNull is mapped to -1 so it fails the test, which means a stored -1 is also treated
            ' as having no value. The Object-to-number comparison relies on late binding.
            If IIf(IsDBNull(_row("TypeBimari_TbHFormAzKarOftadegi")), -1, _row("TypeBimari_TbHFormAzKarOftadegi")) <> -1 Then
                ' The disease type name comes from ClsGlobal by casting the stored code to
                ' _TypeBimari_For_Made79.
                _row("Name_TypeBimari_TbHFormAzKarOftadegi") = ClsGlobal.GetString_TypeBimari_For_Made79(CType(_row("TypeBimari_TbHFormAzKarOftadegi"), ClsGlobal._TypeBimari_For_Made79))

            End If

            If IIf(IsDBNull(_row("TypeNazarMahalKhedmat_TbHFormAzKarOftadegi")), -1, _row("TypeNazarMahalKhedmat_TbHFormAzKarOftadegi")) <> -1 Then

                ' The filter is rebuilt by string concatenation for each row, so the stored code
                ' must be numeric for the expression to parse.
                _ParaView_NazarMahalKhedmat.RowFilter = "Id_TbPara=" & CStr(_row("TypeNazarMahalKhedmat_TbHFormAzKarOftadegi"))
                ' With no matching parameter row, the name column is left as loaded.
                If _ParaView_NazarMahalKhedmat.Count = 0 Then

                Else
                    ' Only the first matching row is used if several share the same Id_TbPara.
                    _row("Name_TypeNazarMahalKhedmat_TbHFormAzKarOftadegi") = _ParaView_NazarMahalKhedmat(0)("Value_TbPara")
                End If


            End If


            ' The council opinion name follows the same -1 rule and filter lookup, against the
            ' second parameter view.
            If IIf(IsDBNull(_row("TypeNazarShoraieOstan_TbHFormAzKarOftadegi")), -1, _row("TypeNazarShoraieOstan_TbHFormAzKarOftadegi")) <> -1 Then

                _ParaView_NazarShoraieOstan.RowFilter = "Id_TbPara=" & CStr(_row("TypeNazarShoraieOstan_TbHFormAzKarOftadegi"))
                If _ParaView_NazarShoraieOstan.Count = 0 Then

                Else
                    _row("Name_TypeNazarShoraieOstan_TbHFormAzKarOftadegi") = _ParaView_NazarShoraieOstan(0)("Value_TbPara")
                End If


            End If


        Next

#End Region

        Dim _Info_Para As New ClsParameter.InfoTable
        Dim _Data_Para As ClsParameterView
        Dim _Access_Para As New ClsParameterAccess

        ' The disability copy parameter is used here, and as before nothing prints unless this
        ' returns True.
        If Me._Intialize_Noskhe(_Data, ClsGlobal.Parameter._FormAzKarOftadegi_Noskhe) Then

            ' The same Tehran region collapse applies, and the collapsed value drives the
            ' official's name and the province, region and county parameters.
            Dim _Id_Mantaghe As Object = IIf(ClsGlobal._CurrentMantaghe >= ClsGlobal._Manategh._Tehran_Shahr_EdarehKol And ClsGlobal._CurrentMantaghe <= ClsGlobal._Manategh._Tehran_Shahr_22, ClsGlobal._Manategh._Tehran_Shahr_EdarehKol, CType(ClsGlobal._CurrentMantaghe, ClsGlobal._Manategh))

            _Info_Para._Id_TbMantaghe = CLng(_Id_Mantaghe)
            _Data_Para = _Access_Para._Search_View_License(_Info_Para, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_File_Recieve_From_Site._Modiran)

            ' Only the responsible official's name is needed for this report, so no head fields
            ' are read.
            Dim _NameMisarel As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._NameMisarel, CType(_Id_Mantaghe, ClsGlobal._Manategh))
            Dim _FamilyMisarel As String = ClsGlobal._Set_Parameter(ClsGlobal.Parameter._FamilyMisarel, CType(_Id_Mantaghe, ClsGlobal._Manategh))

#Region " Rewrite Fields Riasat&Misarel From TbLicense "

            ' Same single-row rule: the license values replace the defaults only when exactly one
            ' row exists, field by field and skipping DBNull.
            If _Data_Para.Rows.Count = 1 Then

                _NameMisarel = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("NameMisarel")), _NameMisarel, _Data_Para.Rows(0).Item("NameMisarel")), System.String)
                _FamilyMisarel = CType(IIf(IsDBNull(_Data_Para.Rows(0).Item("FamilyMisarel")), _FamilyMisarel, _Data_Para.Rows(0).Item("FamilyMisarel")), System.String)

            End If

#End Region

            Dim _FrmPrint As New FrmPrint
            Dim rpt As New RptFormAzKarOftadegi
            rpt.SetDataSource(_Data)

            rpt.SetParameterValue(ClsGlobal._NameMsMisarel, _NameMisarel & " " & _FamilyMisarel)
            ' _NameDastgah again uses the uncollapsed current region, while the three location
            ' parameters below use _Id_Mantaghe.
            rpt.SetParameterValue(ClsGlobal._NameDastgah, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Dastgah, ClsGlobal._CurrentMantaghe))

            rpt.SetParameterValue(ClsGlobal._NameOstan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_OstanMantaghe, CType(_Id_Mantaghe, ClsGlobal._Manategh)))

            rpt.SetParameterValue(ClsGlobal._NameMantaghe, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Mantaghe, CType(_Id_Mantaghe, ClsGlobal._Manategh)))

            rpt.SetParameterValue(ClsGlobal._NameShahrestan, ClsGlobal._Set_Parameter(ClsGlobal.Parameter._Calrorio_ShahrestanMantaghe, CType(_Id_Mantaghe, ClsGlobal._Manategh)))
            _FrmPrint.CrsViw.ReportSource = rpt
            _FrmPrint.ShowDialog()
            ' Here rpt is already typed as the report, so it is closed directly without reading
            ' ReportSource back.
            rpt.Close()
            _FrmPrint.Dispose()

        End If

    End Sub


#End Region

End Class
