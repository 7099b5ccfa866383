' Fills the order-editing form. _Intialize binds three combo boxes to domain lists, and _LoadData
' looks up the order whose id is held in _Nserial_Hokm, copies its header columns into the
' controls and loads its items into Grdinfo_Hokm. _Intialize needs to run before _LoadData so the
' SelectedValue assignments can match items in the bound lists.
Option Explicit On
Partial Public Class FrmInsertHokmBedehiKosor_All
    Inherits System.Windows.Forms.Form

    Public Sub _LoadData()
        Dim _InfoHokm As ClsTbHokms.InfoTable = New ClsTbHokms.InfoTable
        Dim _InfoItemHokm As ClsTbItemHokm.InfoTable = New ClsTbItemHokm.InfoTable


        _InfoItemHokm._ID_TbHokm = _Nserial_Hokm
        _InfoHokm = New ClsTbHokms.InfoTable ' _Nserial_Hokm جاری می باشد numhokm چون این باید حتما اتفاق بیافتد وگرنه
        _InfoHokm._Id_TbHokms = _Nserial_Hokm
        Dim _TbHokms As ClsTbHokms = New ClsTbHokmsAccess()._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)


        ' An id of -1 means no order; an empty ClsTbHokms table is then used, so the row count
        ' below is zero and the grid gets an empty item table.
        If _Nserial_Hokm <> -1 Then
            _InfoItemHokm._ID_TbHokm = _Nserial_Hokm
            _InfoHokm = New ClsTbHokms.InfoTable
            _InfoHokm._Id_TbHokms = _Nserial_Hokm
            _TbHokms = New ClsTbHokmsAccess()._Search(_InfoHokm, ClsGlobal._TypeDataBase.None, "", Nothing)


            ' The controls are filled only when exactly one row matches; with zero or several rows
            ' they keep their previous contents.
            If _TbHokms.Rows.Count = 1 Then
                ' Each column is checked with IsDBNull first because CInt and CStr throw on
                ' DBNull; nulls become 0, empty text or no selection.
                If IsDBNull(_TbHokms.Rows(0).Item("Goroh")) Then
                    Me.NumTabaghe.Value = 0
                Else
                    Me.NumTabaghe.Value = CInt(_TbHokms.Rows(0).Item("Goroh"))
                End If

                If IsDBNull(_TbHokms.Rows(0).Item("DtSodor")) Then
                    Me.TxtDtSodor.Text = String.Empty
                Else
                    Me.TxtDtSodor.Text = CStr(_TbHokms.Rows(0).Item("DtSodor"))
                End If

                If IsDBNull(_TbHokms.Rows(0).Item("SnHokm")) Then
                    Me.TxtSnHokm.Text = String.Empty
                Else
                    Me.TxtSnHokm.Text = CStr(_TbHokms.Rows(0).Item("SnHokm"))
                End If

                If IsDBNull(_TbHokms.Rows(0).Item("Madrak")) Then
                    ' A null Madrak selects the entry whose Id_Domain is 0, if the list has one.
                    Me.CmbMadrak.SelectedValue = 0
                Else
                    Me.CmbMadrak.SelectedValue = _TbHokms.Rows(0).Item("Madrak")
                End If

                If IsDBNull(_TbHokms.Rows(0).Item("Reshte_Madrak")) Then
                    Me.TxtReshteMadrak.Text = String.Empty
                Else
                    Me.TxtReshteMadrak.Text = CStr(_TbHokms.Rows(0).Item("Reshte_Madrak"))
                End If

                If Not IsDBNull(_TbHokms.Rows(0).Item("Paye")) Then
                    Me.NumPaye.Value = CInt(_TbHokms.Rows(0).Item("Paye"))
                Else
                    Me.NumPaye.Value = 0
                End If

                If Not IsDBNull(_TbHokms.Rows(0).Item("TypeEstekhdam")) Then
                    Me.CmbTypeEstestekhdam.SelectedValue = _TbHokms.Rows(0).Item("TypeEstekhdam")
                Else
                    ' Unlike Madrak, a null employment type clears the selection by index.
                    Me.CmbTypeEstestekhdam.SelectedIndex = -1
                End If

            End If
        Else
            _TbHokms = New ClsTbHokms
        End If

        ' The items are searched through _InfoItemHokm, whose _ID_TbHokm was set to the same order
        ' id.
        If _TbHokms.Rows.Count <> 0 Then


            Grdinfo_Hokm.DataSource = New ClsTbItemHokmAccess()._Search(_InfoItemHokm, ClsGlobal._TypeDataBase.None, "", Nothing)


        Else


            ' With no order row, the grid shows an empty item table rather than stale rows.
            Grdinfo_Hokm.DataSource = New ClsTbItemHokm


        End If

    End Sub
    Public Sub _Intialize()
        ' Each combo displays Name_Domain and holds Id_Domain, the value _LoadData assigns through
        ' SelectedValue.
        CmbMadrak.ValueMember = "Id_Domain"
        CmbMadrak.DisplayMember = "Name_Domain"
        CmbMadrak.DataSource = New ClsDomain(ClsGlobal._Enum._Madrak_View, False)

        CmbTypeEstestekhdam.ValueMember = "Id_Domain"
        CmbTypeEstestekhdam.DisplayMember = "Name_Domain"
        CmbTypeEstestekhdam.DataSource = New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)

        CmbSelected_Hokm_For_Bedehi.ValueMember = "Id_Domain"
        CmbSelected_Hokm_For_Bedehi.DisplayMember = "Name_Domain"
        CmbSelected_Hokm_For_Bedehi.DataSource = New ClsDomain(ClsGlobal._Enum._Selected_Hokm_For_Bedehi, False)
    End Sub

End Class
