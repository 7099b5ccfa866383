' Computes individual pay items for a ruling and stores each as a row in the table bound to
' GrdinfoHokm, keyed by a CodePardakht value (86, 88, 2, 4 and 90). Each calc method filters a
' DataView on its code, then updates FiNew and ScoreNew on the single matching row, or appends a
' new row when there is none and the amount is nonzero; with two or more matches nothing is
' written. Scores and amounts come from ClsGlobal helpers, the amount usually being a score times
' Calc_Zarib for the date in TxtEjraHokm. Every calc method ends with _Calc_Bedehi, so totals are
' recomputed after each item changes. _Color_Fill separately highlights the inputs relevant to the
' law type held in _Var_TypeGhanon.
Imports Janus.Windows.GridEX
Imports System.Data.SqlServerCe
Imports System.Data
Imports System.Windows.Forms

Partial Public Class FrmBedhiOKosorStage
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The grid is always highlighted; the other inputs are highlighted only when
    ''' ClsGlobal._BedehiKosor_Simple is set, with the set chosen by law type.
    ''' </summary>
    Function _Color_Fill() As Boolean
        GrdInfo.BackColor = Color.LightYellow
        If ClsGlobal._BedehiKosor_Simple Then
            TxtSnHokm.BackColor = Color.LightYellow
            TxtSodorHokm.BackColor = Color.LightYellow
            TxtEjraHokm.BackColor = Color.LightYellow
            CmbMadrak.BackColor = Color.LightYellow
            GrdinfoHokm.BackColor = Color.LightYellow
            NumGoroh.BackColor = Color.LightYellow
            Select Case _Var_TypeGhanon
                Case ClsGlobal._TypeGhanon.Before70
                    numPaye.BackColor = Color.LightYellow
                Case ClsGlobal._TypeGhanon.Hamahang
                    CmbMaghta.BackColor = Color.LightYellow
                    CmbRasteh.BackColor = Color.LightYellow
                    CmbReshtehShoghli.BackColor = Color.LightYellow
                    ' The first four characters of TxtEjraHokm are read as the year, so the text
                    ' must hold at least four numeric characters or Substring/CDbl throws. Year
                    ' 1383 highlights CmbRotbe, 1381 highlights CmbTaahol, and 1382 highlights
                    ' neither.
                    If CDbl(TxtEjraHokm.Text.Substring(0, 4)) > 1382 Then
                        CmbRotbe.BackColor = Color.LightYellow
                    End If
                    If CDbl(TxtEjraHokm.Text.Substring(0, 4)) = 1381 Then
                        CmbTaahol.BackColor = Color.LightYellow
                    End If
                Case ClsGlobal._TypeGhanon.Khadamat
                    CmbMaghta.BackColor = Color.LightYellow
                    CmbRasteh.BackColor = Color.LightYellow
                    CmbReshtehShoghli.BackColor = Color.LightYellow
                    CmbRotbe.BackColor = Color.LightYellow
                    TxtPost.BackColor = Color.LightYellow
            End Select
        End If
    End Function

    ''' <summary>
    ''' Fills pay item 86 from the job score and the date coefficient.
    ''' </summary>
    Sub _calc_HaghShoghl()
        Dim _Fi As Long = 0
        Dim _Score As Double = 0

        Dim _Row As DataRow
        Dim _View As New DataView
        _View.Table = GrdinfoHokm.DataSource
        _View.RowFilter = "CodePardakht=" & 86

        '======================================================================================
        If Not IsNothing(CmbRasteh.SelectedValue) AndAlso Not IsDBNull(CmbRasteh.SelectedValue) And Not IsNothing(CmbRasteh.SelectedValue) Then
            ' The Farhangi category passes False as the eighth argument to Calc_Emtiaz_Shoghl.
            ' Every other category, and an empty or DBNull selection, passes True.
            Select Case CmbRasteh.SelectedValue
                Case ClsGlobal._Rasteh.Farhangi
                    ' The amount is the score times Calc_Zarib. The score function runs twice with
                    ' the same arguments, once for _Fi and once for _Score, and the product is
                    ' narrowed to Long.
                    _Fi = ClsGlobal.Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtEjraHokm.Text, CmbMaghta.SelectedValue, False, 0, 0, Nothing, False) * ClsGlobal.Calc_Zarib(TxtEjraHokm.Text, 0)
                    _Score = ClsGlobal.Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtEjraHokm.Text, CmbMaghta.SelectedValue, False, 0, 0, Nothing, False)
                Case Else
                    _Fi = ClsGlobal.Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtEjraHokm.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False) * ClsGlobal.Calc_Zarib(TxtEjraHokm.Text, 0)
                    _Score = ClsGlobal.Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtEjraHokm.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False)
            End Select
        Else
            _Fi = ClsGlobal.Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtEjraHokm.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False) * ClsGlobal.Calc_Zarib(TxtEjraHokm.Text, 0)
            _Score = ClsGlobal.Calc_Emtiaz_Shoghl(NumGoroh.Value, CmbRotbe.SelectedValue, CmbRotbeHerfei.SelectedValue, CmbRasteh.SelectedValue, NumRotbe.Value, TxtEjraHokm.Text, CmbMaghta.SelectedValue, True, 0, 0, Nothing, False)
        End If

        '==========================================
        If _View.Count = 1 Then
            ' Editing the single filtered row writes straight into the bound table, so the grid
            ' sees the change.
            _View.Item(0)("FiNew") = _Fi
            _View.Item(0)("ScoreNew") = _Score
        ElseIf _View.Count = 0 Then
            ' When the grid has no source yet, a fresh ClsTbItemHokm is used and is bound to the
            ' grid only if a row is actually added.
            Dim _TableTemp As ClsTbItemHokm
            '----------------------------
            _TableTemp = New ClsTbItemHokm
            If Not IsNothing(GrdinfoHokm.DataSource) Then
                _TableTemp = GrdinfoHokm.DataSource
            End If
            _Row = _TableTemp.NewRow
            '----------------------------
            _Row("FiNew") = _Fi
            _Row("ScoreNew") = _Score
            _Row("CodePardakht") = 86
            ' A zero amount adds no row, so a zero item leaves no trace in the table.
            If _Row("FiNew") <> 0 Then
                _TableTemp.Rows.Add(_Row)
                GrdinfoHokm.DataSource = _TableTemp
            End If

        End If
        _Calc_Bedehi()
    End Sub
    ''' <summary>
    ''' Fills pay item 88, where the score is education points plus skill points for the document
    ''' chosen in CmbMadrak.
    ''' </summary>
    Sub _calc_HaghShaghel()
        Dim _Fi As Integer = 0
        Dim _Score As Double = 0

        Dim _Row As DataRow
        Dim _View As New DataView
        _View.Table = GrdinfoHokm.DataSource
        _View.RowFilter = "CodePardakht=" & 88
        '-----------------------------
        _Score = ClsGlobal.Calc_Emtiaz_Tahsilat(CmbMadrak.SelectedValue) + ClsGlobal.Calc_Emtiaz_Maharat(CmbMadrak.SelectedValue)
        ' _Fi is an Integer here, so the product is rounded to Integer and throws
        ' OverflowException outside that range. For example, a score of 50 with a coefficient of
        ' 1000 gives 50000.
        _Fi = _Score * ClsGlobal.Calc_Zarib(TxtEjraHokm.Text, 0)
        '==========================================
        If _View.Count = 1 Then
            _View.Item(0)("FiNew") = _Fi
            _View.Item(0)("ScoreNew") = _Score
        ElseIf _View.Count = 0 Then
            '----------------------------
            _Row = GrdinfoHokm.DataSource.NewRow
            '----------------------------
            _Row("FiNew") = _Fi
            _Row("ScoreNew") = _Score
            _Row("CodePardakht") = 88
            If _Row("FiNew") <> 0 Then
                ' Unlike item 86, this path needs GrdinfoHokm.DataSource to already be a table,
                ' since NewRow and Rows.Add are called on it directly.
                GrdinfoHokm.DataSource.Rows.Add(_Row)
            End If


        End If
        _Calc_Bedehi()
    End Sub

    ''' <summary>
    ''' Fills pay item 2, where the amount comes directly from ClsGlobal._calc_FogholadeShoghl and
    ''' the score is derived from it.
    ''' </summary>
    Sub _Calc_FogholAdeShoghl()
        Dim _Fi As Long = 0
        Dim _Score As Double = 0
        Dim _Row As DataRow
        Dim _View As New DataView
        _View.Table = GrdinfoHokm.DataSource

        ' The date is cut at fixed positions (year 0–3, month 5–6, day 8–9), so "1385/07/01" gives
        ' 1385, 7 and 1. Any other layout fails the implicit string-to-number conversion.
        Dim _YearHokm As Long = TxtEjraHokm.Text.Substring(0, 4)
        Dim _MonthHokm As Integer = TxtEjraHokm.Text.Substring(5, 2)
        Dim _DayHokm As Integer = TxtEjraHokm.Text.Substring(8, 2)
        Dim _CodeMadrak As Integer = CmbMadrak.SelectedValue
        Dim _CodeMaghta As Integer = CmbMaghta.SelectedValue
        Dim _Goroh As Integer = NumGoroh.Value
        ' Post index and field code are passed as 0 and the process code as 4; _Sharh receives the
        ' helper's text through ByRef only if the helper declares it so.
        Dim _ShakhesPost As Integer = 0
        Dim _CodeRasteh As Integer = CmbRasteh.SelectedValue
        Dim _CodeReshte As Integer = 0
        Dim _CodeFaraiand As Integer = 4
        Dim _Zarib As Integer
        Dim _Sharh As String = ""
        '--------------------
        _Fi = ClsGlobal._calc_FogholadeShoghl(_YearHokm, _MonthHokm, _DayHokm, _CodeMadrak, _CodeMaghta, _Goroh, _ShakhesPost, _CodeRasteh, _CodeReshte, _CodeFaraiand, _Sharh)

        _View.RowFilter = "CodePardakht=" & 2
        ' The score is worked back from the amount. With _Fi 240000 and a coefficient of 1200 it
        ' is 200, and a zero amount or a zero coefficient leaves it at 0.
        If _Fi <> 0 Then
            _Zarib = ClsGlobal.Calc_Zarib(TxtEjraHokm.Text, 0)
            If _Zarib <> 0 Then
                _Score = _Fi / _Zarib
            End If
        End If

        '==========================================
        If _View.Count = 1 Then
            _View.Item(0)("FiNew") = _Fi
            _View.Item(0)("ScoreNew") = _Score
        ElseIf _View.Count = 0 Then
            '----------------------------
            _Row = GrdinfoHokm.DataSource.NewRow
            '----------------------------
            _Row("FiNew") = _Fi
            _Row("ScoreNew") = _Score
            _Row("CodePardakht") = 2
            If _Row("FiNew") <> 0 Then
                GrdinfoHokm.DataSource.Rows.Add(_Row)
            End If

        End If
        _Calc_Bedehi()
    End Sub
    ''' <summary>
    ''' Fills pay item 4 with a fixed 120 points.
    ''' </summary>
    Sub _Calc_FogholadeSakhtiKar()
        Dim _Fi As Long = 0
        Dim _Score As Double = 0
        Dim _Row As DataRow
        Dim _View As New DataView
        _View.Table = GrdinfoHokm.DataSource

        _View.RowFilter = "CodePardakht=" & 4
        '================================================================
        _Fi = ClsGlobal.Calc_Zarib(TxtEjraHokm.Text, 0) * 120
        _Score = 120

        '==========================================
        If _View.Count = 1 Then
            _View.Item(0)("FiNew") = _Fi
            _View.Item(0)("ScoreNew") = _Score
        ElseIf _View.Count = 0 Then
            '----------------------------
            _Row = GrdinfoHokm.DataSource.NewRow
            '----------------------------
            _Row("FiNew") = _Fi
            _Row("ScoreNew") = _Score
            _Row("CodePardakht") = 4
            If _Row("FiNew") <> 0 Then
                GrdinfoHokm.DataSource.Rows.Add(_Row)
            End If

        End If
        _Calc_Bedehi()
    End Sub

    ''' <summary>
    ''' Fills pay item 90 with an amount that depends only on the document in CmbMadrak; the score
    ''' is always stored as 0.
    ''' </summary>
    Sub _Calc_TafavotTatbigh()
        Dim _Fi As Long = 0

        Dim _Row As DataRow
        Dim _View As New DataView
        _View.Table = GrdinfoHokm.DataSource

        _View.RowFilter = "CodePardakht=" & 90
        '=======================================================
        _Fi = ClsGlobal.Calc_TafavotTatbigh(CmbMadrak.SelectedValue)

        '==========================================
        If _View.Count = 1 Then
            _View.Item(0)("FiNew") = _Fi
            _View.Item(0)("ScoreNew") = 0
        ElseIf _View.Count = 0 Then
            '----------------------------
            _Row = GrdinfoHokm.DataSource.NewRow
            '----------------------------
            _Row("FiNew") = _Fi
            _Row("ScoreNew") = 0
            _Row("CodePardakht") = 90
            ' A zero difference adds no row, but an existing row is still overwritten with the new
            ' value, even when that value is 0.
            If _Row("FiNew") <> 0 Then
                GrdinfoHokm.DataSource.Rows.Add(_Row)
            End If

        End If
        ' Recomputes the debt totals from the updated item rows.
        _Calc_Bedehi()
    End Sub
End Class
