' Looks up a personnel code and its existing hokm rows on this retirement entry form, and fills
' the name, execution date, end date, type and sub-type fields. TxtCode_TextChanged runs the
' lookup once an 8-digit numeric code is present. It takes one of two paths depending on
' ClsGlobal._View_History, prefers Status 5 rows over Status 1 rows, and opens
' FrmSelectViewAllForm when more than one candidate is left. The fields _Nserial_Prs, _Sub_Event
' and _Select_From_BtnSelect carry state between the lookup and the rest of the form; a False
' _Select_From_BtnSelect is needed before the selection dialog can open. TxtCode_KeyPress lets
' Enter in five inputs submit through BtnOk.
Partial Public Class FrmInsertBazneshastegi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter submits only when txtDtEjra passes ClsGlobal.Validate_Date with the _Shaghel type and
    ''' CmbTypeHokm has a selected value; otherwise the key is ignored here. Because the operator is
    ''' And rather than AndAlso, Validate_Date runs on every key press, not only on Enter.
    ''' </summary>
    Private Sub TxtCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCode.KeyPress, CmbTypeHokm.KeyPress, txtDtEjra.KeyPress, TxtDtEnd.KeyPress, TxtCodeType.KeyPress
        If Asc(e.KeyChar) = Keys.Enter And ClsGlobal.Validate_Date(txtDtEjra.Text.Trim, "", ClsGlobal._TypeHokm_Bazneshastehi580._Shaghel) = ClsGlobal.ValidationResult.Valid And Not IsNothing(CmbTypeHokm.SelectedValue) Then
            BtnOk.PerformClick()
        End If
    End Sub

    Private Sub TxtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCode.TextChanged
        ' Clears any error mark left by an earlier lookup, so a stale message does not stay beside
        ' the box after the text changes.
        Err.Clear()
        ' A lookup runs only for exactly 8 numeric characters; for example, "1234567" falls to the
        ' final branch and clears the name.
        If TxtCode.Text.Length = 8 And IsNumeric(TxtCode.Text) Then
            ' This one code is refused outright with an error message and no lookup.
            If TxtCode.Text <> "33160601" Then
                Dim dv As New DataView

                ' In history mode the person is found by code in ClsPrs, and the hokm views are
                ' loaded for that person's ID.
                If ClsGlobal._View_History Then
                    Dim IObj As New ClsPrs.InfoTable
                    IObj._Code = TxtCode.Text
                    Dim Obj As ClsPrs = New ClsPrsAccess()._Search(IObj, ClsGlobal._TypeDataBase.None, "")
                    If Obj.Rows.Count = 0 Then
                        ' No person matched, so -1 is used as the ID for the view search below.
                        _Nserial_Prs = -1
                    Else
                        ' Starts at 1 so the first matching personnel row is kept. Every later row
                        ' with the same code is deleted from the database once the user confirms.
                        If Obj.Rows.Count > 1 AndAlso MsgBox("رکوردهای تکراری این کد پرسنلی حذف شوند؟", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "حذف رکورد تکراری") = MsgBoxResult.Yes Then
                            For i As Integer = 1 To Obj.Rows.Count - 1
                                Call New ClsPrsAccess()._Delete(Obj.Rows(i).Item("ID_TbPrs"))
                            Next
                        End If
                        ' The first row's ID is used whether or not the user agreed to delete the
                        ' duplicates.
                        _Nserial_Prs = Obj.Rows(0).Item("ID_TbPrs")
                    End If

                    Dim IObj_V As New ClsPrintAllFormView.InfoTable
                    IObj_V._ID_TbPrs = _Nserial_Prs
                    IObj_V._Selection = ClsPrintAllFormView.Selection.ExistAllTypeHokm
                    ' All hokm rows of the person are loaded, then narrowed to Status 5, falling
                    ' back to Status 1; if both are empty, dv.Count is 0 and the block at the
                    ' count check below takes over.
                    dv.Table = New ClsPrintAllFormAccess()._SearchView(IObj_V, Nothing)
                    dv.RowFilter = "Status=" & 5 ' حکم  بازنشسته سازمانی
                    If dv.Count = 0 Then
                        dv.RowFilter = "Status=" & 1
                    End If
                Else
                    Dim IObj As New ClsPrs.InfoTable
                    ' In the other path _Fill populates dv, and the result is judged by
                    ' _Nserial_Prs as it stands afterwards; zero means not found.
                    _Fill(dv)
                    If _Nserial_Prs <> 0 Then
                        IObj._ID_TbPrs = CStr(_Nserial_Prs)
                        If dv.Count = 1 Then
                            ' The name is shown only when exactly one row came back.
                            TxtName.Text = IIf(IsDBNull(dv.Item(0)("Name")), String.Empty, dv.Item(0)("Name")) + " " + IIf(IsDBNull(dv.Item(0)("Family")), String.Empty, dv.Item(0)("Family"))
                        End If
                    Else
                        Err.SetError(TxtCode, "فردی با این کد پرسنلی یافت نشد")
                        dv.Table = New ClsPrs
                    End If
                    _Select_From_BtnSelect = False
                End If

                ' With no usable rows, the person's basic view is searched by ID. Fields keep
                ' their current text wherever the stored value is DBNull.
                If dv.Count = 0 Then
                    Dim IObj As New ClsPrs.InfoTable
                    _Fill(Nothing)
                    If _Nserial_Prs <> 0 Then
                        IObj._ID_TbPrs = CStr(_Nserial_Prs)
                        dv.Table = New ClsPrsAccess()._Search_View(IObj, ClsGlobal._TypeDataBase.None, "")
                        If dv.Count = 1 Then
                            TxtName.Text = IIf(IsDBNull(dv.Item(0)("Name")), String.Empty, dv.Item(0)("Name")) + " " + IIf(IsDBNull(dv.Item(0)("Family")), String.Empty, dv.Item(0)("Family"))
                            txtDtEjra.Text = IIf(Not IsDBNull(dv.Item(0)("dtEjra")), dv.Item(0)("dtEjra"), txtDtEjra.Text)
                            TxtCodeType.Text = IIf(Not IsDBNull(dv.Item(0)("Type_Event")), dv.Item(0)("Type_Event"), TxtCodeType.Text)
                            If TxtCodeType.Text.Trim <> String.Empty Then
                                ' The combo is set only when a type code was actually written to
                                ' TxtCodeType.
                                CmbTypeHokm.SelectedValue = CInt(IIf(Not IsDBNull(dv.Item(0)("Type_Event")), dv.Item(0)("Type_Event"), CmbTypeHokm.SelectedValue))
                            End If
                        End If
                    Else
                        Err.SetError(TxtCode, "فردی با این کد پرسنلی یافت نشد")
                        dv.Table = New ClsPrs
                    End If
                    _Select_From_BtnSelect = False
                ElseIf dv.Count > 1 And _Select_From_BtnSelect = False Then
                    Dim Frm As New FrmSelectViewAllForm
                    Dim ObjViewInfo As New ClsPrintAllFormView.InfoTable
                    ObjViewInfo._Selection = ClsPrintAllFormView.Selection.ExistAllTypeHokm
                    ' The views are reloaded for the first row's person, independent of the filter
                    ' already on dv.
                    ObjViewInfo._ID_TbPrs = dv.Item(0)("ID_TbPrs")

                    Dim dv_Filter As New DataView
                    dv_Filter.Table = New ClsPrintAllFormAccess()._SearchView(ObjViewInfo, Nothing)


                    Dim type_Event_Selected As Integer = -1
                    Dim multi_Row As Boolean = False
                    ' -1 means no type filter; the combo's value is used only when it is neither
                    ' Nothing nor DBNull.
                    If Not IsNothing(CmbTypeHokm.SelectedValue) And Not IsDBNull(CmbTypeHokm.SelectedValue) Then
                        type_Event_Selected = CmbTypeHokm.SelectedValue
                    End If

                    ' With combo value 3 the filter is "Status=5 and Type_Event=3"; with nothing
                    ' selected it is just "Status=5".
                    dv_Filter.RowFilter = "Status=" & 5 & IIf(type_Event_Selected = -1, "", " and Type_Event=" & type_Event_Selected)

                    If dv_Filter.Count = 1 Then
                        TxtName.Text = IIf(IsDBNull(dv_Filter.Item(0)("Name")), String.Empty, dv_Filter.Item(0)("Name")) + " " + IIf(IsDBNull(dv_Filter.Item(0)("Family")), String.Empty, dv_Filter.Item(0)("Family"))
                        ' Writing a different code into TxtCode raises this handler again; an
                        ' identical value does not.
                        TxtCode.Text = dv_Filter.Item(0)("Code")
                        TxtCodeType.Text = dv_Filter.Item(0)("Type_Event")
                        If TxtCodeType.Text.Trim <> String.Empty Then
                            CmbTypeHokm.SelectedValue = CInt(IIf(Not IsDBNull(dv_Filter.Item(0)("Type_Event")), dv_Filter.Item(0)("Type_Event"), CmbTypeHokm.SelectedValue))
                        End If
                        txtDtEjra.Text = IIf(IsDBNull(dv_Filter.Item(0)("dtEjra")), String.Empty, dv_Filter.Item(0)("dtEjra"))
                        TxtDtEnd.Text = IIf(IsDBNull(dv_Filter.Item(0)("DtEnd")), String.Empty, dv_Filter.Item(0)("DtEnd"))
                        ' A DBNull Type_Sub becomes -1 in _Sub_Event.
                        _Sub_Event = IIf(IsDBNull(dv_Filter.Item(0)("Type_Sub")), -1, dv_Filter.Item(0)("Type_Sub"))
                    ElseIf dv_Filter.Count > 1 Then
                        ' Several Status 5 rows remain, so the user must choose in the dialog.
                        multi_Row = True

                    Else
                        ' No Status 5 row, so Status 1 is tried with the same type filter; zero or
                        ' several matches both lead to the dialog.
                        dv_Filter.RowFilter = "Status=" & 1 & IIf(type_Event_Selected = -1, "", " and Type_Event=" & type_Event_Selected)
                        If dv_Filter.Count = 1 Then
                            TxtName.Text = IIf(IsDBNull(dv_Filter.Item(0)("Name")), String.Empty, dv_Filter.Item(0)("Name")) + " " + IIf(IsDBNull(dv_Filter.Item(0)("Family")), String.Empty, dv_Filter.Item(0)("Family"))
                            TxtCode.Text = dv_Filter.Item(0)("Code")
                            TxtCodeType.Text = dv_Filter.Item(0)("Type_Event")
                            If TxtCodeType.Text.Trim <> String.Empty Then
                                CmbTypeHokm.SelectedValue = CInt(IIf(Not IsDBNull(dv_Filter.Item(0)("Type_Event")), dv_Filter.Item(0)("Type_Event"), CmbTypeHokm.SelectedValue))
                            End If
                            txtDtEjra.Text = IIf(IsDBNull(dv_Filter.Item(0)("dtEjra")), String.Empty, dv_Filter.Item(0)("dtEjra"))
                            TxtDtEnd.Text = IIf(IsDBNull(dv_Filter.Item(0)("DtEnd")), String.Empty, dv_Filter.Item(0)("DtEnd"))
                            _Sub_Event = IIf(IsDBNull(dv_Filter.Item(0)("Type_Sub")), -1, dv_Filter.Item(0)("Type_Sub"))
                        Else
                            multi_Row = True
                        End If
                    End If

                    If multi_Row Then
                        ' The dialog receives dv, the earlier view with its Status filter, not
                        ' dv_Filter.
                        Frm._DataView_Called = dv
                        Frm._Selection = ClsPrintAllFormView.Selection.ExistAllTypeHokm
                        Frm._Nserial = dv.Item(0)("ID_TbPrs")
                        Frm._Form_State = ClsGlobal._state._insert
                        ' The grid layout is adjusted: DtMoafiatKosor is hidden and Type_Event is
                        ' widened to 200.
                        Frm.GrdInfo.RootTable.Columns("DtMoafiatKosor").Visible = False
                        Frm.GrdInfo.RootTable.Columns("Type_Event").Width = 200
                        ' On OK, every field is copied from the grid's current row, provided that
                        ' row and its Code cell hold values.
                        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                            If Not IsNothing(Frm.GrdInfo.CurrentRow) And Not IsDBNull(Frm.GrdInfo.CurrentRow) Then
                                If Not IsNothing(Frm.GrdInfo.CurrentRow.Cells("Code").Value) And Not IsDBNull(Frm.GrdInfo.CurrentRow.Cells("Code").Value) Then
                                    TxtName.Text = IIf(IsDBNull(Frm.GrdInfo.CurrentRow.Cells("Name").Text.Trim), String.Empty, Frm.GrdInfo.CurrentRow.Cells("Name").Text.Trim) + " " + _
                                                   IIf(IsDBNull(Frm.GrdInfo.CurrentRow.Cells("Family").Text.Trim), String.Empty, Frm.GrdInfo.CurrentRow.Cells("Family").Text.Trim)
                                    TxtCode.Text = Frm.GrdInfo.CurrentRow.Cells("Code").Value
                                    TxtCodeType.Text = Frm.GrdInfo.CurrentRow.Cells("Type_Event").Value
                                    If TxtCodeType.Text.Trim <> String.Empty Then
                                        CmbTypeHokm.SelectedValue = CInt(IIf(Not IsDBNull(Frm.GrdInfo.CurrentRow.Cells("Type_Event").Value), Frm.GrdInfo.CurrentRow.Cells("Type_Event").Value, CmbTypeHokm.SelectedValue))
                                    End If
                                    txtDtEjra.Text = IIf(IsDBNull(Frm.GrdInfo.CurrentRow.Cells("dtEjra").Value), String.Empty, Frm.GrdInfo.CurrentRow.Cells("dtEjra").Value)
                                    TxtDtEnd.Text = IIf(IsDBNull(Frm.GrdInfo.CurrentRow.Cells("DtEnd").Value), String.Empty, Frm.GrdInfo.CurrentRow.Cells("DtEnd").Value)
                                    _Sub_Event = IIf(IsDBNull(Frm.GrdInfo.CurrentRow.Cells("Type_Sub").Value), -1, Frm.GrdInfo.CurrentRow.Cells("Type_Sub").Value)
                                End If
                            End If
                        Else
                            ' If the dialog is cancelled with an empty grid, it is shown once
                            ' more. If that is cancelled too, dv is sorted by lowest Status,
                            ' newest DtRegister and highest Serial, and its first row fills the
                            ' fields. TxtDtEnd is left unchanged on this path.
                            If Frm.GrdInfo.RecordCount = 0 Then

                                If Frm.ShowDialog <> Windows.Forms.DialogResult.OK Then
                                    dv.Sort = "Status asc ,DtRegister desc ,Serial Desc"
                                    TxtName.Text = IIf(IsDBNull(dv.Item(0)("Name")), String.Empty, dv.Item(0)("Name")) + " " + IIf(IsDBNull(dv.Item(0)("Family")), String.Empty, dv.Item(0)("Family"))
                                    txtDtEjra.Text = IIf(Not IsDBNull(dv.Item(0)("dtEjra")), dv.Item(0)("dtEjra"), txtDtEjra.Text)
                                    TxtCodeType.Text = IIf(Not IsDBNull(dv.Item(0)("Type_Event")), dv.Item(0)("Type_Event"), TxtCodeType.Text)
                                    If TxtCodeType.Text.Trim <> String.Empty Then
                                        CmbTypeHokm.SelectedValue = CInt(IIf(Not IsDBNull(dv.Item(0)("Type_Event")), dv.Item(0)("Type_Event"), CmbTypeHokm.SelectedValue))
                                    End If
                                    _Sub_Event = IIf(IsDBNull(dv.Item(0)("Type_Sub")), -1, dv.Item(0)("Type_Sub"))
                                End If

                            Else
                                ' Cancelled with rows in the grid: only the name is taken, from
                                ' the grid's first row.
                                If Not IsNothing(Frm.GrdInfo.GetRow(0).Cells("Code").Value) And Not IsDBNull(Frm.GrdInfo.CurrentRow.Cells("Code").Value) Then
                                    TxtName.Text = IIf(IsDBNull(Frm.GrdInfo.GetRow(0).Cells("Name").Text.Trim), String.Empty, Frm.GrdInfo.GetRow(0).Cells("Name").Text.Trim) + " " + _
                                                   IIf(IsDBNull(Frm.GrdInfo.GetRow(0).Cells("Family").Text.Trim), String.Empty, Frm.GrdInfo.GetRow(0).Cells("Family").Text.Trim)
                                End If
                            End If
                        End If

                    End If
                    ' The dialog is disposed on every path through this branch, whether or not it
                    ' was shown.
                    Frm.Dispose()

                ElseIf ClsGlobal._View_History Then
                    TxtName.Text = IIf(IsDBNull(dv.Item(0)("Name")), String.Empty, dv.Item(0)("Name")) + " " + IIf(IsDBNull(dv.Item(0)("Family")), String.Empty, dv.Item(0)("Family"))
                    txtDtEjra.Text = IIf(Not IsDBNull(dv.Item(0)("dtEjra")), dv.Item(0)("dtEjra"), txtDtEjra.Text)
                    TxtCodeType.Text = IIf(Not IsDBNull(dv.Item(0)("Type_Event")), dv.Item(0)("Type_Event"), TxtCodeType.Text)
                    If TxtCodeType.Text.Trim <> String.Empty Then
                        CmbTypeHokm.SelectedValue = CInt(IIf(Not IsDBNull(dv.Item(0)("Type_Event")), dv.Item(0)("Type_Event"), CmbTypeHokm.SelectedValue))
                    End If
                    _Sub_Event = IIf(IsDBNull(dv.Item(0)("Type_Sub")), -1, dv.Item(0)("Type_Sub"))
                    _Select_From_BtnSelect = False
                End If

            Else
                ' Shown for the refused code; the fields are left untouched.
                MsgBox("امکان بازنشستگی این پرسنل وجود ندارد", MsgBoxStyle.Critical, "خطا سیستمی")
            End If
        Else
            ' Incomplete or non-numeric input clears the name, replaces objClsPrs with a new
            ' ClsPrs and resets the select-button flag.
            TxtName.Text = String.Empty
            objClsPrs = New ClsPrs
            _Select_From_BtnSelect = False
        End If
    End Sub

End Class
