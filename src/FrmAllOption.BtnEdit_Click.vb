' Handles the Edit command for this options form. It finds the first grid in the If/ElseIf chain
' that has keyboard focus and edits that grid's current row. For each parameter grid, the row's
' Value_TbPara text goes into a FrmInsertNoskhe dialog in edit mode. On OK, the trimmed,
' _FixFarsi-normalized text, the row's Id_TbPara, a branch-specific type code and
' ClsGlobal._CurrentMantaghe go to ClsParameterAccess._Update, and that grid's own loader
' refreshes it. The last branch edits a GrdInfoMasolOkBedehiOKosor row through
' FrmInsertMasolBedhiOKosor and ClsTbMasolOkBedehiOKosorAccess instead. Nothing happens when no
' listed grid is focused or the current row lacks an id.
Partial Public Class FrmAllOption
    Inherits System.Windows.Forms.Form

#Region "Edit Button"

    ''' <summary>
    ''' Routing depends only on which grid reports Focused at the moment the command fires; sender
    ''' and e are not read. If focus is elsewhere, every branch is skipped and the click does
    ''' nothing. Each branch repeats the same sequence: guard the row, build the dialog, preload,
    ''' show modally, save on OK, reload on success, then dispose.
    ''' </summary>
    Private Sub BtnEdit_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) _
        Handles BtnEdit.Click
        ' Branches are tested in order and only the first focused grid is handled, so at most one
        ' record is edited per click.
        If GrdInfo_NoskheBedehi.Focused = True Then
            ' IsDBNull of a grid row object is never True, so the real test on CurrentRow is
            ' IsNothing. Both row tests are safe to evaluate together even when the row is
            ' Nothing. AndAlso then stops before .Cells is touched. The Id_TbPara check matters
            ' because that id is later converted with CLng and identifies the record to update; a
            ' row without it is silently skipped.
            If IsDBNull(GrdInfo_NoskheBedehi.CurrentRow) = False And IsNothing(GrdInfo_NoskheBedehi.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NoskheBedehi.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NoskheBedehi.CurrentRow.Cells("Id_TbPara").Value) Then


                ' A fresh dialog is created for every click and disposed at the end of the branch,
                ' so no state carries over between edits.
                Dim Objfrm = New FrmInsertNoskhe
                ' Edit mode and the parameter type are assigned before ShowDialog, so they are
                ' already set when the dialog runs.
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._BedehiOKosor_Noskhe
                ' The numeric type code is written into the update record. Each branch hard-codes
                ' its own value (49 here; 51, 201, 212, 222, 226, 235, 232, 233 and 234 below). A
                ' new branch copied from this one needs both this literal and Objfrm._Type changed
                ' together.
                info._Type_TbPara = 49
                ' The value is copied only when the cell holds real data; CStr on DBNull would
                ' throw. An empty cell leaves the text box as the dialog created it.
                If (IsDBNull(GrdInfo_NoskheBedehi.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NoskheBedehi.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NoskheBedehi.CurrentRow.Cells("Value_TbPara").Value)
                End If
                ' The id is captured before the dialog opens. The record updated is therefore the
                ' row that was current when Edit was pressed.
                info._Id_TbPara = CLng(GrdInfo_NoskheBedehi.CurrentRow.Cells("Id_TbPara").Value)
                ' Any result other than OK, such as Cancel or closing the window, skips the save
                ' entirely. The dialog is still disposed below.
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The text is trimmed before normalization: for example, "  abc  " becomes
                    ' "abc" and then passes through _FixFarsi. An all-blank entry reaches _Update
                    ' as an empty string, since no emptiness check is made here.
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    ' The region stored with the record is the global current value at save time,
                    ' not anything read from the grid row.
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    ' _Update reports success as a Boolean. On False a critical message is shown
                    ' and the grid is left as it was. On True the grid is reloaded so it shows the
                    ' saved text.
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        _LoadData_BedehiKosor_Noskhe()
                    End If
                End If
                ' Disposal runs after both the OK and non-OK paths, releasing the modal form's
                ' resources.
                Objfrm.Dispose()
            End If

        ElseIf GrdInfo_NoskheForm580.Focused = True Then
            ' Same guard as the first branch, applied to GrdInfo_NoskheForm580: the Id_TbPara cell
            ' must exist and be non-null before anything is opened.
            If IsDBNull(GrdInfo_NoskheForm580.CurrentRow) = False And IsNothing(GrdInfo_NoskheForm580.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NoskheForm580.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NoskheForm580.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._Form580_Noskhe
                ' Type code 51 pairs with ClsGlobal.Parameter._Form580_Noskhe; both must change
                ' together if this grid's parameter type changes.
                info._Type_TbPara = 51
                If (IsDBNull(GrdInfo_NoskheForm580.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NoskheForm580.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NoskheForm580.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_NoskheForm580.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        ' Only this grid is refreshed after a successful save; the other grids
                        ' keep their loaded data.
                        _LoadData_Form580_Noskhe()
                    End If
                End If
                Objfrm.Dispose()
            End If

        ElseIf GrdInfo_NoskheMoafiatAzKosor.Focused = True Then
            ' The guard for GrdInfo_NoskheMoafiatAzKosor works as before: a missing row or null id
            ' makes the click a no-op.
            If IsDBNull(GrdInfo_NoskheMoafiatAzKosor.CurrentRow) = False And IsNothing(GrdInfo_NoskheMoafiatAzKosor.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._MoafiatAzKosor_Noskhe
                ' Code 201 goes with _MoafiatAzKosor_Noskhe. The codes are not contiguous across
                ' branches, so none can be derived from another.
                info._Type_TbPara = 201
                If (IsDBNull(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_NoskheMoafiatAzKosor.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        ' The reload uses this grid's own loader; calling a different loader would
                        ' leave the edited grid stale.
                        _LoadData_MoafiatAzKosor_Noskhe()
                    End If
                End If
                Objfrm.Dispose()
            End If

        ElseIf GrdInfo_NoskhePadashPaianKhedmat.Focused = True Then
            If IsDBNull(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow) = False And IsNothing(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._PadashPaianKhedmatVaZakhireMorkhasi_Noskhe
                ' Code 212 pairs with _PadashPaianKhedmatVaZakhireMorkhasi_Noskhe, whose name
                ' differs from the grid and loader names. Matching them up needs care when editing
                ' this branch.
                info._Type_TbPara = 212
                If (IsDBNull(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_NoskhePadashPaianKhedmat.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' As in the other parameter branches, saved text is trimmed and passed through
                    ' _FixFarsi. The preloaded value was shown unchanged, so merely confirming can
                    ' still alter spacing.
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        _LoadData_PadashPaianKhedmat_Noskhe()
                    End If
                End If
                Objfrm.Dispose()
            End If

        ElseIf GrdInfo_NoskheHazineSafar.Focused = True Then
            If IsDBNull(GrdInfo_NoskheHazineSafar.CurrentRow) = False And IsNothing(GrdInfo_NoskheHazineSafar.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._HazineSafar_Noskhe
                ' Code 222 pairs with _HazineSafar_Noskhe for GrdInfo_NoskheHazineSafar.
                info._Type_TbPara = 222
                If (IsDBNull(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_NoskheHazineSafar.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        ' A successful update reloads only GrdInfo_NoskheHazineSafar's data.
                        _LoadData_HazineSafar_Noskhe()
                    End If
                End If
                Objfrm.Dispose()
            End If

        ElseIf GrdInfo_NoskheFormAzKarOftadegi.Focused = True Then
            If IsDBNull(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow) = False And IsNothing(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._FormAzKarOftadegi_Noskhe
                ' Code 226 pairs with _FormAzKarOftadegi_Noskhe. Three later branches use related
                ' parameter names with codes 232, 233 and 234.
                info._Type_TbPara = 226
                If (IsDBNull(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_NoskheFormAzKarOftadegi.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        _LoadData_FormAzKarOftadegi_Noskhe()
                    End If
                End If
                Objfrm.Dispose()
            End If
        ElseIf GrdInfo_Noskheform_Five_One.Focused = True Then
            If IsDBNull(GrdInfo_Noskheform_Five_One.CurrentRow) = False And IsNothing(GrdInfo_Noskheform_Five_One.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._Form_Five_One_Noskhe
                ' Code 235 is the highest literal used here, but the branches are not ordered by
                ' code.
                info._Type_TbPara = 235
                If (IsDBNull(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_Noskheform_Five_One.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        _LoadData_Form_Five_One_Noskhe()
                    End If
                End If
                Objfrm.Dispose()
            End If
        ElseIf GrdInfo_TypeBimari.Focused = True Then
            If IsDBNull(GrdInfo_TypeBimari.CurrentRow) = False And IsNothing(GrdInfo_TypeBimari.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_TypeBimari.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_TypeBimari.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._FormAzKarOftadegi_TypeBimari
                ' Code 232 pairs with _FormAzKarOftadegi_TypeBimari. The branch order in this
                ' method does not follow code order (235 comes before 232).
                info._Type_TbPara = 232
                If (IsDBNull(GrdInfo_TypeBimari.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_TypeBimari.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_TypeBimari.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_TypeBimari.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        _LoadData_FormAzKarOftadegi_TypeBimari()
                    End If
                End If
                Objfrm.Dispose()
            End If

        ElseIf GrdInfo_NazarShora.Focused = True Then
            If IsDBNull(GrdInfo_NazarShora.CurrentRow) = False And IsNothing(GrdInfo_NazarShora.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NazarShora.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NazarShora.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._FormAzKarOftadegi_NazarShora
                ' Code 233 pairs with _FormAzKarOftadegi_NazarShora for GrdInfo_NazarShora.
                info._Type_TbPara = 233
                If (IsDBNull(GrdInfo_NazarShora.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NazarShora.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NazarShora.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_NazarShora.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        _LoadData_FormAzKarOftadegi_NazarShora()
                    End If
                End If
                Objfrm.Dispose()
            End If

        ElseIf GrdInfo_NazarMahalKhedmat.Focused = True Then
            If IsDBNull(GrdInfo_NazarMahalKhedmat.CurrentRow) = False And IsNothing(GrdInfo_NazarMahalKhedmat.CurrentRow) = False _
               AndAlso Not IsDBNull(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Id_TbPara").Value) AndAlso _
               Not IsNothing(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Id_TbPara").Value) Then


                Dim Objfrm = New FrmInsertNoskhe
                Objfrm._state = ClsGlobal._StateHokm._Edit
                Dim info As New ClsParameter.InfoTable
                Objfrm._Type = ClsGlobal.Parameter._FormAzKarOftadegi_NazarMahalKhedmat
                ' Code 234 pairs with _FormAzKarOftadegi_NazarMahalKhedmat, the last
                ' parameter-style branch in the chain.
                info._Type_TbPara = 234
                If (IsDBNull(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Value_TbPara").Value) = False) And _
                    (IsNothing(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Value_TbPara").Value) = False) Then
                    Objfrm.TxtSharh.Text = CStr(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Value_TbPara").Value)
                End If
                info._Id_TbPara = CLng(GrdInfo_NazarMahalKhedmat.CurrentRow.Cells("Id_TbPara").Value)
                If Objfrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    info._Value_TbPara = ClsGlobal._FixFarsi(Objfrm.TxtSharh.Text.Trim)
                    info._Id_TbMantaghe = ClsGlobal._CurrentMantaghe
                    Dim objaccess = New ClsParameterAccess
                    If objaccess._Update(info) = False Then
                        MsgBox("خطا در ویرایش اطلاعات", MsgBoxStyle.Critical)
                    Else
                        _LoadData_FormAzKarOftadegi_NazarMahalKhedmat()
                    End If
                End If
                Objfrm.Dispose()
            End If
        ElseIf GrdInfoMasolOkBedehiOKosor.Focused = True Then
            ' The key column here is ID_TbMasolOkBedehiOKosor. The parenthesized And evaluates
            ' both id tests together, but the preceding AndAlso still keeps .Cells from being read
            ' when there is no current row.
            If IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow) = False And IsNothing(GrdInfoMasolOkBedehiOKosor.CurrentRow) = False _
                AndAlso (Not IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value) And _
               Not IsNothing(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)) Then
                Dim objfrm = New FrmInsertMasolBedhiOKosor

                ' _Intialize is called before the row's values are copied into the controls. The
                ' preloaded values are therefore the last ones written before the dialog is shown.
                objfrm._Intialize()

                ' Only DBNull is checked for these cells; CStr would throw on DBNull. A DBNull
                ' cell leaves the control at whatever the dialog set up.
                If IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("Name_Family").Value) = False Then
                    objfrm.TxtName_Family.Text = CStr(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("Name_Family").Value)
                End If

                If IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("Post").Value) = False Then
                    objfrm.TxtPost.Text = CStr(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("Post").Value)
                End If

                If IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("Type").Value) = False Then
                    ' The raw cell value is assigned as the combo's SelectedValue, so the combo
                    ' shows the stored type when a matching item exists.
                    objfrm.CmbType.SelectedValue = GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("Type").Value
                End If

                If objfrm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' A new info object is built for each save. Only the fields assigned below are
                    ' filled from the dialog and grid.
                    Dim info = New ClsTbMasolOkBedehiOKosorData.infoTable

                    ' Unlike the parameter branches, these texts are sent without Trim or
                    ' _FixFarsi, exactly as typed.
                    info._Name_Family = objfrm.TxtName_Family.Text
                    info._Post = objfrm.TxtPost.Text
                    ' Type is copied only when an item is selected and its value is not DBNull.
                    ' Otherwise info._Type is left as the info object holds it.
                    If objfrm.CmbType.SelectedIndex <> -1 AndAlso IsDBNull(objfrm.CmbType.SelectedValue) = False Then
                        info._Type = CInt(objfrm.CmbType.SelectedValue)
                    End If
                    ' The record id is read from the grid's current row after the dialog closes,
                    ' not captured beforehand as in the parameter branches.
                    If IsDBNull(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value) = False Then
                        info._ID_TbMasolOkBedehiOKosor = CLng(GrdInfoMasolOkBedehiOKosor.CurrentRow.Cells("ID_TbMasolOkBedehiOKosor").Value)
                    End If
                    Dim _access = New ClsTbMasolOkBedehiOKosorAccess
                    ' A False result shows a critical message with a caption and leaves the grid
                    ' unchanged. Success reloads the grid through _loadData_MasolOkBedehiOKosor.
                    If _access._Update(info) = False Then
                        MsgBox("ویرایش اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در ویرایش اطلاعات")
                    Else
                        _loadData_MasolOkBedehiOKosor()
                    End If
                End If
                ' The dialog is disposed whether the user confirmed or cancelled.
                objfrm.Dispose()
            End If
        End If

    End Sub

#End Region

End Class
