''' <summary>
''' Lets the user pick a record from an upper grid filtered by person, date range and a list of
''' serials, while a lower grid shows the items of whichever record is current. The caller sets the
''' public fields and calls _LoadData, because the Load handler does nothing. Moving the selection
''' in the upper grid reloads the lower grid through _LoadData_SelectedHokmItem. How OK closes
''' depends on _ShowCheck and _State: it may need checked rows, a filled cell in the current row, or
''' only a current record row.
''' </summary>
Public Class FrmSelectHokmByItem
    ''' <summary>
    ''' Chooses which acceptance rule BtnOk_Click applies when _ShowCheck is True.
    ''' </summary>
    Public _State As ClsGlobal._StateHokm = ClsGlobal._StateHokm._Pish
    ''' <summary>
    ''' When False, OK accepts the current record row instead of checked rows, and clears that row's
    ''' check mark before closing.
    ''' </summary>
    Public _ShowCheck As Boolean = True
    Public _nserial_Prs As Long = 0
    Public _Lst_Serial_Hokm As New List(Of Long)
    Public _DtEnd As String = String.Empty
    Public _DtStart As String = String.Empty
    ''' <summary>
    ''' Returns False and shows a message when no row in the upper grid is checked, so BtnOk_Click
    ''' keeps the form open.
    ''' </summary>
    Public Function _Validation() As Boolean
        Dim Bln As Boolean = True
        Dim _Rows = GrdInfoHokm.GetCheckedRows
        If _Rows.Length = 0 Then
            Bln = False
            MsgBox("یک ردیف را انتخاب نمایید", MsgBoxStyle.Information, "عدم انتخاب")
        End If
        Return Bln
    End Function
    Public Sub _LoadData_SelectedHokmItem()
        If Not IsNothing(GrdInfoHokm.CurrentRow) Then
            Dim Info As New ClsTbItemHokm.InfoTable

            ' A row key of -1 makes the next step bind an empty item table instead of running a
            ' search.
            Info._ID_TbHokm = IIf(IsNothing(GrdInfoHokm.CurrentRow), -1, GrdInfoHokm.CurrentRow.Cells("Id_TbHokms").Value)

            If Info._ID_TbHokm = -1 Then
                GrdInfoHokmItem.DataSource = New ClsTbItemHokm
            Else
                ' Searches only by record key, so the lower grid lists just the items of the
                ' current record.
                GrdInfoHokmItem.DataSource = New ClsTbItemHokmAccess()._Search(Info, ClsGlobal._TypeDataBase.None, "", Nothing)
            End If
        End If
    End Sub
    Public Sub _LoadData()
        Dim Info As New ClsTbHokmsFormFiveOneView.InfoTable
        Info._DtStart = _DtStart
        Info._DtEnd = _DtEnd
        Info._Id_TbPrs = _nserial_Prs
        ' The search always asks for the _New state, whatever the _State field holds.
        Info._State = ClsGlobal._StateHokm._New

        ' _Lst_Serial_Hokm is passed to the search together with the person and date filters.
        GrdInfoHokm.DataSource = New ClsTbHokmsAccess()._Search_ClsTbHokmsFormFiveOneView(Info, _Lst_Serial_Hokm, False)
    End Sub

    Private Sub FrmSelectHokmByItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        If _ShowCheck Then
            ' In _Pish mode, OK closes the form only when the current row has an ID_TbHBedehiKosor
            ' value; otherwise the click does nothing and shows no message.
            If _State = ClsGlobal._StateHokm._Pish Then
                If Not IsDBNull(GrdInfoHokm.CurrentRow) And Not IsNothing(GrdInfoHokm.CurrentRow) Then
                    If Not IsDBNull(GrdInfoHokm.CurrentRow.Cells("ID_TbHBedehiKosor").Value) And Not IsNothing(GrdInfoHokm.CurrentRow.Cells("ID_TbHBedehiKosor").Value) Then
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If
            ElseIf _State = ClsGlobal._StateHokm._New Or _State = ClsGlobal._StateHokm._None Then
                If _Validation() Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            End If
        Else
            If Not IsNothing(GrdInfoHokm.CurrentRow) And Not IsDBNull(GrdInfoHokm.CurrentRow) Then
                ' Group and other non-record rows are ignored, so only a real record closes the
                ' dialog.
                If GrdInfoHokm.CurrentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                    GrdInfoHokm.CurrentRow.CheckState = Janus.Windows.GridEX.RowCheckState.Unchecked
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If

            End If

        End If

    End Sub

    Private Sub GrdInfoHokm_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrdInfoHokm.SelectionChanged
        If Not IsNothing(GrdInfoHokm.CurrentRow) And Not IsDBNull(GrdInfoHokm.CurrentRow) Then
            ' Items reload only when the new current row carries a record key.
            If Not IsNothing(GrdInfoHokm.CurrentRow.Cells("Id_TbHokms").Value) And Not IsDBNull(GrdInfoHokm.CurrentRow.Cells("Id_TbHokms").Value) Then
                _LoadData_SelectedHokmItem()
            End If
        End If

    End Sub

End Class
