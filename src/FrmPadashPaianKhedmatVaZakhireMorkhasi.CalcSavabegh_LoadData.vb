' Loads a form's service-record and ruling-item grids from the database and builds a summary of
' service time. _LoadData_Savabegh binds the service-record rows for a header serial to
' GrdInfo_Savabegh and then calls _CalcSavabegh. _CalcSavabegh totals days, months and years over
' the grid rows into four summary rows and binds them to GrdInfoCalcSavabegh. _LoadData_Hokm binds
' GrdInfo_Hokm the same way and then runs the two calculation methods. Both loaders share a retry
' pattern that calls BtnReload_Click and reloads while the result is empty, capped by form-level
' counters.
Imports Janus.Windows.GridEX
Imports misarel.ClsGlobal

Partial Public Class FrmPadashPaianKhedmatVaZakhireMorkhasi
    Inherits System.Windows.Forms.Form

#Region " Const "
#End Region

#Region " Sub - Function "

    ''' <summary>
    ''' Builds a new table on every call, so the summary grid always reflects the current contents
    ''' of GrdInfo_Savabegh rather than adding to earlier totals.
    ''' </summary>
    Public Sub _CalcSavabegh(Optional ByVal _Reset As Boolean = False)
        Dim _Table As New DataTable("CalcSavabegh")
        ' The columns are added by name only, so DataTable gives them the String type, and the
        ' later += steps on these cells rely on late-bound conversion.
        _Table.Columns.Add(_Name)
        _Table.Columns.Add(_Day)
        _Table.Columns.Add(_Month)
        _Table.Columns.Add(_Year)
        _Table.Columns.Add(_Type_Calc_PadashPaianKhedmat)


        ' The All row sums every grid row, whatever its flags.
        Dim _Var_All As DataRow
        _Var_All = _Table.NewRow
        _Var_All(_Type_Calc_PadashPaianKhedmat) = CInt(ClsGlobal._Type_Calc_PadashPaianKhedmat._All)
        _Var_All(_Name) = GetString_Type_Calc_PadashPaianKhedmat(ClsGlobal._Type_Calc_PadashPaianKhedmat._All)
        ' Each total starts at zero so the loop below can accumulate into it.
        _Var_All(_Day) = 0
        _Var_All(_Month) = 0
        _Var_All(_Year) = 0


        Dim _Var_Ghanon As DataRow = _Table.NewRow
        _Var_Ghanon(_Type_Calc_PadashPaianKhedmat) = CInt(ClsGlobal._Type_Calc_PadashPaianKhedmat._Ghanon)
        _Var_Ghanon(_Name) = GetString_Type_Calc_PadashPaianKhedmat(ClsGlobal._Type_Calc_PadashPaianKhedmat._Ghanon)
        _Var_Ghanon(_Day) = 0
        _Var_Ghanon(_Month) = 0
        _Var_Ghanon(_Year) = 0

        Dim _Var_By_Select As DataRow = _Table.NewRow
        _Var_By_Select(_Type_Calc_PadashPaianKhedmat) = CInt(ClsGlobal._Type_Calc_PadashPaianKhedmat._By_Select_Options)
        _Var_By_Select(_Name) = GetString_Type_Calc_PadashPaianKhedmat(ClsGlobal._Type_Calc_PadashPaianKhedmat._By_Select_Options)
        _Var_By_Select(_Day) = 0
        _Var_By_Select(_Month) = 0
        _Var_By_Select(_Year) = 0

        Dim _Var_By_Select_User As DataRow = _Table.NewRow
        _Var_By_Select_User(_Type_Calc_PadashPaianKhedmat) = CInt(ClsGlobal._Type_Calc_PadashPaianKhedmat._By_Select_User)
        _Var_By_Select_User(_Name) = GetString_Type_Calc_PadashPaianKhedmat(ClsGlobal._Type_Calc_PadashPaianKhedmat._By_Select_User)
        _Var_By_Select_User(_Day) = 0
        _Var_By_Select_User(_Month) = 0
        _Var_By_Select_User(_Year) = 0

        ' A row adds to All and to each summary row whose flag cell is true, so one row can count
        ' in several totals. For example, rows of 10 and 25 days with only the second flagged in
        ' Col_Ghanon give 35 days for All and 25 for Ghanon.
        For Each _Value As Janus.Windows.GridEX.GridEXRow In GrdInfo_Savabegh.GetRows
            ' The nested checks give the same result as the month and year lines: the cell value,
            ' or 0 when it is DBNull.
            _Var_All(_Day) += IIf(IsDBNull(IIf(IsDBNull(_Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value)), 0, IIf(IsDBNull(_Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value))
            _Var_All(_Month) += IIf(IsDBNull(_Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value)
            _Var_All(_Year) += IIf(IsDBNull(_Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value)
            ' A DBNull flag counts as unchecked, so the row is left out of this total.
            If IIf(IsDBNull(_Value.Cells("Col_Options").Value), False, _Value.Cells("Col_Options").Value) Then
                _Var_By_Select(_Day) += IIf(IsDBNull(_Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value)
                _Var_By_Select(_Month) += IIf(IsDBNull(_Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value)
                _Var_By_Select(_Year) += IIf(IsDBNull(_Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value)
            End If
            If IIf(IsDBNull(_Value.Cells("Col_Ghanon").Value), False, _Value.Cells("Col_Ghanon").Value) Then
                _Var_Ghanon(_Day) += IIf(IsDBNull(_Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value)
                _Var_Ghanon(_Month) += IIf(IsDBNull(_Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value)
                _Var_Ghanon(_Year) += IIf(IsDBNull(_Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value)
            End If
            'Var_By_Select_User
            If IIf(IsDBNull(_Value.Cells("CalcByUser_TbSavabeghForCalcPadashPaianKhedmat").Value), False, _Value.Cells("CalcByUser_TbSavabeghForCalcPadashPaianKhedmat").Value) Then
                ' Rows with the CalcByUser flag set feed the user-selection total.
                _Var_By_Select_User(_Day) += IIf(IsDBNull(_Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Days_TbSavabeghForCalcPadashPaianKhedmat").Value)
                _Var_By_Select_User(_Month) += IIf(IsDBNull(_Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Month_TbSavabeghForCalcPadashPaianKhedmat").Value)
                _Var_By_Select_User(_Year) += IIf(IsDBNull(_Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value), 0, _Value.Cells("Years_TbSavabeghForCalcPadashPaianKhedmat").Value)
            End If
        Next

        ' Sum_Sanavat is called once per summary row, after the loop, so it receives the final
        ' year, month and day sums.
        Sum_Sanavat(_Var_All(_Year), _Var_All(_Month), _Var_All(_Day), 1)
        Sum_Sanavat(_Var_Ghanon(_Year), _Var_Ghanon(_Month), _Var_Ghanon(_Day), 1)
        Sum_Sanavat(_Var_By_Select(_Year), _Var_By_Select(_Month), _Var_By_Select(_Day), 1)
        Sum_Sanavat(_Var_By_Select_User(_Year), _Var_By_Select_User(_Month), _Var_By_Select_User(_Day), 1)

        ' The order of the added rows sets the display order: All, Ghanon, By_Select_Options,
        ' By_Select_User.
        _Table.Rows.Add(_Var_All)
        _Table.Rows.Add(_Var_Ghanon)
        _Table.Rows.Add(_Var_By_Select)
        _Table.Rows.Add(_Var_By_Select_User)
        GrdInfoCalcSavabegh.DataSource = _Table
    End Sub

    ''' <summary>
    ''' The optional reset flag is only passed on to _CalcSavabegh.
    ''' </summary>
    Public Sub _LoadData_Savabegh(ByVal _Var_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long, Optional ByVal _Reset As Boolean = False)
        Dim _Info As New ClsTbSavabeghForCalcPadashPaianKhedmatView.InfoTable
        _Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Var_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi


        Dim _Class As New ClsTbSavabeghForCalcPadashPaianKhedmatAccess
        ' The only search criterion is the header serial.
        Dim _Table As ClsTbSavabeghForCalcPadashPaianKhedmatView = _Class._Search_View(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
        GrdInfo_Savabegh.DataSource = _Table
        ' When the table is empty, the form is in edit or insert state and the counter is below 3,
        ' it reloads and retries. With the counter at 0, three empty results raise it to 3 and
        ' stop the retries. This method never resets the counter, so later calls on the same form
        ' do not retry again.
        If _Table.Rows.Count = 0 And _max_Try_Load_Savabegh < 3 And (Me._Form_State = ClsGlobal._state._Edit Or Me._Form_State = ClsGlobal._state._insert) Then
            _max_Try_Load_Savabegh += 1
            Me.BtnReload_Click(Nothing, Nothing)
            ' The recursive call drops _Reset, so the inner call summarises with False. After it
            ' returns, this level also calls _CalcSavabegh, so the summary is rebuilt once per
            ' level.
            Me._LoadData_Savabegh(_Var_Nserial_TbHPadashPaianKhedmatVaZakhireMorkhasi)
        End If
        Me._CalcSavabegh(_Reset)
    End Sub

    ''' <summary>
    ''' _Var_Serial_TbPrs is used only when passing it on to the retry call.
    ''' </summary>
    Public Sub _LoadData_Hokm(ByVal _Var_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi As Long, ByVal _Var_Serial_TbPrs As Long)
        Dim _Info As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView.InfoTable
        _Info._ID_TbHPadashPaianKhedmatVaZakhireMorkhasi = _Var_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi


        Dim _Class As New ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiAccess
        Dim _Table As ClsTbItemHokmPadashPaianKhedmatVaZakhireMorkhasiView = _Class._Search_View(_Info, Nothing, ClsGlobal._TypeDataBase.None, "")
        GrdInfo_Hokm.DataSource = _Table
        ' Uses the same retry rule as the service records, with its own counter.
        If _Table.Rows.Count = 0 And _max_Try_Load_Hokm < 3 And (Me._Form_State = ClsGlobal._state._Edit Or Me._Form_State = ClsGlobal._state._insert) Then
            _max_Try_Load_Hokm += 1
            Me.BtnReload_Click(Nothing, Nothing)
            Me._LoadData_Hokm(_Var_Serial_TbHPadashPaianKhedmatVaZakhireMorkhasi, _Var_Serial_TbPrs)
        End If
        ' Both calculations run after the grid is bound, and they run again at each level of retry
        ' recursion.
        _CalcPadashPaianKhedmat(False)
        _CalcZakhireMorkhasi(False)

        GrdInfo_Hokm.AutoSizeColumns()
    End Sub

#End Region

End Class
