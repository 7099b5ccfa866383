' A multi-step wizard form whose tab pages the Next and Before buttons walk in the order
' TbpDetail, TbpHokm, TbpBedehi, each step reloading its grid and swapping which toolbar commands
' are visible. The fields _Form_State, _Nserial_HBedehiKosor, _Nserial_Prs and _DtEjra are shared
' by every handler. Load must run first: it creates the header record when _Nserial_HBedehiKosor
' is -1, and every later step reads and writes records keyed by that id. Next saves as it
' advances: the header's execution date on leaving the detail tab, and links between detail rows
' and Hokm rows on leaving the Hokm tab. Two fill helpers copy the current grid row into the
' insert dialogs before those dialogs are shown.
Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current row of the given Hokm grid into the insert dialog. The grid must have a
    ''' current row, or each CurrentRow access throws. Insert and Edit both put the dialog into
    ''' Edit, and any other state puts it into None. _Intialize is called after the state is set and
    ''' before any cell is copied. When a cell is DBNull, its control keeps whatever value it
    ''' already had, so no control is cleared.
    ''' </summary>
    Public Shared Sub _Fill_FrmInsertHokmBedehiKosor(ByRef objFrmInsertHokmBedehiKosor As FrmInsertHokmBedehiKosor, ByRef _Var_Grdinfo_Hokm As Janus.Windows.GridEX.GridEX, ByVal _Var_DtEjra As String, _var_Form_State As ClsGlobal._state)
        objFrmInsertHokmBedehiKosor.TxtDtEjraBedehi.Text = _Var_DtEjra
        If (_var_Form_State = ClsGlobal._state._insert Or _var_Form_State = ClsGlobal._state._Edit) Then
            objFrmInsertHokmBedehiKosor._State_Form = ClsGlobal._state._Edit
        Else
            objFrmInsertHokmBedehiKosor._State_Form = ClsGlobal._state._None
        End If
        objFrmInsertHokmBedehiKosor._Intialize()


        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("SnHokm").Value) Then
            objFrmInsertHokmBedehiKosor.TxtSnHokm.Text = _Var_Grdinfo_Hokm.CurrentRow.Cells("SnHokm").Value

        End If
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("DtEjra").Value) Then
            objFrmInsertHokmBedehiKosor.TxtDtEjra.Text = _Var_Grdinfo_Hokm.CurrentRow.Cells("DtEjra").Value

        End If
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("DtSodor").Value) Then
            objFrmInsertHokmBedehiKosor.TxtDtSodor.Text = _Var_Grdinfo_Hokm.CurrentRow.Cells("DtSodor").Value

        End If
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("Goroh").Value) Then
            objFrmInsertHokmBedehiKosor.NumTabaghe.Value = _Var_Grdinfo_Hokm.CurrentRow.Cells("Goroh").Value

        End If


        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("Paye").Value) Then
            objFrmInsertHokmBedehiKosor.NumPaye.Value = _Var_Grdinfo_Hokm.CurrentRow.Cells("Paye").Value

        End If

        ' Assigning SelectedValue selects the list item whose value matches the cell. This depends
        ' on the combo's list and value member being in place by this point.
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("Madrak").Value) Then
            objFrmInsertHokmBedehiKosor.CmbMadrak.SelectedValue = _Var_Grdinfo_Hokm.CurrentRow.Cells("Madrak").Value

        End If
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("Reshte_Madrak").Value) Then
            objFrmInsertHokmBedehiKosor.TxtReshteMadrak.Text = _Var_Grdinfo_Hokm.CurrentRow.Cells("Reshte_Madrak").Value

        End If

        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("For_TypeBedehi").Value) Then
            objFrmInsertHokmBedehiKosor.CmbSelected_Hokm_For_Bedehi.SelectedValue = _Var_Grdinfo_Hokm.CurrentRow.Cells("For_TypeBedehi").Value
        End If
        ' These three ids go into the dialog's fields rather than visible controls. When a cell is
        ' null, the dialog keeps its own default for that id.
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value) Then
            objFrmInsertHokmBedehiKosor._NSerial_Hokm = _Var_Grdinfo_Hokm.CurrentRow.Cells("Id_TbHokms").Value

        End If
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("ID_TbHBedehiKosor").Value) Then
            objFrmInsertHokmBedehiKosor._NSerial_TbHbedhiOKosor = _Var_Grdinfo_Hokm.CurrentRow.Cells("ID_TbHBedehiKosor").Value

        End If
        If Not IsDBNull(_Var_Grdinfo_Hokm.CurrentRow.Cells("Id_TbPrs").Value) Then
            objFrmInsertHokmBedehiKosor._NSerial_Prs = _Var_Grdinfo_Hokm.CurrentRow.Cells("Id_TbPrs").Value
        End If
    End Sub

    ''' <summary>
    ''' Fills the exception dialog from the current row of this form's GrdInfo_Bedhi grid. The id,
    ''' Mabna and Per leave their controls unchanged when the cell is null. The installment count
    ''' and the three amount fields are instead reset to 0, so the dialog never shows an amount left
    ''' over from earlier.
    ''' </summary>
    Public Sub _Fill_FrmInsertdBedehiKosor_Estesnaei(ByRef objFrmInsertdBedehiKosor_Estesnaei As FrmInsertBedehiKosor_Estesnaei)

        If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("ID_TbFiBedehiKosor").Value) Then
            objFrmInsertdBedehiKosor_Estesnaei._Nserial_TbFiBedehiKosor = GrdInfo_Bedhi.CurrentRow.Cells("ID_TbFiBedehiKosor").Value
        End If

        If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Mabna").Value) Then
            objFrmInsertdBedehiKosor_Estesnaei.TxtMabna.Text = GrdInfo_Bedhi.CurrentRow.Cells("Mabna").Value
        End If

        If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Per").Value) Then
            objFrmInsertdBedehiKosor_Estesnaei.numPer.Value = GrdInfo_Bedhi.CurrentRow.Cells("Per").Value
        End If

        If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("TedadGhest").Value) Then
            objFrmInsertdBedehiKosor_Estesnaei.NumTedadGhest.Value = GrdInfo_Bedhi.CurrentRow.Cells("TedadGhest").Value
        Else
            objFrmInsertdBedehiKosor_Estesnaei.NumTedadGhest.Value = 0
        End If

        If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Mostakhdem").Value) Then
            objFrmInsertdBedehiKosor_Estesnaei.TxtBedehiMostakhdem.Text = GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Mostakhdem").Value
        Else
            ' The integer 0 is converted to the text "0" under implicit conversion, so a null
            ' amount shows as zero rather than blank.
            objFrmInsertdBedehiKosor_Estesnaei.TxtBedehiMostakhdem.Text = 0
        End If

        If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Karfarma").Value) Then
            objFrmInsertdBedehiKosor_Estesnaei.TxtBedehiKarfarma.Text = GrdInfo_Bedhi.CurrentRow.Cells("Sahm_Karfarma").Value
        Else
            objFrmInsertdBedehiKosor_Estesnaei.TxtBedehiKarfarma.Text = 0
        End If


        If Not IsDBNull(GrdInfo_Bedhi.CurrentRow.Cells("Majmo").Value) Then
            objFrmInsertdBedehiKosor_Estesnaei.TxtSum.Text = GrdInfo_Bedhi.CurrentRow.Cells("Majmo").Value
        Else
            objFrmInsertdBedehiKosor_Estesnaei.TxtSum.Text = 0

        End If

    End Sub

    ''' <summary>
    ''' Closes without saving anything more. Records written by earlier Next steps or by Load stay
    ''' in the database.
    ''' </summary>
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Steps back one tab. In _None the button does nothing. In _OK it acts as a finish button,
    ''' identical to Next in that state. Otherwise the selected tab decides the target, and the
    ''' detail tab has no case, so Before does nothing there.
    ''' </summary>
    Private Sub BtnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBefore.Click
        Select Case _Form_State
            Case ClsGlobal._state._None

            Case ClsGlobal._state._OK

                If _Validation() Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                End If

            Case Else
                Select Case TbMain.SelectedTab.Name
                    ' Going back from Hokm to Detail hides Before, because Detail is the first
                    ' step. It also re-queries the detail grid so the data reflects edits made
                    ' since.
                    Case TbpHokm.Name

                        BtnBefore.Visible = False
                        TbpDetail.TabVisible = True
                        TbpHokm.TabVisible = False
                        TbMain.SelectedTab = TbpDetail
                        _LoadData_Detail(_Nserial_HBedehiKosor)


                        Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.True


                        Me.SplrHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
                        Me.BtnReload.Visible = Janus.Windows.UI.InheritableBoolean.False
                        Me.BtnRecive_By_Delete.Visible = Janus.Windows.UI.InheritableBoolean.False
                        Me.BtnReceive_Update.Visible = Janus.Windows.UI.InheritableBoolean.False
                        Me.SplrBedehi.Visible = Janus.Windows.UI.InheritableBoolean.False
                        Me.Btn_CalcBedehi_Again.Visible = Janus.Windows.UI.InheritableBoolean.False

                    ' Going back from Bedehi to Hokm restores the step caption that the Hokm step
                    ' replaced with the confirm caption. It then reloads the Hokm grid and brings
                    ' back the Hokm-side commands.
                    Case TbpBedehi.Name
                        BtnNext.Text = "مرحله بعد"
                        TbpBedehi.TabVisible = False
                        TbpHokm.TabVisible = True
                        TbMain.SelectedTab = TbpHokm
                        _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)


                        Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.True

                        Me.SplrHokm.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.BtnReload.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.BtnRecive_By_Delete.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.BtnReceive_Update.Visible = Janus.Windows.UI.InheritableBoolean.True
                        Me.SplrBedehi.Visible = Janus.Windows.UI.InheritableBoolean.False
                        Me.Btn_CalcBedehi_Again.Visible = Janus.Windows.UI.InheritableBoolean.False
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Advances one step after _Validation passes. Unlike Before, the _None state falls into Case
    ''' Else here, so the wizard still advances in that state. A failed validation leaves the tab
    ''' and the data unchanged.
    ''' </summary>
    Private Sub BtnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNext.Click
        Select Case _Form_State
            Case ClsGlobal._state._OK

                If _Validation() Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()

                End If

            Case Else
                Select Case TbMain.SelectedTab.Name
                    Case TbpDetail.Name
                        ' Saves only the id and execution date of the header record before leaving
                        ' Detail. The Hokm step reads that header record afterwards.
                        If _Validation() Then
                            Dim objTbHBedehiKosorData As New ClsTbHBedehiKosorData.infoTable
                            objTbHBedehiKosorData._ID_TbHBedehiKosor = _Nserial_HBedehiKosor
                            objTbHBedehiKosorData._DtEjra_TbHBedehiKosor = _DtEjra
                            Dim objTbHBedehiKosorAccess As New ClsTbHBedehiKosorAccess
                            objTbHBedehiKosorAccess._Update(objTbHBedehiKosorData, ClsGlobal._TypeDataBase.None, "")
                            Me.BtnBefore.Visible = True
                            TbpDetail.TabVisible = False
                            TbpHokm.TabVisible = True
                            TbMain.SelectedTab = TbpHokm
                            _LoadData_Hokm(_Nserial_HBedehiKosor, _Nserial_Prs)

                            Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.True

                            Me.SplrHokm.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.BtnReload.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.BtnRecive_By_Delete.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.BtnReceive_Update.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.SplrBedehi.Visible = Janus.Windows.UI.InheritableBoolean.False
                            Me.Btn_CalcBedehi_Again.Visible = Janus.Windows.UI.InheritableBoolean.False
                        End If
                    Case TbpHokm.Name
                        If _Validation() Then

                            ' Links each history row to a Hokm row with the same For_TypeBedehi. A
                            ' link is written only when exactly one Hokm row matches; zero or
                            ' several matches skip that row silently. For example, a history row
                            ' with For_TypeBedehi 2 and a single Hokm row with For_TypeBedehi 2
                            ' and Id_TbHokms 57 updates that detail record to Hokm 57.
                            For Each ObjGridexrow As Janus.Windows.GridEX.GridEXRow In GrdInfo_History.GetRows
                                If Not IsDBNull(ObjGridexrow.Cells("For_TypeBedehi_TbDBedehiKosor").Value) Then

                                    Dim objDataView As New DataView
                                    ' The Hokm grid's DataSource is used as a DataTable. Filtering
                                    ' it through a new DataView leaves the grid's own view and
                                    ' selection untouched.
                                    objDataView.Table = Grdinfo_Hokm.DataSource
                                    objDataView.RowFilter = "For_TypeBedehi=" & ObjGridexrow.Cells("For_TypeBedehi_TbDBedehiKosor").Value
                                    If objDataView.Count = 1 Then
                                        Dim ObjInfoTableDBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                                        ' Ids that are null in the data are sent as -1. IIf
                                        ' evaluates both branches, which is harmless here because
                                        ' reading a cell value has no side effect.
                                        ObjInfoTableDBedehiKosor._ID_TbDBedehiKosor = IIf(IsDBNull(ObjGridexrow.Cells("ID_TbDBedehiKosor").Value), -1, ObjGridexrow.Cells("ID_TbDBedehiKosor").Value)
                                        ObjInfoTableDBedehiKosor._ID_TbHokms = IIf(IsDBNull(objDataView.Item(0)("Id_TbHokms")), -1, objDataView.Item(0)("Id_TbHokms"))
                                        Dim objTbDBedehiKosorAccess As New ClsTbDBedehiKosorAccess
                                        objTbDBedehiKosorAccess._Update(ObjInfoTableDBedehiKosor)
                                    End If

                                End If
                            Next

                            ' The caption change marks the next press as the final confirmation.
                            Me.BtnNext.Text = "تایید"

                            TbpHokm.TabVisible = False
                            TbpBedehi.TabVisible = True
                            TbMain.SelectedTab = TbpBedehi
                            ' Both the detail and the FiBedehiKosor data are reloaded, so the
                            ' final tab shows the links just written. New is hidden on this tab,
                            ' while Edit and Delete stay available.
                            _LoadData_Detail(_Nserial_HBedehiKosor)
                            _LoadData_FiBedehiKosor(_Nserial_HBedehiKosor, False)

                            Me.BtnNew.Visible = Janus.Windows.UI.InheritableBoolean.False
                            Me.BtnEdit.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.BtnDelete.Visible = Janus.Windows.UI.InheritableBoolean.True

                            Me.SplrHokm.Visible = Janus.Windows.UI.InheritableBoolean.False
                            Me.BtnReload.Visible = Janus.Windows.UI.InheritableBoolean.False
                            Me.BtnRecive_By_Delete.Visible = Janus.Windows.UI.InheritableBoolean.False
                            Me.BtnReceive_Update.Visible = Janus.Windows.UI.InheritableBoolean.False
                            Me.SplrBedehi.Visible = Janus.Windows.UI.InheritableBoolean.True
                            Me.Btn_CalcBedehi_Again.Visible = Janus.Windows.UI.InheritableBoolean.True
                        End If
                    Case TbpBedehi.Name
                        If _Validation() Then
                            ' A final Yes/No prompt. Only Yes closes the form with OK; No leaves
                            ' the user on the Bedehi tab.
                            Dim flag As MsgBoxResult = MsgBox("آیا از صحت بدهی محاسبه شده مطمئن هستید؟", MsgBoxStyle.YesNo, "هشدار")
                            If flag = MsgBoxResult.Yes Then
                                Me.DialogResult = Windows.Forms.DialogResult.OK
                                Me.Close()

                            End If

                        End If


                End Select
        End Select


    End Sub

    ''' <summary>
    ''' Loads the detail grid, then makes sure a header record exists. With id -1, it inserts a
    ''' draft header holding the person id, the current date, the status _Pish, the type and the
    ''' execution date. _Insert returns the new id, or -1 on failure.
    ''' </summary>
    Private Sub FrmBedhiOKosorAll_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _LoadData_Detail(_Nserial_HBedehiKosor)
        If _Nserial_HBedehiKosor = -1 Then
            Dim objTbHBedehiKosorData As New ClsTbHBedehiKosorData.infoTable
            objTbHBedehiKosorData._ID_TBPrs = _Nserial_Prs
            objTbHBedehiKosorData._Dt_HBedehiKosor = ClsGlobal._CurrentDate
            objTbHBedehiKosorData._Status = ClsGlobal._StateHokm._Pish
            objTbHBedehiKosorData._Type_Bedhi = _Var_TypeBedehiKosor
            If _Var_TypeBedehiKosor <> ClsGlobal._TypeBedehiKosor.None Then
                objTbHBedehiKosorData._Type_Bedhi = _Var_TypeBedehiKosor
            End If
            objTbHBedehiKosorData._Update_Type_Bedhi = ClsGlobal._Updated._Yes
            objTbHBedehiKosorData._DtEjra_TbHBedehiKosor = _DtEjra
            Dim objTbHBedehiKosorAccess As New ClsTbHBedehiKosorAccess
            _Nserial_HBedehiKosor = objTbHBedehiKosorAccess._Insert(objTbHBedehiKosorData, ClsGlobal._TypeDataBase.None, "")
            ' When the insert fails, the form reports an error and closes without reaching the
            ' second load. Execution must stop here, because every later step would otherwise work
            ' with id -1.
            If _Nserial_HBedehiKosor = -1 Then
                MsgBox("خطا در فرم پیش نویس بدهی و كسور", MsgBoxStyle.Critical, "خطا")
                Me.Close()
                Exit Sub
            End If

        End If
        ' Loads the detail grid again, this time keyed by the id that may have just been created.
        _LoadData_Detail(_Nserial_HBedehiKosor)
    End Sub

End Class
