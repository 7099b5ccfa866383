' Sums the FiNew (and sometimes FiOld) amounts of the rows in an item table, choosing which
' CodePardakht values count by a year and month. The date is read either from a date string or
' from a year argument. _Calc_Sum_Jazb and _Calc_Sum_Estesnaii add into the caller's ByRef totals.
' The other three methods feed their sum into another ClsGlobal calculator
' (_Calc_Hadeaghal_Daryafti_Base, _Calc_Hamtarazi or _Calc_FogholAdeJazb). _calc_hamtarazi_Base
' also writes its result back into the table as a new row with code 100.
Imports System.Data.SqlClient
Imports System.Data
Imports misarel.clsMain
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class ClsGlobal
    ''' <summary>
    ''' Adds to the values already in _HoghNew and _HoghOld rather than resetting them, so callers
    ''' must pass starting totals, usually 0. An empty date leaves both unchanged. The date is read
    ''' by position: characters 0-3 give the year and characters 5-6 give the month. For example,
    ''' "1380/12/05" gives year 1380 and month 12, which takes the first, widest code set.
    ''' </summary>
    Public Shared Function _Calc_Sum_Jazb(ByVal _dtEjra As String, ByRef _HoghNew As Long, ByRef _HoghOld As Long, ByVal ObjClsTbItemHokm As ClsTbItemHokm) As Long
        If _dtEjra <> String.Empty Then
            ' Or evaluates both sides, unlike OrElse, so the month substring is parsed even when
            ' the year alone decides. A date shorter than 7 characters therefore throws here.
            ' "1381/01/01" takes the first branch and "1380/11/30" falls to the else branch.
            If CInt(_dtEjra.Substring(0, 4)) > 1380 Or (CInt(_dtEjra.Substring(0, 4)) = 1380 And CInt(_dtEjra.Substring(5, 2)) = 12) Then
                For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                    Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                    ' Code 49 is counted only in this date range. A DBNull FiNew or FiOld adds 0.
                    If Var = 1 OrElse Var = 2 OrElse Var = 13 OrElse Var = 26 OrElse Var = 49 OrElse Var = 50 OrElse Var = 54 Then
                        _HoghNew = _HoghNew + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                        _HoghOld = _HoghOld + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiOld")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiOld"))
                    End If
                Next
            Else
                If _dtEjra <> String.Empty Then
                    Dim _dv As New DataView
                    _dv.Table = ObjClsTbItemHokm
                    ' The view counts the rows whose CodePardakht is 26. Exactly one such row
                    ' widens the summed set to include 26 and 50. No row, or duplicate 26 rows,
                    ' leave only codes 1, 2, 13 and 54.
                    _dv.RowFilter = "CodePardakht=" & 26

                    If _dv.Count = 1 Then
                        For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                            Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                            If Var = 1 OrElse Var = 2 OrElse Var = 13 OrElse Var = 26 OrElse Var = 50 OrElse Var = 54 Then
                                _HoghNew = _HoghNew + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                                _HoghOld = _HoghOld + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiOld")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiOld"))
                            End If
                        Next
                    Else
                        For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                            Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                            If Var = 1 OrElse Var = 2 OrElse Var = 13 OrElse Var = 54 Then
                                _HoghNew = _HoghNew + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                                _HoghOld = _HoghOld + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiOld")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiOld"))
                            End If
                        Next
                    End If
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Ignores any date and adds FiNew and FiOld for codes 1, 49 and 50 into the caller's totals.
    ''' If the table is Nothing, the totals are left as they were.
    ''' </summary>
    Public Shared Function _Calc_Sum_Estesnaii(ByRef _HoghNew As Long, ByRef _HoghOld As Long, ByVal ObjClsTbItemHokm As ClsTbItemHokm) As Long
        If Not IsNothing(ObjClsTbItemHokm) Then
            For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                If Var = 1 OrElse Var = 49 OrElse Var = 50 Then
                    _HoghNew = _HoghNew + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                    _HoghOld = _HoghOld + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiOld")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiOld"))
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Builds a base amount Var_R from the rows and passes it with _Var_Jensiat and _Var_Taahol to
    ''' _Calc_Hadeaghal_Daryafti_Base. The result is then scaled by _Var_Zarib. The table is only
    ''' read, even though it is passed ByRef.
    ''' </summary>
    Public Shared Function _Calc_Base_HadeaGHALdARYAfti(ByRef ObjClsTbItemHokm As ClsTbItemHokm, ByVal _Var_Goroh As Int32, ByVal _sal As Int32, ByVal _mah As Int32, ByVal _Roz As Int32,
                                                        ByVal _Var_Madrak_View As _Madrak_View, ByVal _Var_Maghta As _Maghta, ByVal _Var_Post As _Post, ByVal _Var_RASTEH As _Post,
                                                        ByVal _Var_Taahol As _Taahol, ByVal _Var_Jensiat As _Jensiat, ByVal _Var_Goroh_Tashvighi As Int32, ByVal _Var_DarsadMasoliat As Int32, ByVal _Var_Zarib As Single, ByRef _Var_Sharh As String) As Long
        Dim Var_R As Long = 0
        Dim NewRowInsert As DataRow = ObjClsTbItemHokm.NewRow()
        Dim _Madrak As _Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        ' Below year 1385, both branches sum the stored FiNew of codes 1, 2, 26, 50 and 54. Unlike
        ' _Calc_Sum_Jazb, they leave out code 13.
        If _sal < 1381 Then
            For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                If Var = 1 OrElse Var = 2 OrElse Var = 26 OrElse Var = 50 OrElse Var = 54 Then
                    Var_R = Var_R + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                End If
            Next
        ElseIf _sal < 1385 Then

            For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                If Var = 1 OrElse Var = 2 OrElse Var = 26 OrElse Var = 50 OrElse Var = 54 Then
                    Var_R = Var_R + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                End If
            Next
        Else
            ' From 1385 on, only code 50 keeps its stored FiNew. Codes 1, 2, 26 and 54 are
            ' recomputed from _Var_Goroh minus _Var_Goroh_Tashvighi, so their stored amounts play
            ' no part. Each matching row adds once, so a duplicated code adds its recomputed
            ' amount twice.
            For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                Select Case ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                    Case 1
                        Var_R = Var_R + _Calc_Mabna(_Var_Goroh - _Var_Goroh_Tashvighi, _sal)
                    Case 2
                        Var_R = Var_R + _calc_FogholadeShoghl(_sal, _mah, _Roz, _Madrak, _Var_Maghta, _Var_Goroh - _Var_Goroh_Tashvighi, _Var_Post, _Var_RASTEH, _Var_DarsadMasoliat, _Faraiand.HoghoghOMazaya, _Var_Sharh)
                    Case 26
                        ' The base amount is treated as a percentage of the _Calc_HaghMasoliat
                        ' result. For example, a base of 2,000,000 with a result of 15 adds
                        ' 2,000,000 * 0.01 * 15 = 300,000. The Double sum is rounded when stored
                        ' back into the Long.
                        Var_R = Var_R + _Calc_Mabna(_Var_Goroh - _Var_Goroh_Tashvighi, _sal) * 0.01 _
                                         * _Calc_HaghMasoliat(_sal, _Var_DarsadMasoliat, _Var_Post, _Var_Maghta, _mah, _Roz, "")
                    Case 50
                        Var_R = Var_R + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                    Case 54
                        Var_R = Var_R + _Calc_FogholadeBarjestegi(_Var_Goroh - _Var_Goroh_Tashvighi, _sal)
                End Select
            Next
        End If
        ' The Single coefficient is taken as a Decimal, and the product rounds to the nearest whole
        ' number (ties to even) on return as Long.
        Return _Calc_Hadeaghal_Daryafti_Base(_sal, Var_R, _Var_Jensiat, _Var_Taahol, "", True) * CDec(_Var_Zarib)
        '*****************************************************************************************************************************
    End Function

    ''' <summary>
    ''' Sums the stored FiNew of codes 1, 2, 13, 26, 50 and 54, passes the sum to _Calc_Hamtarazi,
    ''' and appends the result as a row with code 100. An existing code-100 row is not part of the
    ''' sum. Because of this, a second call adds another code-100 row instead of replacing the
    ''' first.
    ''' </summary>
    Public Shared Sub _calc_hamtarazi_Base(ByRef ObjClsTbItemHokm As ClsTbItemHokm, ByVal _Var_Radif As Integer, ByVal _Var_Paye As Integer, ByVal _Var_Goroh As Int32, ByVal _Var_sal As Int32, ByVal _Var_Mah As Int32, ByVal _Var_roz As Int32, ByVal _Var_Madrak_View As _Madrak_View, ByVal _Var_Maghta As _Maghta, Optional ByVal _Var_Zarib As Single = 1)
        Dim Var_R As Long = 0
        Dim NewRowInsert As DataRow = ObjClsTbItemHokm.NewRow()
        Dim _Madrak As _Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        Var_R = 0
        For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
            Select Case ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                Case 1, 2, 13, 26, 50, 54
                    Var_R = Var_R + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
            End Select
        Next
        '*****************************************************************************************************************************
        NewRowInsert = ObjClsTbItemHokm.NewRow()
        ' The code and amount are assigned as strings, and the DataRow converts them to the column
        ' types. The check below reads the amount back and compares it with 0, so a zero result
        ' adds no row.
        NewRowInsert("CodePardakht") = CStr(100)
        NewRowInsert("FiNew") = CStr(_Calc_Hamtarazi(_Var_sal, _Var_Radif, _Var_Paye, _Var_Goroh, _Var_Mah, _Var_roz, _Madrak, _Var_Maghta, Var_R))
        If NewRowInsert("FiNew") <> 0 Then
            ObjClsTbItemHokm.Rows.Add(NewRowInsert)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same date rules and code selection as _Calc_Sum_Jazb, but only for FiNew. An empty
    ''' date gives 0. Otherwise the year and month passed on come from splitting _DtEjra at "/", so
    ''' the date must contain at least one slash.
    ''' </summary>
    Public Shared Function _calc_Hoghogh_FogholadeJazb_Base(ByVal _DtEjra As String, ByVal ObjClsTbItemHokm As DataTable, ByVal _Var_Goroh As Int32, _Var_Madrak_View As ClsGlobal._Madrak_View, _Var_Maghta As _Maghta, ByVal _Var_Post As _Post) As Long
        ' Var_R starts at 0 on every call, so, unlike _Calc_Sum_Jazb, earlier totals never carry
        ' over. Code selection reads the year and month at fixed positions, while the returned
        ' value splits the date on "/". Only a date such as "1384/07/01" satisfies both.
        Dim Var_R As Long = 0
        Dim NewRowInsert As DataRow = ObjClsTbItemHokm.NewRow
        Dim _Madrak As _Madrak = _Set_ValueMAdrak(_Var_Madrak_View)
        If _DtEjra <> String.Empty Then
            ' Uses the same Or on both sides as _Calc_Sum_Jazb, so here too a date shorter than 7
            ' characters throws even when the year is above 1380.
            If CInt(_DtEjra.Substring(0, 4)) > 1380 Or (CInt(_DtEjra.Substring(0, 4)) = 1380 And CInt(_DtEjra.Substring(5, 2)) = 12) Then
                For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                    Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                    If Var = 1 OrElse Var = 2 OrElse Var = 13 OrElse Var = 26 OrElse Var = 49 OrElse Var = 50 OrElse Var = 54 Then
                        Var_R = Var_R + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                    End If
                Next
            Else
                If _DtEjra <> String.Empty Then
                    Dim _dv As New DataView
                    _dv.Table = ObjClsTbItemHokm
                    ' The rule is the same as in _Calc_Sum_Jazb: exactly one code-26 row adds
                    ' codes 26 and 50 to the sum, while none or duplicates keep only codes 1, 2,
                    ' 13 and 54.
                    _dv.RowFilter = "CodePardakht=" & 26
                    If _dv.Count = 1 Then
                        For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                            Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                            If Var = 1 OrElse Var = 2 OrElse Var = 13 OrElse Var = 26 OrElse Var = 50 OrElse Var = 54 Then
                                Var_R = Var_R + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                            End If
                        Next
                    Else
                        For _ROw As Integer = 0 To ObjClsTbItemHokm.Rows.Count - 1
                            Dim Var As Object = ObjClsTbItemHokm.Rows(_ROw)("CodePardakht")
                            If Var = 1 OrElse Var = 2 OrElse Var = 13 OrElse Var = 54 Then
                                Var_R = Var_R + IIf(IsDBNull(ObjClsTbItemHokm.Rows(_ROw)("FiNew")), 0, ObjClsTbItemHokm.Rows(_ROw)("FiNew"))
                            End If
                        Next
                    End If
                End If
            End If
        End If
        '*****************************************************************************************************************************
        Return If(_DtEjra = String.Empty, 0, _Calc_FogholAdeJazb(_DtEjra.Split("/"c)(0), _Var_Goroh, Var_R, _Madrak, _Var_Maghta, _DtEjra.Split("/"c)(1), _Var_Post, ""))
    End Function

End Class
