' Deletes the selected record from whichever parameter grid has focus, and keeps a set of
' dependent option checkboxes in step with their controlling checkbox. The delete handler works
' through the grids with an ElseIf chain, so only the first focused grid is acted on. For each
' grid it reads the row key, calls a data access class's _Delete, and then calls that grid's own
' _LoadData_ method so the grid shows the database again. The two CheckedChanged handlers enable
' dependent checkboxes from the state of their controlling boxes. When a controller is cleared,
' they also clear its dependents, so a disabled option is never left checked.
Imports Janus.Windows.GridEX

Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The eleven branches are tested in order and only the first grid whose Focused is True is
    ''' handled. If none of the listed grids has focus, the click does nothing. The first ten
    ''' branches share one pattern that keys on the Id_TbPara cell and goes through
    ''' ClsParameterAccess. The last branch uses a different key column and access class.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnDelete.Click
        ' Validates the current row, asks for confirmation, deletes by Id_TbPara, then reloads
        ' this grid with _LoadData_BedehiKosor_Noskhe.
        If GrdInfo_NoskheBedehi.Focused = True Then
            ' Set to 1 only when there is a current row whose Id_TbPara cell is not DBNull,
            ' otherwise 0. It is a local flag and never leaves this branch.
            Dim _Id_Grd_Info As Integer
            ' The plain And evaluates both row tests, but the result is False when CurrentRow is
            ' Nothing, so AndAlso never reaches CurrentRow.Cells on a missing row. For example, an
            ' empty grid sets the flag to 0 and the branch silently does nothing.
            If Not IsDBNull(GrdInfo_NoskheBedehi.CurrentRow) And Not IsNothing(GrdInfo_NoskheBedehi.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NoskheBedehi.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            ' The flag alone does not exclude a cell Value of Nothing, so that is checked here
            ' before the CLng conversion. For example, a row with Id_TbPara = 42 passes both tests
            ' and goes on to the prompt.
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NoskheBedehi.CurrentRow.Cells("Id_TbPara").Value) Then
                ' Nothing is deleted unless the user answers Yes. Any other answer leaves the data
                ' and the grid untouched.
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    ' The key is converted with CLng and passed with ClsGlobal._TypeDataBase.None
                    ' and an empty string. For example, 42 becomes _Delete(42L, None, ""). A False
                    ' return means the delete did not succeed.
                    If _Access._Delete(CLng(GrdInfo_NoskheBedehi.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        ' Leaving before the reload means the grid keeps showing the row that
                        ' could not be deleted, after an error box is shown.
                        Exit Sub
                    End If
                    ' Requeries this grid only after a successful delete, so the removed row
                    ' disappears and CurrentRow moves to whatever row remains.
                    _LoadData_BedehiKosor_Noskhe()
                End If
            End If
        ElseIf GrdInfo_NoskheForm580.Focused = True Then
            ' Same validate, confirm, delete and reload sequence as the first branch, for the
            ' Form580 grid, reloaded through _LoadData_Form580_Noskhe.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_NoskheForm580.CurrentRow) And Not IsNothing(GrdInfo_NoskheForm580.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NoskheForm580.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NoskheForm580.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_NoskheForm580.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_Form580_Noskhe()
                End If
            End If

        ElseIf GrdInfo_NoskheMoafiatAzKosor.Focused = True Then
            ' Same sequence for the MoafiatAzKosor grid, reloaded through
            ' _LoadData_MoafiatAzKosor_Noskhe.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_NoskheMoafiatAzKosor.CurrentRow) And Not IsNothing(GrdInfo_NoskheMoafiatAzKosor.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_MoafiatAzKosor_Noskhe()
                End If
            End If

        ElseIf GrdInfo_NoskhePadashPaianKhedmat.Focused = True Then
            ' Same sequence for the PadashPaianKhedmat grid, reloaded through
            ' _LoadData_PadashPaianKhedmat_Noskhe.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow) And Not IsNothing(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_PadashPaianKhedmat_Noskhe()
                End If
            End If
        ElseIf GrdInfo_NoskheHazineSafar.Focused = True Then
            ' Same sequence for the HazineSafar grid, reloaded through
            ' _LoadData_HazineSafar_Noskhe.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_NoskheHazineSafar.CurrentRow) And Not IsNothing(GrdInfo_NoskheHazineSafar.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_HazineSafar_Noskhe()
                End If
            End If
        ElseIf GrdInfo_NoskheFormAzKarOftadegi.Focused = True Then
            ' Same sequence for the FormAzKarOftadegi grid, reloaded through
            ' _LoadData_FormAzKarOftadegi_Noskhe.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow) And Not IsNothing(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_FormAzKarOftadegi_Noskhe()
                End If
            End If
        ElseIf GrdInfo_Noskheform_Five_One.Focused = True Then
            ' Same sequence for the Five_One grid, reloaded through
            ' _LoadData_Form_Five_One_Noskhe.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_Noskheform_Five_One.CurrentRow) And Not IsNothing(GrdInfo_Noskheform_Five_One.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_Form_Five_One_Noskhe()
                End If
            End If
        ElseIf GrdInfo_TypeBimari.Focused = True Then
            ' Same sequence for the TypeBimari grid, whose reload method is
            ' _LoadData_FormAzKarOftadegi_TypeBimari.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_TypeBimari.CurrentRow) And Not IsNothing(GrdInfo_TypeBimari.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_TypeBimari.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_TypeBimari.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_TypeBimari.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_FormAzKarOftadegi_TypeBimari()
                End If
            End If

        ElseIf GrdInfo_NazarMahalKhedmat.Focused = True Then
            ' Same sequence for the NazarMahalKhedmat grid, reloaded through
            ' _LoadData_FormAzKarOftadegi_NazarMahalKhedmat.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_NazarMahalKhedmat.CurrentRow) And Not IsNothing(GrdInfo_NazarMahalKhedmat.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_FormAzKarOftadegi_NazarMahalKhedmat()
                End If
            End If
        ElseIf GrdInfo_NazarShora.Focused = True Then
            ' Same sequence for the NazarShora grid, reloaded through
            ' _LoadData_FormAzKarOftadegi_NazarShora.
            Dim _Id_Grd_Info As Integer
            If Not IsDBNull(GrdInfo_NazarShora.CurrentRow) And Not IsNothing(GrdInfo_NazarShora.CurrentRow) _
                 AndAlso Not IsDBNull(GrdInfo_NazarShora.CurrentRow.Cells("Id_TbPara").Value) Then
                _Id_Grd_Info = 1
            Else
                _Id_Grd_Info = 0
            End If
            If _Id_Grd_Info = 1 AndAlso Not IsNothing(GrdInfo_NazarShora.CurrentRow.Cells("Id_TbPara").Value) Then
                If MsgBox("آیا مطمئن هستید كه می خواهید این اطلاعات را حذف كنید؟", MsgBoxStyle.YesNo, "هشدار") = vbYes Then
                    Dim _Access As New ClsParameterAccess
                    If _Access._Delete(CLng(GrdInfo_NazarShora.CurrentRow.Cells("Id_TbPara").Value), ClsGlobal._TypeDataBase.None, "") = False Then
                        MsgBox("خطا در حذف اطلاعات", MsgBoxStyle.Critical, "")
                        Exit Sub
                    End If
                    _LoadData_FormAzKarOftadegi_NazarShora()
                End If
            End If

        ElseIf GrdInfoMasolOkBedehiOKosor.Focused = True Then
            ' This branch keys on ID_TbMasolOkBedehiOKosor rather than Id_TbPara and folds the
            ' DBNull and Nothing tests into one condition. It shows no Yes/No prompt, so a valid
            ' row is deleted as soon as the button is used.
            If Not IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow) And Not IsNothing(GrdInfoMasolOkBedehiOKosor.CurrentRow) _
                    AndAlso (Not IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value) _
                    And Not IsNothing(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)) Then
                Dim _ClsMasolOkBedehiOKosor As New ClsTbMasolOkBedehiOKosorAccess
                ' ClsTbMasolOkBedehiOKosorAccess._Delete takes only the key. A False return shows
                ' the error box and exits before the reload, as in the other branches.
                If _ClsMasolOkBedehiOKosor._Delete(CLng(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)) = False Then
                    MsgBox("حذف اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical + vbOKOnly, "خطا در حذف اطلاعات")
                    Exit Sub
                End If
                ' Runs only after a successful delete, so the grid is requeried without the
                ' removed row.
                _loadData_MasolOkBedehiOKosor()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Makes the Calc_By_Software option available only while Exist_In_Form is checked.
    ''' </summary>
    Private Sub Ckb_Form580_Hokm_1400_Exist_In_Form_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Hokm_1400_Exist_In_Form.CheckedChanged
        ' Enabled follows the controlling box directly. For example, checking Exist_In_Form
        ' enables Calc_By_Software but leaves its Checked value as it was.
        Ckb_Form580_Hokm_1400_Calc_By_Software.Enabled = Ckb_Form580_Hokm_1400_Exist_In_Form.Checked
        If Ckb_Form580_Hokm_1400_Exist_In_Form.Checked = False Then
            ' Enabled was set to False just above, so this IIf always yields False here and clears
            ' the dependent box. A disabled Calc_By_Software therefore never stays checked.
            Ckb_Form580_Hokm_1400_Calc_By_Software.Checked = IIf(Ckb_Form580_Hokm_1400_Calc_By_Software.Enabled = False, False, Ckb_Form580_Hokm_1400_Calc_By_Software.Checked)
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the Enabled state of ten dependent Vige options from Calc_By_Software. When
    ''' Calc_By_Software is cleared, it also clears nine of them.
    ''' </summary>
    Private Sub Ckb_Form580_Vige_Calc_By_Software_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ckb_Form580_Vige_Calc_By_Software.CheckedChanged

        ' This alert option works the opposite way from the rest: it is enabled only while
        ' software calculation is off. It is never cleared by this handler.
        Ckb_Form580_Vige_NoCalc_Show_Alert.Enabled = Not Ckb_Form580_Vige_Calc_By_Software.Checked
        ' Both Shoghl_1 options need software calculation plus at least one of the two Mutiply_1
        ' Shoghl boxes. For example, with software on but both Mutiply_1 boxes off, they are
        ' disabled. Their values are read only when this handler runs.
        Ckb_Form580_Vige_Calc_By_Shoghl_1.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Enabled = (Ckb_Form580_Shoghl_Calc_All_By_Mutiply_1.Checked Or Ckb_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige.Checked) And Ckb_Form580_Vige_Calc_By_Software.Checked
        ' The two RotbeBandi multiply options need all three of software calculation,
        ' RotbeBandi_Show and RotbeBandi_Calc to be checked.
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = (Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked)
        Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = (Ckb_Form580_Vige_Calc_By_Software.Checked And Ckb_Form580_RotbeBandi_Show.Checked And Ckb_Form580_RotbeBandi_Calc.Checked)
        ' These five options depend on software calculation alone.
        Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_By_KhGang.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked
        Ckb_Form580_Vige_Calc_230Edari_By_School.Enabled = Ckb_Form580_Vige_Calc_By_Software.Checked


        ' Clearing happens only when software calculation is switched off. Switching it on
        ' re-enables options without changing their Checked values.
        If Ckb_Form580_Vige_Calc_By_Software.Checked = False Then
            ' With the master box off, every one of these nine dependents has just been disabled,
            ' so each IIf yields False and the option is unchecked. For example, a checked
            ' TafavotTatbigh option becomes unchecked and greyed out.
            Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked = IIf(Ckb_Form580_Vige_Calc_By_Shoghl_1.Enabled = False, False, Ckb_Form580_Vige_Calc_By_Shoghl_1.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked = IIf(Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Enabled = False, False, Ckb_Form580_Vige_Calc_By_Shoghl_1_Other.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked = IIf(Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Enabled = False, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi_Other.Checked)
            Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked = IIf(Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Enabled = False, False, Ckb_Form580_Vige_Calc_By_Shoghl_Mutiply_1_1_For_Exist_RotbeBandi.Checked)
            Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Checked = IIf(Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Enabled = False, False, Ckb_Form580_Vige_Hokm_Mabna_Calc_by_Option.Checked)
            Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Checked = IIf(Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Enabled = False, False, Ckb_Form580_Vige_Calc_By_TafavotTatbigh_Other.Checked)
            Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Checked = IIf(Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Enabled = False, False, Ckb_Form580_Vige_Calc_By_TafavotTatbigh.Checked)
            Ckb_Form580_Vige_By_KhGang.Checked = IIf(Ckb_Form580_Vige_By_KhGang.Enabled = False, False, Ckb_Form580_Vige_By_KhGang.Checked)
            Ckb_Form580_Vige_Calc_230Edari_By_School.Checked = IIf(Ckb_Form580_Vige_Calc_230Edari_By_School.Enabled = False, False, Ckb_Form580_Vige_Calc_230Edari_By_School.Checked)
        End If

    End Sub

End Class
