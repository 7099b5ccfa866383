' Turns one Janus GridEX row into the data objects used to save records, and fills a missing
' For_TypeBedehi_TbDBedehiKosor value on detail rows. The three _Fill_ functions read named cells
' from a single GridEXRow. They turn DBNull into 0 or String.Empty, and take the register date and
' user from ClsGlobal rather than from the grid. _Fill_For_TypeBedehi walks a DataTable and writes
' _Last_Hokm through ClsTbDBedehiKosorAccess for each row that lacks the value. It then reloads
' the detail once through _LoadData_Detail, guided by the form fields _Form_State, TbMain and
' _Var_TypeBedehiKosor.
Imports Janus.Windows.GridEX

Partial Public Class FrmBedhiOKosorAll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a ClsTbItemHokm table with one row per item position whose id cell in the grid row is
    ''' nonzero. Column names for each position come from ClsGlobal._GetNamesItem_For_Position, so
    ''' the grid must expose columns under exactly those names.
    ''' </summary>
    Public Function _Fill_ClsTbItemHokm(ByVal _Var_rowGridEXRow As Janus.Windows.GridEX.GridEXRow) As ClsTbItemHokm
        Dim _ClsTbItemHokm As New ClsTbItemHokm
        Dim _Fi As String
        Dim _Var_Item_Code As String
        Dim _Var_New_Fi As String
        Dim _Var_New_Score As String
        Dim _ID_TbItemHokm As String
        ' Position 0 is never visited because the loop starts at 1.
        Dim _Start As Integer = 1

        ' The upper bound is one less than the position of CodePardakht._None, so that position
        ' and any after it are excluded. If it returns 1 or less, the loop does not run and an
        ' empty table is returned.
        For x As Integer = _Start To ClsGlobal._GetPosition_For_CodePardakht_All(ClsGlobal.CodePardakht._None) - 1
            ' A row is created on every pass but only added to the table by the check below. Rows
            ' that are not added stay detached and are dropped.
            Dim _Var_Datarow As DataRow = _ClsTbItemHokm.NewRow
            _Var_New_Fi = ClsGlobal._GetNamesItem_For_Position(x, "Fi", True)
            _Var_New_Score = ClsGlobal._GetNamesItem_For_Position(x, "Score", True)
            _Var_Item_Code = ClsGlobal._GetNamesItem_For_Position(x, "Code", True)
            ' The table name is trimmed and lowercased, and every "tb_" in it is removed. A name
            ' of "Tb_Abc " gives the column "ID_TbItemHokm_abc".
            _ID_TbItemHokm = "ID_TbItemHokm_" & ClsGlobal._GetNamesItem_For_Position(x, "TablesName", True).Trim.ToLower.Replace("Tb_".ToLower, String.Empty)

            ' The source cell is "Id_TbHokms" (plural), while the target column is "Id_TbHokm".
            ' IIf evaluates both of its branches, so each cell is read twice; a missing value
            ' becomes 0.
            _Var_Datarow("Id_TbHokm") = IIf(IsDBNull(_Var_rowGridEXRow.Cells("Id_TbHokms").Value), 0, _Var_rowGridEXRow.Cells("Id_TbHokms").Value)
            _Var_Datarow("ID_TbItemHokm") = IIf(IsDBNull(_Var_rowGridEXRow.Cells(_ID_TbItemHokm).Value), 0, _Var_rowGridEXRow.Cells(_ID_TbItemHokm).Value)
            _Var_Datarow("FiNew") = IIf(IsDBNull(_Var_rowGridEXRow.Cells(_Var_New_Fi).Value), 0, _Var_rowGridEXRow.Cells(_Var_New_Fi).Value)
            _Var_Datarow("ScoreNew") = IIf(IsDBNull(_Var_rowGridEXRow.Cells(_Var_New_Score).Value), 0, _Var_rowGridEXRow.Cells(_Var_New_Score).Value)
            _Var_Datarow("CodePardakht") = IIf(IsDBNull(_Var_rowGridEXRow.Cells(_Var_Item_Code).Value), 0, _Var_rowGridEXRow.Cells(_Var_Item_Code).Value)
            ' Positions with no item id, whether DBNull or 0, are left out of the result.
            If _Var_Datarow("ID_TbItemHokm") <> 0 Then
                _ClsTbItemHokm.Rows.Add(_Var_Datarow)
            End If
        Next
        Return _ClsTbItemHokm
    End Function

    ''' <summary>
    ''' Copies the grid row's cells into a ClsTbDBedehiKosorData.infoTable. Dates and Sn_Govahi fall
    ''' back to String.Empty, and the numeric fields fall back to 0.
    ''' </summary>
    Public Function _Fill_infoClsTbDBedehiKosorData(ByVal _Var_GridEXRow As Janus.Windows.GridEX.GridEXRow) As ClsTbDBedehiKosorData.infoTable
        Dim _info_TbDBedehiKosor As New ClsTbDBedehiKosorData.infoTable

        ' The register date and user come from ClsGlobal, not the grid, so they reflect the
        ' current session.
        _info_TbDBedehiKosor._Dt_Register = ClsGlobal._CurrentDate
        _info_TbDBedehiKosor._Dt_Sodor_Govahi = IIf(IsDBNull(_Var_GridEXRow.Cells("Dt_Sodor_Govahi").Value), String.Empty, _Var_GridEXRow.Cells("Dt_Sodor_Govahi").Value)
        _info_TbDBedehiKosor._DtEnd = IIf(IsDBNull(_Var_GridEXRow.Cells("DtEnd").Value), String.Empty, _Var_GridEXRow.Cells("DtEnd").Value)
        _info_TbDBedehiKosor._DtStart = IIf(IsDBNull(_Var_GridEXRow.Cells("DtStart").Value), String.Empty, _Var_GridEXRow.Cells("DtStart").Value)
        _info_TbDBedehiKosor._For_TypeBedehi_TbDBedehiKosor = IIf(IsDBNull(_Var_GridEXRow.Cells("For_TypeBedehi_TbDBedehiKosor").Value), 0, _Var_GridEXRow.Cells("For_TypeBedehi_TbDBedehiKosor").Value)
        _info_TbDBedehiKosor._ID_TbDBedehiKosor = IIf(IsDBNull(_Var_GridEXRow.Cells("ID_TbDBedehiKosor").Value), 0, _Var_GridEXRow.Cells("ID_TbDBedehiKosor").Value)
        _info_TbDBedehiKosor._ID_TbHBedehiKosor = IIf(IsDBNull(_Var_GridEXRow.Cells("ID_TbHBedehiKosor").Value), 0, _Var_GridEXRow.Cells("ID_TbHBedehiKosor").Value)
        _info_TbDBedehiKosor._ID_TbUser = ClsGlobal._CurrentUser
        _info_TbDBedehiKosor._mah_TbDBedehiKosor = IIf(IsDBNull(_Var_GridEXRow.Cells("mah_TbDBedehiKosor").Value), 0, _Var_GridEXRow.Cells("mah_TbDBedehiKosor").Value)
        _info_TbDBedehiKosor._roz_TbDBedehiKosor = IIf(IsDBNull(_Var_GridEXRow.Cells("roz_TbDBedehiKosor").Value), 0, _Var_GridEXRow.Cells("roz_TbDBedehiKosor").Value)
        _info_TbDBedehiKosor._sal_TbDBedehiKosor = IIf(IsDBNull(_Var_GridEXRow.Cells("sal_TbDBedehiKosor").Value), 0, _Var_GridEXRow.Cells("sal_TbDBedehiKosor").Value)
        _info_TbDBedehiKosor._Sn_Govahi = IIf(IsDBNull(_Var_GridEXRow.Cells("Sn_Govahi").Value), String.Empty, _Var_GridEXRow.Cells("Sn_Govahi").Value)
        _info_TbDBedehiKosor._Type = IIf(IsDBNull(_Var_GridEXRow.Cells("Type").Value), 0, _Var_GridEXRow.Cells("Type").Value)


        ' Each listed field is marked _Yes. ID_TbDBedehiKosor and ID_TbHBedehiKosor are filled
        ' above but get no update flag.
        _info_TbDBedehiKosor._Update_Dt_Register = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_Dt_Sodor_Govahi = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_DtEnd = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_DtStart = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_ID_Log_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_mah_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_roz_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_sal_TbDBedehiKosor = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_Sharhe = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_Sn_Govahi = ClsGlobal._Updated._Yes
        _info_TbDBedehiKosor._Update_Type = ClsGlobal._Updated._Yes

        Return _info_TbDBedehiKosor
    End Function

    ''' <summary>
    ''' Copies the grid row's cells into a ClsTbHokms.InfoTable with the same DBNull fallbacks:
    ''' String.Empty for the dates and SnHokm, and 0 for the rest.
    ''' </summary>
    Public Function _Fill_infoClsTbHokms(ByVal _Var_GridEXRow As Janus.Windows.GridEX.GridEXRow) As ClsTbHokms.InfoTable
        Dim _infoTable As New ClsTbHokms.InfoTable
        ' The register date and user are taken from ClsGlobal rather than from the grid row.
        _infoTable._DtRegister = ClsGlobal._CurrentDate
        _infoTable._DtEjra = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("DtEjra").Value), String.Empty, _Var_GridEXRow.Cells.Item("DtEjra").Value)
        _infoTable._DtSodor = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("DtSodor").Value), String.Empty, _Var_GridEXRow.Cells.Item("DtSodor").Value)
        _infoTable._Goroh = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("Goroh").Value), 0, _Var_GridEXRow.Cells.Item("Goroh").Value)
        _infoTable._For_TypeBedehi = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("For_TypeBedehi").Value), 0, _Var_GridEXRow.Cells.Item("For_TypeBedehi").Value)
        _infoTable._Id_TbHokms = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("Id_TbHokms").Value), 0, _Var_GridEXRow.Cells.Item("Id_TbHokms").Value)
        _infoTable._ID_TbHBedehiKosor = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("ID_TbHBedehiKosor").Value), 0, _Var_GridEXRow.Cells.Item("ID_TbHBedehiKosor").Value)
        _infoTable._Id_TbUser = ClsGlobal._CurrentUser
        _infoTable._Paye = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("Paye").Value), 0, _Var_GridEXRow.Cells.Item("Paye").Value)
        _infoTable._Madrak = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("Madrak").Value), 0, _Var_GridEXRow.Cells.Item("Madrak").Value)
        _infoTable._Reshte_Madrak = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("Reshte_Madrak").Value), 0, _Var_GridEXRow.Cells.Item("Reshte_Madrak").Value)
        _infoTable._SnHokm = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("SnHokm").Value), String.Empty, _Var_GridEXRow.Cells.Item("SnHokm").Value)
        _infoTable._TypeEstekhdam = IIf(IsDBNull(_Var_GridEXRow.Cells.Item("TypeEstekhdam").Value), 0, _Var_GridEXRow.Cells.Item("TypeEstekhdam").Value)

        ' Only these fields are flagged as updated. The ids are filled above without a flag.
        _infoTable._Update_DtRegister = ClsGlobal._Updated._Yes
        _infoTable._Update_DtEjra = ClsGlobal._Updated._Yes
        _infoTable._Update_DtSodor = ClsGlobal._Updated._Yes
        _infoTable._Update_Goroh = ClsGlobal._Updated._Yes
        _infoTable._Update_For_TypeBedehi = ClsGlobal._Updated._Yes
        _infoTable._Update_Paye = ClsGlobal._Updated._Yes
        _infoTable._Update_Madrak = ClsGlobal._Updated._Yes
        _infoTable._Update_Reshte_Madrak = ClsGlobal._Updated._Yes
        _infoTable._Update_SnHokm = ClsGlobal._Updated._Yes
        _infoTable._Update_TypeEstekhdam = ClsGlobal._Updated._Yes

        Return _infoTable
    End Function

    ''' <summary>
    ''' Sets For_TypeBedehi_TbDBedehiKosor to _Last_Hokm in storage for every row of objTable where
    ''' it is DBNull, then reloads the detail for _Var_HBedehiKosor. The reload happens only if at
    ''' least one row was changed.
    ''' </summary>
    Public Sub _Fill_For_TypeBedehi(ByRef objTable As DataTable, ByVal _Var_HBedehiKosor As Long)
        Dim _var_NeedReLoad As Boolean = False
        ' Nothing is written unless the form is in insert or edit state and the detail tab is the
        ' one selected. In every other case the reload flag stays False.
        If _Form_State = ClsGlobal._state._insert Or _Form_State = ClsGlobal._state._Edit Then
            Select Case TbMain.SelectedTab.Name
                Case TbpDetail.Name
                    Dim objrow As DataRow
                    For Each objrow In objTable.Rows
                        ' The in-memory row is not changed here, so the table still shows DBNull
                        ' until _LoadData_Detail runs.
                        If IsDBNull(objrow.Item("For_TypeBedehi_TbDBedehiKosor")) Then
                            _var_NeedReLoad = True
                            ' All four branches of this If build the same info object with
                            ' _Last_Hokm and call _Update. The chosen _Var_TypeBedehiKosor
                            ' therefore does not change what is written.
                            If _Var_TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.GhirRasmi_Nehzat_After_1402 Then

                                Dim _info_TbDBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                                _info_TbDBedehiKosor._ID_TbDBedehiKosor = IIf(IsDBNull(objrow.Item("ID_TbDBedehiKosor")), 0, objrow.Item("ID_TbDBedehiKosor"))
                                _info_TbDBedehiKosor._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                                Dim _ClsTbDBedehiKosorAccess_Update As New ClsTbDBedehiKosorAccess
                                ' The Boolean returned by _Update is not acted on. The reload flag
                                ' is already set whether or not the update succeeds.
                                If _ClsTbDBedehiKosorAccess_Update._Update(_info_TbDBedehiKosor) Then


                                End If


                            ElseIf _Var_TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.Erfaghi_Estesnaii Then
                                Dim _info_TbDBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                                _info_TbDBedehiKosor._ID_TbDBedehiKosor = IIf(IsDBNull(objrow.Item("ID_TbDBedehiKosor")), 0, objrow.Item("ID_TbDBedehiKosor"))
                                _info_TbDBedehiKosor._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                                Dim _ClsTbDBedehiKosorAccess_Update As New ClsTbDBedehiKosorAccess
                                If _ClsTbDBedehiKosorAccess_Update._Update(_info_TbDBedehiKosor) Then


                                End If
                            ElseIf _Var_TypeBedehiKosor = ClsGlobal._TypeBedehiKosor.Erfaghi_Razmande Then
                                Dim _info_TbDBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                                _info_TbDBedehiKosor._ID_TbDBedehiKosor = IIf(IsDBNull(objrow.Item("ID_TbDBedehiKosor")), 0, objrow.Item("ID_TbDBedehiKosor"))
                                _info_TbDBedehiKosor._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                                Dim _ClsTbDBedehiKosorAccess_Update As New ClsTbDBedehiKosorAccess
                                If _ClsTbDBedehiKosorAccess_Update._Update(_info_TbDBedehiKosor) Then


                                End If
                            Else
                                Dim _info_TbDBedehiKosor As New ClsTbDBedehiKosorData.infoTable
                                _info_TbDBedehiKosor._ID_TbDBedehiKosor = IIf(IsDBNull(objrow.Item("ID_TbDBedehiKosor")), 0, objrow.Item("ID_TbDBedehiKosor"))
                                _info_TbDBedehiKosor._For_TypeBedehi_TbDBedehiKosor = ClsGlobal._Selected_Hokm_For_Bedehi._Last_Hokm
                                Dim _ClsTbDBedehiKosorAccess_Update As New ClsTbDBedehiKosorAccess
                                ' In this branch the result of _Update is discarded outright.
                                _ClsTbDBedehiKosorAccess_Update._Update(_info_TbDBedehiKosor)

                            End If
                        End If
                    Next

            End Select
        End If
        ' The reload runs once after the whole loop rather than once per updated row.
        If _var_NeedReLoad Then
            _LoadData_Detail(_Var_HBedehiKosor)
        End If
    End Sub

End Class
