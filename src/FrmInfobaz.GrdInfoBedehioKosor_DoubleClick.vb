' Handles a double-click on GrdInfoBedehioKosor by reading the selected row's ID_TbHBedehiKosor
' key and fetching that one record through ClsTbHBedehiKosorAccess._SearchView. The record's
' columns are copied into a new FrmOKBedhiOKosor. That dialog is then put into a view-only mode:
' its grids and group box are disabled, the OK button is hidden, two edit boxes are made
' read-only, and _TypeForm is set to _None before it is shown modally. Sn_HBedehiKosor and
' DtSodor_HBedehiKosor come from the clicked grid row rather than the fetched record. The dialog
' is disposed once it closes, or straight away when the lookup does not return exactly one row.
Imports Janus.Windows.GridEX.EditControls


Partial Public Class FrmInfobaz
    Inherits System.Windows.Forms.Form


    Private Sub GrdInfoBedehioKosor_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdInfoBedehioKosor.DoubleClick

        ' Skips the handler when the grid has no current row, such as a double-click on an empty
        ' area.
        If Not IsDBNull(GrdInfoBedehioKosor.CurrentRow) And Not IsNothing(GrdInfoBedehioKosor.CurrentRow) Then

            ' A row without a key value is ignored, since the key is the only search criterion
            ' passed below.
            If Not IsDBNull(GrdInfoBedehioKosor.CurrentRow.Cells("ID_TbHBedehiKosor").Value) And Not IsNothing(GrdInfoBedehioKosor.CurrentRow.Cells("ID_TbHBedehiKosor").Value) Then


                Dim info As New ClsTbHBedehiKosorView.infoTable
                ' Only the key field of the filter object is set, so a cell value of 42 becomes
                ' the Long 42 and is the sole criterion given to the search.
                info._ID_TbHBedehiKosor = CType(GrdInfoBedehioKosor.CurrentRow.Cells("ID_TbHBedehiKosor").Value, Long)

                Dim ws As New ClsTbHBedehiKosorAccess
                ' The result is a typed table, and its row count decides whether the dialog is
                ' filled and shown.
                Dim dt As ClsTbHBedehiKosorView = ws._SearchView(info, Nothing, Nothing, False)
                Dim IsFindData As Boolean = True
                Dim i As Integer = 0

                ' The form is created before the count check, so the single Dispose at the end
                ' covers both the shown and the not-shown paths.
                Dim frm As New FrmOKBedhiOKosor      'Fill frmOKBedhiOKosor Form Controls 
                ' Any count other than exactly one, including zero, leaves the dialog unshown.
                If dt.Rows.Count = 1 Then

                    ' Each column is copied only when it is not DBNull, so a missing value leaves
                    ' the control at its designer default; values reach Text through implicit
                    ' conversion to String.
                    If Not IsDBNull(dt.Rows(0).Item("Code")) Then
                        frm.TxtCode.Text = dt.Rows(0).Item("Code")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("DtEjra")) Then
                        frm.TxtDtEjra.Text = dt.Rows(0).Item("DtEjra")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("DtSodor")) Then
                        frm.TxtDtSodor.Text = dt.Rows(0).Item("DtSodor")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("Family")) Then
                        frm.TxtFamily.Text = dt.Rows(0).Item("Family")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("ShSh")) Then
                        frm.TxtShSh.Text = dt.Rows(0).Item("ShSh")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("Mborn")) Then
                        frm.TxtMborn.Text = dt.Rows(0).Item("Mborn")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("MSodor")) Then
                        frm.TxtMSodor.Text = dt.Rows(0).Item("MSodor")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("DtBorn")) Then
                        frm.TxtDtBorn.Text = dt.Rows(0).Item("DtBorn")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("Reshte_Madrak")) Then
                        frm.TxtReshteh_Madrak.Text = dt.Rows(0).Item("Reshte_Madrak")
                    End If


                    ' TypeEstekhdam may hold a numeric code or ready text. A numeric value is cast
                    ' to ClsGlobal._TypeEstekhdam and turned into display text by
                    ' GetString_TypeEstekhdam, while any other value is shown as it is.
                    If Not IsDBNull(dt.Rows(0).Item("TypeEstekhdam")) Then

                        If IsNumeric(dt.Rows(0).Item("TypeEstekhdam")) Then
                            frm.TxtEstekhdam.Text = ClsGlobal.GetString_TypeEstekhdam(CType(CInt(dt.Rows(0).Item("TypeEstekhdam")), ClsGlobal._TypeEstekhdam))
                        Else
                            frm.TxtEstekhdam.Text = dt.Rows(0).Item("TypeEstekhdam")
                        End If

                    End If

                    ' Same pattern as TypeEstekhdam: a numeric Madrak is mapped through
                    ' _Madrak_View to its display string, and other values are shown unchanged.
                    If Not IsDBNull(dt.Rows(0).Item("Madrak")) Then

                        If IsNumeric(dt.Rows(0).Item("Madrak")) Then
                            frm.TxtMadrak.Text = ClsGlobal.GetString_Madrak_View(CType(CInt(dt.Rows(0).Item("Madrak")), ClsGlobal._Madrak_View))
                        Else
                            frm.TxtMadrak.Text = dt.Rows(0).Item("Madrak")
                        End If

                    End If


                    If Not IsDBNull(dt.Rows(0).Item("Name")) Then
                        frm.TxtName.Text = dt.Rows(0).Item("Name")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("NFather")) Then
                        frm.TxtNFather.Text = dt.Rows(0).Item("NFather")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("Reshte_Madrak")) Then
                        frm.TxtReshteh_Madrak.Text = dt.Rows(0).Item("Reshte_Madrak")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("SnHokm")) Then
                        frm.TxtSnHokm.Text = dt.Rows(0).Item("SnHokm")
                    End If

                    ' The record key is kept in _Nserial rather than in a text box, like _Mabna
                    ' below, as non-visible state on the dialog.
                    If Not IsDBNull(dt.Rows(0).Item("ID_TbHBedehiKosor")) Then
                        frm._Nserial = CLng(dt.Rows(0).Item("ID_TbHBedehiKosor"))
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("DtEjra")) Then
                        frm.TxtDtEjra.Text = dt.Rows(0).Item("DtEjra")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("DtSodor")) Then
                        frm.TxtDtSodor.Text = dt.Rows(0).Item("DtSodor")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("SnHokm")) Then
                        frm.TxtSnHokm.Text = dt.Rows(0).Item("SnHokm")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("Goroh")) Then
                        ' CInt turns the column into a whole number for the numeric control.
                        frm.NumGoroh.Value = CInt(dt.Rows(0).Item("Goroh"))
                    End If
                    If Not IsDBNull(dt.Rows(0).Item("Sahm_Mostakhdem")) Then
                        frm.TxtSahm_Mostakhdem.Text = dt.Rows(0).Item("Sahm_Mostakhdem")
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("Goroh")) Then
                        frm.NumGoroh.Value = CInt(dt.Rows(0).Item("Goroh"))
                    End If

                    If Not IsDBNull(dt.Rows(0).Item("Mabna")) Then
                        frm._Mabna = CLng(dt.Rows(0).Item("Mabna"))
                    End If

                    frm.WindowState = FormWindowState.Normal

                    ' These two fields are read from the clicked grid row, not from dt, so they
                    ' show what the grid displays.
                    If Not IsDBNull(GrdInfoBedehioKosor.CurrentRow.Cells("Sn_HBedehiKosor").Value) Then
                        frm.TxtSn.Text = GrdInfoBedehioKosor.CurrentRow.Cells("Sn_HBedehiKosor").Value
                    End If

                    If Not IsDBNull(GrdInfoBedehioKosor.CurrentRow.Cells("DtSodor_HBedehiKosor").Value) Then
                        frm.TxtDtSodor_BedehiOKosor.Text = GrdInfoBedehioKosor.CurrentRow.Cells("DtSodor_HBedehiKosor").Value
                    End If

                    ' With its inputs disabled and BtnOk hidden, the dialog can only be left
                    ' through BtnCancel, which is relabelled as a close button.
                    frm.GrdInfo.Enabled = False
                    frm.GrdBedhi.Enabled = False
                    frm.GrpHokm.Enabled = False
                    frm.BtnOk.Visible = False
                    frm.BtnCancel.Text = "بستن پنجره"

                    ' Casting to the Janus EditBase exposes ReadOnly on these two edit controls.
                    CType(frm.TxtDtSodor_BedehiOKosor, EditBase).ReadOnly = True
                    CType(frm.TxtSn, EditBase).ReadOnly = True

                    ' The mode is set before ShowDialog, so the dialog opens with _None as its
                    ' state.
                    frm._TypeForm = ClsGlobal._state._None
                    frm.ShowDialog()

                End If
                ' Runs whether or not the dialog was shown, releasing the form created above.
                frm.Dispose()
            End If
        End If
    End Sub

End Class
