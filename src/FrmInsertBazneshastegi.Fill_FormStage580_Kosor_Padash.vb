' Fills two related forms, FrmStage580 and FrmPadashPaianKhedmatVaZakhireMorkhasi, from the
' form-level person record objClsPrs and the first row of a DataView. Each method then makes sure
' the target form holds the key of a record in the _Pish state. A row key whose status is _Pish
' (or null) is reused. A key with any other status is kept as the "_Old" key, and a fresh _Pish
' record is inserted whose returned key becomes the working one. When an old key exists, the child
' rows of that old record are copied onto the new key through the _Insert_All methods of several
' access classes. The serial fields are compared to -1, which these methods treat as "no record
' yet".
Imports Cybemex

Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

#Region "Custom Load Form"
    ''' <summary>
    ''' Does nothing at all unless a ClsPrs argument is passed. The combo boxes and record keys are
    ''' read from objClsPrs and ObjView, so both must hold at least one row. New records are stamped
    ''' with txtDtEjra and the current user and date from ClsGlobal.
    ''' </summary>
    Sub _Fill_FormStage580_BedehiKosor_SanavatErfaghi_Janbazan(ByRef ObjFrmStage580 As FrmStage580, ByVal ObjView As DataView, Optional ByVal _Var_Replaced As Boolean = False, Optional ByVal _Var_TypeBazneshastegi As ClsGlobal._TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._None, Optional ByVal _var_ClsPrs As ClsPrs = Nothing)
        If IsNothing(_var_ClsPrs) = False Then
            If IsDBNull(objClsPrs.Rows(0).Item("Status_Taahol")) = False Then
                ObjFrmStage580.CmbTaahol.SelectedValue = objClsPrs.Rows(0).Item("Status_Taahol")
            Else
                ' A null value falls back to the second list item (index 1), not to an empty
                ' selection.
                ObjFrmStage580.CmbTaahol.SelectedIndex = 1
            End If
            If IsDBNull(objClsPrs.Rows(0).Item("Jensiat")) = False Then
                ObjFrmStage580.CmbJensiat.SelectedValue = objClsPrs.Rows(0).Item("Jensiat")
            Else
                ObjFrmStage580.CmbJensiat.SelectedIndex = 1
            End If

            If IsDBNull(ObjView(0).Item("Mabna_For_BedehiKosor")) = False Then
                ObjFrmStage580.TxtMabnaBedehi.Text = ObjView(0).Item("Mabna_For_BedehiKosor")
            Else
                ' A null amount shows as "0"; the Integer is converted implicitly to text.
                ObjFrmStage580.TxtMabnaBedehi.Text = 0
            End If

            If IsDBNull(ObjView(0).Item("Bedhi_For_BedehiKosor")) = False Then
                ObjFrmStage580.TxtBedehiKosor.Text = ObjView(0).Item("Bedhi_For_BedehiKosor")
            Else
                ObjFrmStage580.TxtBedehiKosor.Text = 0
            End If
            If IsDBNull(ObjView(0).Item("ID_TbHBedehiKosor")) = False Then
                ' IIf evaluates both branches, and a null Status counts as _Pish. A null status,
                ' or one equal to _Pish, makes the row's key the working key. For example, any
                ' other status stores that key in _Nserial_TbH580_Old, so the next block inserts a
                ' new record.
                If IIf(IsDBNull(ObjView(0).Item("Status")), ClsGlobal._StateHokm._Pish, ObjView(0).Item("Status")) = ClsGlobal._StateHokm._Pish Then
                    ObjFrmStage580._Nserial_TbH580 = ObjView(0).Item("ID_TbHBedehiKosor")
                Else
                    ObjFrmStage580._Nserial_TbH580_Old = ObjView(0).Item("ID_TbHBedehiKosor")
                End If
            End If


            ' Still -1 means neither this row nor an earlier call supplied a pending key. A new
            ' record typed Erfaghi_Janbazan_FarzandShahid is inserted here.
            If ObjFrmStage580._Nserial_TbH580 = -1 Then
                Dim _TbHBedehiKosor As New ClsTbHBedehiKosorData.infoTable
                _TbHBedehiKosor._DtEjra_TbHBedehiKosor = txtDtEjra.Text
                _TbHBedehiKosor._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                _TbHBedehiKosor._ID_TBUser = ClsGlobal._CurrentUser
                _TbHBedehiKosor._Dt_HBedehiKosor = ClsGlobal._CurrentDate
                Dim _ParamComp As New ClsTbHBedehiKosorData.infoTable
                _ParamComp._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                _ParamComp._Status = ClsGlobal._StateHokm._New
                Dim SearchTable As ClsTbHBedehiKosorData = (New ClsTbHBedehiKosorAccess)._Search(_ParamComp, ClsGlobal._TypeDataBase.None, "")

                _TbHBedehiKosor._Status = ClsGlobal._StateHokm._Pish
                _TbHBedehiKosor._Type_Bedhi = ClsGlobal._TypeBedehiKosor.Erfaghi_Janbazan_FarzandShahid

                ' _Insert returns the new record's key. It must be stored before the copy below,
                ' because the copy uses it as the destination.
                ObjFrmStage580._Nserial_TbH580 = (New ClsTbHBedehiKosorAccess)._Insert(_TbHBedehiKosor, ClsGlobal._TypeDataBase.None, "")
            End If
            ' The copy source is read again from the view row, and the destination is the working
            ' key. The four access classes receive the form's _Var_Type_For_Form, so the rows
            ' copied belong to that form type.
            If ObjFrmStage580._Nserial_TbH580_Old <> -1 Then
                Call New ClsHokmAccess()._Insert_All(ObjView(0).Item("ID_TbHBedehiKosor"), ObjFrmStage580._Nserial_TbH580, ClsGlobal._Current_DataBase, String.Empty, ObjFrmStage580._Var_Type_For_Form, False)
                Call New ClsTbOneAccess()._Insert_All(ObjView(0).Item("ID_TbHBedehiKosor"), ObjFrmStage580._Nserial_TbH580, ObjFrmStage580._Var_Type_For_Form, False)
                Call New ClsTbTwoAccess()._Insert_All(ObjView(0).Item("ID_TbHBedehiKosor"), ObjFrmStage580._Nserial_TbH580, ObjFrmStage580._Var_Type_For_Form, False)
                Call New ClsTbThreeAccess()._Insert_All(ObjView(0).Item("ID_TbHBedehiKosor"), ObjFrmStage580._Nserial_TbH580, ObjFrmStage580._Var_Type_For_Form, False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Unlike the method above, only the combo-box filling depends on the ClsPrs argument. Key
    ''' resolution, insertion, deletion and copying run on every call, and they read ObjView(0) and
    ''' objClsPrs.Rows(0).
    ''' </summary>
    Sub _Fill_FormStage580_MoafiatAzKosor(ByRef ObjFrmStage580 As FrmStage580, ByVal ObjView As DataView, Optional ByVal _Var_Replaced As Boolean = False, Optional ByVal _Var_TypeBazneshastegi As ClsGlobal._TypeBazneshastegi = ClsGlobal._TypeBazneshastegi._None, Optional ByVal _var_ClsPrs As ClsPrs = Nothing)
        If IsNothing(_var_ClsPrs) = False Then
            If IsDBNull(objClsPrs.Rows(0).Item("Status_Taahol")) = False Then
                ObjFrmStage580.CmbTaahol.SelectedValue = objClsPrs.Rows(0).Item("Status_Taahol")
            Else
                ObjFrmStage580.CmbTaahol.SelectedIndex = 1
            End If
            If IsDBNull(objClsPrs.Rows(0).Item("Jensiat")) = False Then
                ObjFrmStage580.CmbJensiat.SelectedValue = objClsPrs.Rows(0).Item("Jensiat")
            Else
                ObjFrmStage580.CmbJensiat.SelectedIndex = 1
            End If
        End If

        ' Applies the same pending-status rule to the columns of this record. A null status is
        ' treated as _Pish.
        If IsDBNull(ObjView(0).Item("ID_TbHMoafiatAzKosor")) = False Then
            If IIf(IsDBNull(ObjView(0).Item("Status_TbHMoafiatAzKosor")), ClsGlobal._StateHokm._Pish, ObjView(0).Item("Status_TbHMoafiatAzKosor")) = ClsGlobal._StateHokm._Pish Then
                ObjFrmStage580._Nserial_TbH580 = ObjView(0).Item("ID_TbHMoafiatAzKosor")
            Else
                ObjFrmStage580._Nserial_TbH580_Old = ObjView(0).Item("ID_TbHMoafiatAzKosor")
            End If
        End If
        If ObjFrmStage580._Nserial_TbH580 = -1 Then
            Dim _TbHMoafiatAzKosor As New ClsTbHMoafiatAzKosorData.infoTable
            _TbHMoafiatAzKosor._DtEjra_TbHMoafiatAzKosor = txtDtEjra.Text
            ' The region comes from the view row when it has a value. An empty view or a null
            ' column falls back to ClsGlobal._CurrentMantaghe.
            If ObjView.Count <> 0 Then
                If IsDBNull(ObjView(0).Item("ID_Mantaghe_TbHMoafiatAzKosor")) = False Then
                    _TbHMoafiatAzKosor._ID_Mantaghe_TbHMoafiatAzKosor = ObjView(0).Item("ID_Mantaghe_TbHMoafiatAzKosor")
                Else
                    _TbHMoafiatAzKosor._ID_Mantaghe_TbHMoafiatAzKosor = ClsGlobal._CurrentMantaghe
                End If
            Else
                _TbHMoafiatAzKosor._ID_Mantaghe_TbHMoafiatAzKosor = ClsGlobal._CurrentMantaghe
            End If
            _TbHMoafiatAzKosor._ID_TBPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
            _TbHMoafiatAzKosor._ID_TBUser = ClsGlobal._CurrentUser
            _TbHMoafiatAzKosor._Dt_TbHMoafiatAzKosor = ClsGlobal._CurrentDate
            ' The new record always starts as _Pish, so a later call that reads it back will reuse
            ' its key instead of inserting again.
            _TbHMoafiatAzKosor._Status_TbHMoafiatAzKosor = ClsGlobal._StateHokm._Pish
            ObjFrmStage580._Nserial_TbH580 = (New ClsTbHMoafiatAzKosorAccess)._Insert(_TbHMoafiatAzKosor, ClsGlobal._TypeDataBase.None, "")
        End If
        ' Runs when the caller passes _Var_Replaced, or when the current region is
        ' _Tehran_Shahr_Bazneshastegi. Only a row with a pending or null status clears the child
        ' rows of its key in the four tables for form type _MoafiatAzKosor. The copy below needs
        ' an old key, which this method sets only for a non-pending row. So one row does not
        ' trigger both here unless _Old was already set on the form.
        If _Var_Replaced Or (ClsGlobal._CurrentMantaghe = ClsGlobal._Manategh._Tehran_Shahr_Bazneshastegi) Then
            If IIf(IsDBNull(ObjView(0).Item("Status_TbHMoafiatAzKosor")), ClsGlobal._StateHokm._Pish, ObjView(0).Item("Status_TbHMoafiatAzKosor")) = ClsGlobal._StateHokm._Pish Then
                Call New ClsTbOneAccess()._Delete_TBH580(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ClsGlobal._Type_For_Form._MoafiatAzKosor)
                Call New ClsTbTwoAccess()._Delete_TBH580(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ClsGlobal._Type_For_Form._MoafiatAzKosor)
                Call New ClsTbThreeAccess()._Delete_TBH580(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ClsGlobal._Type_For_Form._MoafiatAzKosor)
                Call New ClsTbFourAccess()._Delete_TBH580(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ClsGlobal._Type_For_Form._MoafiatAzKosor)
            End If
        End If

        ' Copies the old record's child rows in the same four tables onto the working key.
        If ObjFrmStage580._Nserial_TbH580_Old <> -1 Then
            Call New ClsTbOneAccess()._Insert_All(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ObjFrmStage580._Nserial_TbH580, ObjFrmStage580._Var_Type_For_Form, False)
            Call New ClsTbTwoAccess()._Insert_All(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ObjFrmStage580._Nserial_TbH580, ObjFrmStage580._Var_Type_For_Form, False)
            Call New ClsTbThreeAccess()._Insert_All(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ObjFrmStage580._Nserial_TbH580, ObjFrmStage580._Var_Type_For_Form, False)
            Call New ClsTbFourAccess()._Insert_All(ObjView(0).Item("ID_TbHMoafiatAzKosor"), ObjFrmStage580._Nserial_TbH580, ObjFrmStage580._Var_Type_For_Form, False)
        End If
    End Sub

    ''' <summary>
    ''' Takes one of two exclusive paths. With a ClsPrs argument it only fills the bank details from
    ''' the person record. Without one, it fills every field from ObjView(0), resolves or creates
    ''' the pending record, and copies child rows from an old record.
    ''' </summary>
    Sub _Fill_FormPadashPaianKhedmatVaZakhireMorkhasi(ByRef objFrmPadashPaianKhedmatVaZakhireMorkhasi As FrmPadashPaianKhedmatVaZakhireMorkhasi, ByVal ObjView As DataView, Optional ByVal _Var_Replaced As Boolean = False, Optional ByVal _var_ClsPrs As ClsPrs = Nothing)


        If IsNothing(_var_ClsPrs) = False Then
            ' The person key is set only when exactly one person row is loaded. The bank fields
            ' below still read Rows(0) whatever the count.
            If objClsPrs.Rows.Count = 1 Then
                objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_Prs = objClsPrs.Rows(0).Item("ID_TbPrs")
            End If
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = IIf(IsDBNull(objClsPrs.Rows(0).Item("ShHesab")), String.Empty, objClsPrs.Rows(0).Item("ShHesab"))


            ' A null bank becomes SelectedValue 0. If the combo box has no item with that value,
            ' nothing is selected.
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.SelectedValue = IIf(IsDBNull(objClsPrs.Rows(0).Item("Nbank")), 0, objClsPrs.Rows(0).Item("Nbank"))
        Else


            ' Same rule as the other methods: a pending or null status makes the row's key the
            ' working key, and any other status makes it the old key.
            If IsDBNull(ObjView(0).Item("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")) = False Then
                If IIf(IsDBNull(ObjView(0).Item("Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")), ClsGlobal._StateHokm._Pish, ObjView(0).Item("Status_TbHPadashPaianKhedmatVaZakhireMorkhasi")) = ClsGlobal._StateHokm._Pish Then
                    objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi = ObjView(0).Item("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                Else
                    objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi_Old = ObjView(0).Item("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi")
                End If
            End If


            objFrmPadashPaianKhedmatVaZakhireMorkhasi.TxtShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi.Text = IIf(IsDBNull(ObjView(0).Item("ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi")), String.Empty, ObjView(0).Item("ShHesab_TbHPadashPaianKhedmatVaZakhireMorkhasi"))

            objFrmPadashPaianKhedmatVaZakhireMorkhasi.CmbNbank_TbHPadashPaianKhedmatVaZakhireMorkhasi.SelectedValue = IIf(IsDBNull(ObjView(0).Item("Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("Nbank_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            ' Each NumericUpDown receives 0 for a null column. Setting Value outside a control's
            ' Minimum–Maximum range raises ArgumentOutOfRangeException, so the stored day, hour
            ' and month totals must fit the limits set on the designer controls.
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.NumSumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = IIf(IsDBNull(ObjView(0).Item("SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("SumDay_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = IIf(IsDBNull(ObjView(0).Item("SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.NumSumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = IIf(IsDBNull(ObjView(0).Item("SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("SumDay_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.NumSumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = IIf(IsDBNull(ObjView(0).Item("SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("SumHour_Final_Morakhasi_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.NumSumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = IIf(IsDBNull(ObjView(0).Item("SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("SumHour_MorkhasiOk_By_Misarel_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.NumSumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = IIf(IsDBNull(ObjView(0).Item("SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("SumMonth_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            objFrmPadashPaianKhedmatVaZakhireMorkhasi.NumSumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi.Value = IIf(IsDBNull(ObjView(0).Item("SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi")), 0, ObjView(0).Item("SumDay_Final_TbHPadashPaianKhedmatVaZakhireMorkhasi"))
            ' If no pending key was found, a record is inserted with txtDtEjra, the current user
            ' and date, and the _Pish status. Its returned key becomes the working key.
            If objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi = -1 Then
                Dim _TbHPadashPaianKhedmatVaZakhireMorkhasi As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                _TbHPadashPaianKhedmatVaZakhireMorkhasi._DtEjra_TbHPadashPaianKhedmatVaZakhireMorkhasi = txtDtEjra.Text


                ' The person key is read from objClsPrs even on this branch, so objClsPrs must
                ' already hold a row when no ClsPrs argument is passed.
                _TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                _TbHPadashPaianKhedmatVaZakhireMorkhasi._ID_TbUser_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._CurrentUser
                _TbHPadashPaianKhedmatVaZakhireMorkhasi._DtRegister_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._CurrentDate
                Dim _ParamComp As New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData.InfoTable
                _ParamComp._ID_TbPrs = objClsPrs.Rows(0).Item("ID_TbPrs")
                _ParamComp._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._StateHokm._New
                Dim SearchTable As ClsTbHPadashPaianKhedmatVaZakhireMorkhasiData = (New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess)._Search(_ParamComp, Nothing, ClsGlobal._TypeDataBase.None, "")

                _TbHPadashPaianKhedmatVaZakhireMorkhasi._Status_TbHPadashPaianKhedmatVaZakhireMorkhasi = ClsGlobal._StateHokm._Pish
                objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi = (New ClsTbHPadashPaianKhedmatVaZakhireMorkhasiAccess)._Insert(_TbHPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeDataBase.None, "")
            End If

            ' When the row held a non-pending record, its item rows are copied onto the new key
            ' with form type _Form580, and so are the rows of
            ' ClsTbSavabeghForCalcPadashPaianKhedmatAccess. The source key is taken again from the
            ' view row.
            If objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi_Old <> -1 Then
                Dim _Bool As Boolean = (New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess)._Insert_All(ObjView(0).Item("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"), objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi, ClsGlobal._TypeDataBase.None, "", ClsGlobal._Type_For_Form._Form580)
                Call New ClsTbSavabeghForCalcPadashPaianKhedmatAccess()._Insert_All(ObjView(0).Item("ID_TbHPadashPaianKhedmatVaZakhireMorkhasi"), objFrmPadashPaianKhedmatVaZakhireMorkhasi._Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi)

            End If
        End If

    End Sub
#End Region
End Class
