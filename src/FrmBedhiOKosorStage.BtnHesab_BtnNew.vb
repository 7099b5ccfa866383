' Handles two actions of the partial form FrmBedhiOKosorStage, and each one drives a modal dialog
' and then refreshes the form's own state. BtnHesab_Click fills GrdinfoHokm with hokm items. In
' simple mode it calls _Calc_Hokm directly; otherwise it picks one of three dialogs by
' _Var_TypeGhanon, prefills it from a single stored hokm row found by _Nserial_Hokm or by person,
' and on OK copies the dialog's grid and fields back before calling _Calc_Bedehi. BtnNew_Click
' collects one new detail record for the header _Nserial, checks its dates, stores the grid's rows
' first when the header has none saved yet, then inserts the record and calls _LoadData_Detail and
' _Calc_Bedehi. The form fields _Id_Prs, _Nserial, _Nserial_Hokm and TxtEjraHokm carry context
' into the dialogs, and every dialog is disposed whether or not it returned OK.
Imports Janus.Windows.GridEX

Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the hokm item list for this form, either directly or through a type-specific dialog
    ''' whose results are copied back here only when it closes with OK.
    ''' </summary>
    Private Sub BtnHesab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHesab.Click
        ' Set before any branch and not reset in this handler, so the flag stays True even when a
        ' dialog below is cancelled or no case matches.
        _Calculator_Hokm = True
        If ClsGlobal._BedehiKosor_Simple = True Then
            ' Simple mode binds a fresh, empty ClsTbItemHokm before _Calc_Hokm runs, so no items
            ' from an earlier click remain in the grid.
            GrdinfoHokm.DataSource = New ClsTbItemHokm
            _Calc_Hokm()
        Else
            ' Only Hamahang, Before70 and Khadamat are handled; for any other _Var_TypeGhanon
            ' value nothing happens after the flag is set.
            Select Case _Var_TypeGhanon
                Case ClsGlobal._TypeGhanon.Hamahang
                    Dim _FrmInsertHokmBedehiHamahang As New FrmInsertHokmBedehiHamahang
                    ' _intialize runs before any control is prefilled, so the values assigned
                    ' below are applied after whatever it sets up.
                    _FrmInsertHokmBedehiHamahang._intialize()

                    Dim _InfoHokm As New ClsTbHokms.InfoTable
                    Dim _TbHokm As ClsTbHokms

                    If _Nserial_Hokm <> -1 Then
                        _InfoHokm = New ClsTbHokms.InfoTable
                        _InfoHokm._Id_TbHokms = _Nserial_Hokm
                        Dim _AcHokm As New ClsTbHokmsAccess
                        _TbHokm = _AcHokm._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                    Else
                        _InfoHokm = New ClsTbHokms.InfoTable
                        _InfoHokm._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
                        _InfoHokm._Id_TbPrs = _Id_Prs
                        Dim _AcHokm As New ClsTbHokmsAccess
                        _TbHokm = _AcHokm._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                    End If

                    ' Prefilling happens only when exactly one row matches. Zero rows, or several
                    ' rows for the same person, fall to the Else branch, which opens the dialog
                    ' with an empty item list.
                    If _TbHokm.Rows.Count = 1 Then
                        ' Each column is tested for DBNull on its own, so a missing value leaves
                        ' that control as _intialize left it instead of failing the assignment.
                        If Not IsDBNull(_TbHokm.Rows(0)("Madrak")) Then
                            _FrmInsertHokmBedehiHamahang.CmbMadrak.SelectedValue = _TbHokm.Rows(0)("Madrak")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Maghta")) Then
                            _FrmInsertHokmBedehiHamahang.CmbMaghta.SelectedValue = _TbHokm.Rows(0)("Maghta")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Post")) Then
                            ' A numeric Post is treated as a key for SelectedValue. Any other
                            ' stored text is shown as the combo's Text, so it still displays even
                            ' when it matches no list entry.
                            If IsNumeric(_TbHokm.Rows(0)("Post")) Then
                                _FrmInsertHokmBedehiHamahang.CmbPost.SelectedValue = _TbHokm.Rows(0)("Post")
                            Else
                                _FrmInsertHokmBedehiHamahang.CmbPost.Text = _TbHokm.Rows(0)("Post")
                            End If
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("RASTEH")) Then
                            _FrmInsertHokmBedehiHamahang.CmbRasteh.SelectedValue = _TbHokm.Rows(0)("RASTEH")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Reshteh_Shoghli")) Then
                            _FrmInsertHokmBedehiHamahang.CmbReshtehShoghli.SelectedValue = _TbHokm.Rows(0)("Reshteh_Shoghli")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("RotbeShoghli")) Then
                            _FrmInsertHokmBedehiHamahang.CmbRotbe.SelectedValue = _TbHokm.Rows(0)("RotbeShoghli")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Taahol")) Then
                            _FrmInsertHokmBedehiHamahang.CmbTaahol.SelectedValue = _TbHokm.Rows(0)("Taahol")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Goroh")) Then
                            ' Goroh is assigned only when numeric. A numeric value outside
                            ' NumGoroh's Minimum..Maximum still makes the Value assignment throw.
                            If IsNumeric(_TbHokm.Rows(0)("Goroh")) Then
                                _FrmInsertHokmBedehiHamahang.NumGoroh.Value = _TbHokm.Rows(0)("Goroh")
                            End If
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("SnHokm")) Then
                            _FrmInsertHokmBedehiHamahang.TxtSnHokm.Text = _TbHokm.Rows(0)("SnHokm")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("DtSodor")) Then
                            _FrmInsertHokmBedehiHamahang.TxtDtSodor.Text = _TbHokm.Rows(0)("DtSodor")
                        End If
                        ' The execution date comes from this form's TxtEjraHokm, not from the
                        ' stored row. In this one-row branch it is not made read-only.
                        _FrmInsertHokmBedehiHamahang.TxtDtEjra.Text = TxtEjraHokm.Text
                        If Not IsDBNull(_TbHokm.Rows(0)("Reshte_Madrak")) Then
                            _FrmInsertHokmBedehiHamahang.TxtReshtehTahsili.Text = _TbHokm.Rows(0)("Reshte_Madrak")
                        End If


                        ' _Id_Prs and _Nserial are both set before the click below, so the
                        ' dialog's BtnHesab handler sees the person and the stored hokm id.
                        _FrmInsertHokmBedehiHamahang._Id_Prs = _Id_Prs
                        _FrmInsertHokmBedehiHamahang._Nserial = _TbHokm.Rows(0)("Id_TbHokms")
                        ' Raises the dialog's own BtnHesab click while the dialog is still hidden,
                        ' after all prefilled values are in place.
                        _FrmInsertHokmBedehiHamahang.BtnHesab.PerformClick()

                        Dim _InfoItem As New ClsTbItemHokm.InfoTable
                        _InfoItem._ID_TbHokm = _Nserial_Hokm
                    Else
                        ' No single stored hokm was found: the dialog gets only the person, this
                        ' form's execution date (locked read-only here), and an empty item list.
                        _FrmInsertHokmBedehiHamahang._Id_Prs = _Id_Prs
                        _FrmInsertHokmBedehiHamahang.TxtDtEjra.Text = TxtEjraHokm.Text
                        _FrmInsertHokmBedehiHamahang.TxtDtEjra.ReadOnly = True

                        _FrmInsertHokmBedehiHamahang.GrdInfo.DataSource = New ClsTbItemHokm
                    End If


                    ' Cancel leaves every field of this form untouched. On OK the dialog's grid
                    ' data source object is bound to GrdinfoHokm, so both grids share the same
                    ' item list.
                    If _FrmInsertHokmBedehiHamahang.ShowDialog = Windows.Forms.DialogResult.OK Then

                        GrdinfoHokm.DataSource = _FrmInsertHokmBedehiHamahang.GrdInfo.DataSource
                        TxtSnHokm.Text = _FrmInsertHokmBedehiHamahang.TxtSnHokm.Text
                        TxtSodorHokm.Text = _FrmInsertHokmBedehiHamahang.TxtDtSodor.Text
                        TxtEjraHokm.Text = _FrmInsertHokmBedehiHamahang.TxtDtEjra.Text
                        CmbMadrak.Text = _FrmInsertHokmBedehiHamahang.CmbMadrak.Text
                        TxtReshteMadrak.Text = _FrmInsertHokmBedehiHamahang.TxtReshtehTahsili.Text
                        NumGoroh.Value = _FrmInsertHokmBedehiHamahang.NumGoroh.Value
                        ' Keeps the dialog's hokm id so that the next click looks the hokm up by
                        ' id instead of by person.
                        _Nserial_Hokm = _FrmInsertHokmBedehiHamahang._Nserial
                        ' Called last, after the grid and all copied fields are in place.
                        _Calc_Bedehi()
                    End If
                    ' Runs on both OK and cancel. The item list bound to GrdinfoHokm was taken
                    ' over before this point.
                    _FrmInsertHokmBedehiHamahang.Dispose()


                Case ClsGlobal._TypeGhanon.Before70
                    ' Unlike the Hamahang case, the execution date is set and locked before the
                    ' lookup, so it is read-only whether or not a stored hokm is found.
                    Dim _FrmInsertHokmBedehiBefore1370 As New FrmInsertHokmBedehiBefore1370
                    _FrmInsertHokmBedehiBefore1370._intialize()
                    _FrmInsertHokmBedehiBefore1370.TxtDtEjra.Text = TxtEjraHokm.Text
                    _FrmInsertHokmBedehiBefore1370.TxtDtEjra.ReadOnly = True

                    Dim _InfoHokm As New ClsTbHokms.InfoTable
                    Dim _TbHokm As ClsTbHokms

                    If _Nserial_Hokm <> -1 Then
                        _InfoHokm = New ClsTbHokms.InfoTable
                        _InfoHokm._Id_TbHokms = _Nserial_Hokm
                        Dim _AcHokm As New ClsTbHokmsAccess
                        _TbHokm = _AcHokm._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                    Else
                        _InfoHokm = New ClsTbHokms.InfoTable
                        _InfoHokm._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
                        _InfoHokm._Id_TbPrs = _Id_Prs
                        Dim _AcHokm As New ClsTbHokmsAccess
                        _TbHokm = _AcHokm._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                    End If
                    If _TbHokm.Rows.Count = 1 Then
                        If Not IsDBNull(_TbHokm.Rows(0)("Madrak")) Then
                            _FrmInsertHokmBedehiBefore1370.CmbMadrak.SelectedValue = _TbHokm.Rows(0)("Madrak")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Maghta")) Then
                            ' In this case the row's Maghta column is loaded into NumPaye rather
                            ' than into a Maghta combo.
                            _FrmInsertHokmBedehiBefore1370.NumPaye.Value = _TbHokm.Rows(0)("Maghta")
                        End If


                        If Not IsDBNull(_TbHokm.Rows(0)("Post")) Then
                            If IsNumeric(_TbHokm.Rows(0)("Post")) Then
                                _FrmInsertHokmBedehiBefore1370.CmbPost.SelectedValue = _TbHokm.Rows(0)("Post")
                            Else
                                _FrmInsertHokmBedehiBefore1370.CmbPost.Text = _TbHokm.Rows(0)("Post")
                            End If
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Goroh")) Then
                            If IsNumeric(_TbHokm.Rows(0)("Goroh")) Then
                                _FrmInsertHokmBedehiBefore1370.NumGoroh.Value = _TbHokm.Rows(0)("Goroh")
                            End If
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("SnHokm")) Then
                            _FrmInsertHokmBedehiBefore1370.TxtSnHokm.Text = _TbHokm.Rows(0)("SnHokm")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("DtSodor")) Then
                            _FrmInsertHokmBedehiBefore1370.TxtDtSodor.Text = _TbHokm.Rows(0)("DtSodor")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Reshte_Madrak")) Then
                            _FrmInsertHokmBedehiBefore1370.TxtReshtehTahsili.Text = _TbHokm.Rows(0)("Reshte_Madrak")
                        End If


                        _FrmInsertHokmBedehiBefore1370._Id_Prs = _Id_Prs
                        _FrmInsertHokmBedehiBefore1370._Nserial = _TbHokm.Rows(0)("Id_TbHokms")
                        ' Same order as the Hamahang case: person and hokm id are set before the
                        ' dialog's BtnHesab click is raised.
                        _FrmInsertHokmBedehiBefore1370.BtnHesab.PerformClick()

                        Dim _InfoItem As New ClsTbItemHokm.InfoTable
                        _InfoItem._ID_TbHokm = _Nserial_Hokm
                    Else
                        ' With no single stored row, only the person and an empty item list are
                        ' passed. The locked execution date was already set above.
                        _FrmInsertHokmBedehiBefore1370._Id_Prs = _Id_Prs

                        _FrmInsertHokmBedehiBefore1370.GrdInfo.DataSource = New ClsTbItemHokm
                    End If

                    If _FrmInsertHokmBedehiBefore1370.ShowDialog = Windows.Forms.DialogResult.OK Then

                        GrdinfoHokm.DataSource = _FrmInsertHokmBedehiBefore1370.GrdInfo.DataSource
                        TxtSnHokm.Text = _FrmInsertHokmBedehiBefore1370.TxtSnHokm.Text
                        TxtSodorHokm.Text = _FrmInsertHokmBedehiBefore1370.TxtDtSodor.Text
                        TxtEjraHokm.Text = _FrmInsertHokmBedehiBefore1370.TxtDtEjra.Text
                        CmbMadrak.Text = _FrmInsertHokmBedehiBefore1370.CmbMadrak.Text
                        TxtReshteMadrak.Text = _FrmInsertHokmBedehiBefore1370.TxtReshtehTahsili.Text
                        NumGoroh.Value = _FrmInsertHokmBedehiBefore1370.NumGoroh.Value
                        ' NumPaye is copied back only in this case. The other two dialogs have no
                        ' such field handled here.
                        numPaye.Value = _FrmInsertHokmBedehiBefore1370.NumPaye.Value
                        _Nserial_Hokm = _FrmInsertHokmBedehiBefore1370._Nserial

                        ' NumMabna is rebuilt from the dialog's grid rather than read from a
                        ' dialog field. It starts from "0", and then each row whose CodePardakht
                        ' is HoghoghMabna or FogholadeShoghl has its FiNew value added on with +=.
                        ' For example, with three rows coded HoghoghMabna, another code and
                        ' FogholadeShoghl, only the first and third rows contribute.
                        NumMabna.Text = "0"
                        For I As Integer = 0 To _FrmInsertHokmBedehiBefore1370.GrdInfo.RecordCount - 1
                            Dim _CodeStr As Object = _FrmInsertHokmBedehiBefore1370.GrdInfo.GetRow(I).Cells("CodePardakht").Value

                            ' _CodeStr is an Object, so it is compared with the CodePardakht
                            ' members by late-bound equality. Rows with any other code are
                            ' skipped.
                            If _CodeStr = ClsGlobal.CodePardakht.HoghoghMabna OrElse _
                              _CodeStr = ClsGlobal.CodePardakht.FogholadeShoghl Then
                                NumMabna.Text += _FrmInsertHokmBedehiBefore1370.GrdInfo.GetRow(I).Cells("FiNew").Value
                            End If

                        Next

                        ' Called only after NumMabna has been rebuilt, so it runs on the new
                        ' total.
                        _Calc_Bedehi()

                    End If
                    _FrmInsertHokmBedehiBefore1370.Dispose()

                Case ClsGlobal._TypeGhanon.Khadamat
                    Dim _FrmInsertHokmBedehiKhadamat As New FrmInsertHokmBedehiKhadamat
                    ' Khadamat follows the Before70 pattern: the execution date is locked first,
                    ' and then a single stored hokm, if found, prefills the dialog.
                    _FrmInsertHokmBedehiKhadamat._intialize()
                    _FrmInsertHokmBedehiKhadamat.TxtDtEjra.Text = TxtEjraHokm.Text
                    _FrmInsertHokmBedehiKhadamat.TxtDtEjra.ReadOnly = True

                    Dim _InfoHokm As New ClsTbHokms.InfoTable
                    Dim _TbHokm As ClsTbHokms

                    If _Nserial_Hokm <> -1 Then
                        _InfoHokm = New ClsTbHokms.InfoTable
                        _InfoHokm._Id_TbHokms = _Nserial_Hokm
                        Dim _AcHokm As New ClsTbHokmsAccess
                        _TbHokm = _AcHokm._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                    Else
                        _InfoHokm = New ClsTbHokms.InfoTable
                        _InfoHokm._TypeHokm = ClsGlobal._TypeHokm.BedehiBazneshastegi
                        _InfoHokm._Id_TbPrs = _Id_Prs
                        Dim _AcHokm As New ClsTbHokmsAccess
                        _TbHokm = _AcHokm._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)
                    End If
                    ' The Khadamat dialog takes Madrak, Post, Rasteh, Reshteh_Shoghli,
                    ' RotbeShoghli, Goroh, SnHokm, DtSodor, Maghta and Reshte_Madrak. Taahol and
                    ' NumPaye are not filled here.
                    If _TbHokm.Rows.Count = 1 Then
                        If Not IsDBNull(_TbHokm.Rows(0)("Madrak")) Then
                            _FrmInsertHokmBedehiKhadamat.CmbMadrak.SelectedValue = _TbHokm.Rows(0)("Madrak")
                        End If

                        If Not IsDBNull(_TbHokm.Rows(0)("Post")) Then
                            If IsNumeric(_TbHokm.Rows(0)("Post")) Then
                                _FrmInsertHokmBedehiKhadamat.CmbPost.SelectedValue = _TbHokm.Rows(0)("Post")
                            Else
                                _FrmInsertHokmBedehiKhadamat.CmbPost.Text = _TbHokm.Rows(0)("Post")
                            End If
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("RASTEH")) Then
                            _FrmInsertHokmBedehiKhadamat.CmbRasteh.SelectedValue = _TbHokm.Rows(0)("RASTEH")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Reshteh_Shoghli")) Then
                            _FrmInsertHokmBedehiKhadamat.CmbReshtehShoghli.SelectedValue = _TbHokm.Rows(0)("Reshteh_Shoghli")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("RotbeShoghli")) Then
                            _FrmInsertHokmBedehiKhadamat.CmbRotbe.SelectedValue = _TbHokm.Rows(0)("RotbeShoghli")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Goroh")) Then
                            If IsNumeric(_TbHokm.Rows(0)("Goroh")) Then
                                _FrmInsertHokmBedehiKhadamat.NumGoroh.Value = _TbHokm.Rows(0)("Goroh")
                            End If
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("SnHokm")) Then
                            _FrmInsertHokmBedehiKhadamat.TxtSnHokm.Text = _TbHokm.Rows(0)("SnHokm")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("DtSodor")) Then
                            _FrmInsertHokmBedehiKhadamat.TxtDtSodor.Text = _TbHokm.Rows(0)("DtSodor")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Maghta")) Then
                            _FrmInsertHokmBedehiKhadamat.CmbMaghta.SelectedValue = _TbHokm.Rows(0)("Maghta")
                        End If
                        If Not IsDBNull(_TbHokm.Rows(0)("Reshte_Madrak")) Then
                            _FrmInsertHokmBedehiKhadamat.TxtReshtehTahsili.Text = _TbHokm.Rows(0)("Reshte_Madrak")
                        End If


                        _FrmInsertHokmBedehiKhadamat._Id_Prs = _Id_Prs
                        _FrmInsertHokmBedehiKhadamat._Nserial = _TbHokm.Rows(0)("Id_TbHokms")
                        ' The dialog's BtnHesab click is raised after its person and hokm id are
                        ' set, as in the other two cases.
                        _FrmInsertHokmBedehiKhadamat.BtnHesab.PerformClick()
                        Dim _InfoItem As New ClsTbItemHokm.InfoTable
                        _InfoItem._ID_TbHokm = _Nserial_Hokm
                    Else
                        _FrmInsertHokmBedehiKhadamat._Id_Prs = _Id_Prs

                        _FrmInsertHokmBedehiKhadamat.GrdInfo.DataSource = New ClsTbItemHokm
                    End If

                    ' On OK the same set of fields as in the Hamahang case is copied back, and
                    ' NumMabna and NumPaye are left as they are.
                    If _FrmInsertHokmBedehiKhadamat.ShowDialog = Windows.Forms.DialogResult.OK Then

                        GrdinfoHokm.DataSource = _FrmInsertHokmBedehiKhadamat.GrdInfo.DataSource
                        TxtSnHokm.Text = _FrmInsertHokmBedehiKhadamat.TxtSnHokm.Text
                        TxtSodorHokm.Text = _FrmInsertHokmBedehiKhadamat.TxtDtSodor.Text
                        TxtEjraHokm.Text = _FrmInsertHokmBedehiKhadamat.TxtDtEjra.Text
                        CmbMadrak.Text = _FrmInsertHokmBedehiKhadamat.CmbMadrak.Text
                        TxtReshteMadrak.Text = _FrmInsertHokmBedehiKhadamat.TxtReshtehTahsili.Text
                        NumGoroh.Value = _FrmInsertHokmBedehiKhadamat.NumGoroh.Value
                        _Nserial_Hokm = _FrmInsertHokmBedehiKhadamat._Nserial
                        _Calc_Bedehi()
                    End If
                    _FrmInsertHokmBedehiKhadamat.Dispose()
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Adds one detail record under the header _Nserial and then reloads and recalculates. Nothing
    ''' is written when the dialog is cancelled or the dates fail validation.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnNew.Click
        Dim _FrmInsertDBedehiKosor As New FrmInsertDBedehiKosor
        ' The type and execution date are assigned before _Intialize, which receives Na_Mo_in. The
        ' header and person serials are assigned after it.
        _FrmInsertDBedehiKosor._Var_TypeBedehiKosor = _Var_TypeBedehiKosor
        _FrmInsertDBedehiKosor._DtEjra = _DtEjra
        _FrmInsertDBedehiKosor._Intialize(ClsGlobal._TypeGovahiBedehiKosor.Na_Mo_in)
        _FrmInsertDBedehiKosor._Nserial_HBedehiKosor = _Nserial
        _FrmInsertDBedehiKosor._Nserial_prs = _Id_Prs
        If _FrmInsertDBedehiKosor.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim _InfoDateBedehiKosor As New ClsTbDBedehiKosorData.infoTable
            'Load Info for insert
            Dim _Acces As New ClsTbDBedehiKosorAccess
            ' The register date is always the global current date, not a value entered in the
            ' dialog.
            _InfoDateBedehiKosor._Dt_Register = ClsGlobal._CurrentDate
            _InfoDateBedehiKosor._Dt_Sodor_Govahi = _FrmInsertDBedehiKosor.TxtDtGovahi.Text
            _InfoDateBedehiKosor._DtEnd = _FrmInsertDBedehiKosor.TxtDtEnd.Text
            _InfoDateBedehiKosor._DtStart = _FrmInsertDBedehiKosor.TxtDtStart.Text
            _InfoDateBedehiKosor._mah_TbDBedehiKosor = _FrmInsertDBedehiKosor.NumMah.Value
            _InfoDateBedehiKosor._roz_TbDBedehiKosor = _FrmInsertDBedehiKosor.NumRoz.Value
            _InfoDateBedehiKosor._sal_TbDBedehiKosor = _FrmInsertDBedehiKosor.numSal.Value
            _InfoDateBedehiKosor._Sn_Govahi = _FrmInsertDBedehiKosor.TxtSnGovahi.Text
            ' With no item selected in CmbTypeBedehi, SelectedValue is Nothing and that is what
            ' goes into _Type.
            _InfoDateBedehiKosor._Type = _FrmInsertDBedehiKosor.CmbTypeBedehi.SelectedValue
            _InfoDateBedehiKosor._ID_TbHBedehiKosor = _Nserial
            'Validation
            If Validation_Date(_FrmInsertDBedehiKosor.TxtDtStart.Text, _FrmInsertDBedehiKosor.TxtDtEnd.Text, ClsGlobal._StateHokm._New, "") = True Then
                ' This info object selects the saved rows of this header; each grid row below is
                ' copied into a fresh one, so a DBNull cell stays empty.
                Dim _InfoDBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                _InfoDBedehiKosor._ID_TbHBedehiKosor = _Nserial
                Dim _acc As New ClsTbDBedehiKosorAccess
                ' Looks up the detail rows already stored for this header, to decide whether the
                ' grid's rows have been saved yet.
                Dim _tableDBedehiKosor As ClsTbDBedehiKosorData = _acc._Search(_InfoDBedehiKosor, Nothing, ClsGlobal._TypeDataBase.None, "")
                ' Grid rows are written only when the header has no stored rows and the grid is
                ' not empty. This way the rows currently shown are saved together with the new one
                ' before _LoadData_Detail reloads the grid. If even one row is already stored,
                ' nothing from the grid is inserted.
                If _tableDBedehiKosor.Rows.Count = 0 And GrdInfo.RecordCount <> 0 Then
                    For I As Integer = 0 To GrdInfo.RecordCount - 1
                        _InfoDBedehiKosor = New ClsTbDBedehiKosorData.infoTable
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("Dt_Sodor_Govahi").Value) Then
                            _InfoDBedehiKosor._Dt_Sodor_Govahi = GrdInfo.GetRow(I).Cells("Dt_Sodor_Govahi").Value
                        End If
                        ' Each copied row also gets the current date as its register date,
                        ' whatever date the grid showed.
                        _InfoDBedehiKosor._Dt_Register = ClsGlobal._CurrentDate
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("DtEnd").Value) Then
                            _InfoDBedehiKosor._DtEnd = GrdInfo.GetRow(I).Cells("DtEnd").Value
                        End If
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("DtStart").Value) Then
                            _InfoDBedehiKosor._DtStart = GrdInfo.GetRow(I).Cells("DtStart").Value
                        End If
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("mah_TbDBedehiKosor").Value) Then
                            _InfoDBedehiKosor._mah_TbDBedehiKosor = GrdInfo.GetRow(I).Cells("mah_TbDBedehiKosor").Value
                        End If
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("roz_TbDBedehiKosor").Value) Then
                            _InfoDBedehiKosor._roz_TbDBedehiKosor = GrdInfo.GetRow(I).Cells("roz_TbDBedehiKosor").Value
                        End If
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("sal_TbDBedehiKosor").Value) Then
                            _InfoDBedehiKosor._sal_TbDBedehiKosor = GrdInfo.GetRow(I).Cells("sal_TbDBedehiKosor").Value
                        End If
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("Sn_Govahi").Value) Then
                            _InfoDBedehiKosor._Sn_Govahi = GrdInfo.GetRow(I).Cells("Sn_Govahi").Value
                        End If
                        If Not IsDBNull(GrdInfo.GetRow(I).Cells("Type").Value) Then
                            _InfoDBedehiKosor._Type = GrdInfo.GetRow(I).Cells("Type").Value
                        End If
                        ' Every copied row is tied to this form's header _Nserial.
                        _InfoDBedehiKosor._ID_TbHBedehiKosor = _Nserial
                        Dim _AccesINfo As New ClsTbDBedehiKosorAccess
                        Dim _Nserial_INfo As Long = _AccesINfo._Insert(_InfoDBedehiKosor, ClsGlobal._TypeDataBase.None, "")
                        ' A failed row insert (returned -1) only shows a critical message. The
                        ' loop goes on with the next row, and the new record below is still
                        ' inserted.
                        If _Nserial_INfo = -1 Then
                            MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                        End If
                    Next
                End If


                ' The new record is inserted only after any grid rows, so it is saved last under
                ' the header.
                Dim _Nserial_INfoDateBedehiKosor As Long = _Acces._Insert(_InfoDateBedehiKosor, ClsGlobal._TypeDataBase.None, "")
                ' An id of -1 means the insert failed. The message is shown and the grid is
                ' neither reloaded nor recalculated.
                If _Nserial_INfoDateBedehiKosor = -1 Then
                    MsgBox("درج اطلاعات با مشكل مواجه شد", MsgBoxStyle.Critical, "خطا در درج")
                Else
                    ' Reloads the detail grid from storage first, and then calls _Calc_Bedehi
                    ' after the reload.
                    _LoadData_Detail()
                    _Calc_Bedehi()
                End If

            End If
        End If
        ' The insert dialog is disposed on every path, including cancel and failed validation.
        _FrmInsertDBedehiKosor.Dispose()

    End Sub


End Class
