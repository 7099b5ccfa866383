Partial Public Class FrmSelectViewAllForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the grid with the forms chosen by _Selection, through ClsPrintAllFormAccess as the
    ''' other lists of forms do: status from _Type_Select_Status, the person in _Nserial (0 for
    ''' all), the year picked in CmbDefaulT_YeaR (0 for all years) and the optional range
    ''' _Dt_StartEjra to _Dt_EndEjra (yyyy/mm/dd) on the date named by _Type_Selected.
    ''' Returns True when at least one form is listed.
    ''' </summary>
    Public Function _loaddata() As Boolean
        _initializ()

        Dim _Info As New ClsPrintAllFormView.InfoTable
        _Info._Selection = _Selection
        _Info._Status = _Type_Select_Status
        _Info._ID_TbPrs = _Nserial
        _Info._Type_Selected = _Type_Selected
        If Not IsNothing(CmbDefaulT_YeaR.SelectedValue) AndAlso Not IsDBNull(CmbDefaulT_YeaR.SelectedValue) Then
            _Info._YearEjra = CLng(CmbDefaulT_YeaR.SelectedValue)
        End If
        If _Dt_StartEjra <> String.Empty Then _Info._Start = CLng(Val(_Dt_StartEjra.Replace(ClsGlobal._Dt_Seplator, "").Replace("/", "")))
        If _Dt_EndEjra <> String.Empty Then _Info._End = CLng(Val(_Dt_EndEjra.Replace(ClsGlobal._Dt_Seplator, "").Replace("/", "")))

        Dim _DataView As New DataView
        _DataView.Table = New ClsPrintAllFormAccess()._SearchView(_Info, Nothing)
        GrdInfo.DataSource = _DataView

        Return _DataView.Count <> 0
    End Function

End Class
