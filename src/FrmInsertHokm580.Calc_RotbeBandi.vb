' Builds the list of candidate FogholadeRotbeBandi amounts for one row and also rewrites several
' totals inside that row. _Calc_RotbeBandi first sorts the row into one case by its Type, Shoghl
' and Shoghl_Hokm values, and by its Course when a computation is possible. It then fills a
' ValueTable with rows made of Msg, Value, Darsad, TypeError and sometimes FullTime. Every add
' goes through the same check: a candidate whose Value already appears in the table is dropped.
' The shared _Form580_* settings choose the rounding and which candidates are offered. Unless
' _All_Row is set, the list is cut down at the end.
Imports misarel.ClsGlobal
Imports misarel.ClsHokm

Partial Public Class FrmInsertHokm580
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns a table of candidate amounts with their notes. As side effects it writes MSum_Hokm,
    ''' MSum, Score and Score_FogholadeRotbeBandi into _Var_Row, so the caller sees those columns
    ''' changed. When _Var_Row is Nothing, the result is one zero row.
    ''' </summary>
    Public Shared Function _Calc_RotbeBandi(_All_Row As Boolean, _Var_Row As DataRow) As DataTable

        ' Holds every candidate row. The code reads and writes the columns Msg, Value, Darsad,
        ' TypeError and FullTime on it.
        Dim _Table As New ValueTable
        ' One view is reused for every duplicate check. Each check points it at _Table and filters
        ' on a single Value, so a non-zero Count means that amount is already listed.
        Dim _dv As New DataView()
        Dim _DataRow As DataRow = _Table.NewRow()

        Try

            If Not IsNothing(_Var_Row) Then

                ' Every computation runs only when Dtstart, or the fallback string used when
                ' Dtstart is null, is exactly 10 characters long. Later code takes the year from
                ' characters 0-3, the month from 5-6 and the day from 8-9. Any other length goes
                ' to the note built near the end of this If.
                If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Length = 10 Then

                    ' _Tmp_Emtiaz comes from the form's Rank and _Tmp_Rank from the Hokm's
                    ' Rank_Hokm, both at the row's Dtstart. Only _Tmp_Emtiaz drives the non-Edari
                    ' candidates further down.
                    Dim _Tmp_Emtiaz As Double = Calc_Emtiaz_RotbeBandi(IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")))
                    Dim _Tmp_Rank As Double = Calc_Emtiaz_RotbeBandi(IIf(IsDBNull(_Var_Row("Rank_Hokm")), 0, _Var_Row("Rank_Hokm")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")))
                    _Var_Row("MSum_Hokm") = CDbl(IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")))
                    _Var_Row("MSum_Hokm") += CDbl(IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")))
                    _Var_Row("MSum_Hokm") += CDbl(IIf(IsDBNull(_Var_Row("FogholadeShoghl_Hokm")), 0, _Var_Row("FogholadeShoghl_Hokm")))

                    ' A null Type counts as 0. A Type equal to any of the seven listed values gets
                    ' one zero-valued note with TypeError 2 and no computed amount.
                    If IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._AzKarOftadegi _
                    Or IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._AmadehBekhedmat _
                     Or IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_Full_None_View_Fi _
                     Or IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._BedoneHoghogh_Variz_No _
                     Or IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._Ghebat _
                    Or IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_MKK _
                    Or IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._Sayer_Nahadha_GhavaninPardakht_Sayer Then

                        _DataRow = _Table.NewRow()
                        _DataRow("Msg") = " با توجه به شرایط نمی تواند از فوق العاده رتبه بندی برخوردار گردد "
                        _DataRow("Value") = 0
                        _DataRow("Darsad") = 0
                        _DataRow("TypeError") = 2

                        ' The duplicate check is the same throughout the file. A row is added only
                        ' when no existing row has the same Value, so a second zero-valued note
                        ' never appears.
                        _dv.Table = _Table
                        _dv.RowFilter = "Value=" & _DataRow("Value")
                        If _dv.Count = 0 Then
                            _Table.Rows.Add(_DataRow)
                        End If

                    ElseIf IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) = 0 Then

                        _DataRow = _Table.NewRow()
                        _DataRow("Darsad") = 0
                        _DataRow("Msg") = "فوق العاده رتبه بندی با توجه مبالغ فرم 580"
                        _DataRow("Value") = 0
                        _DataRow("TypeError") = 1

                        _dv.Table = _Table
                        _dv.RowFilter = "Value=" & _DataRow("Value")
                        If _dv.Count = 0 Then
                            _Table.Rows.Add(_DataRow)
                        End If

                    ElseIf IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) <> 0 Then

                        ' Collects the names of the amounts (Shoghl, Shaghel, FogholadeShoghl)
                        ' whose form value and Hokm value disagree. A non-empty list allows the
                        ' form-based candidates below.
                        Dim _list As New List(Of String)

                        Dim tmp_Zarib As Integer = Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)
                        ' Score is Shoghl_Hokm divided by the result of Calc_Emtiaz_Shoghl over
                        ' the Hokm's grading columns. The mismatch checks divide each Hokm amount
                        ' by Score when a score column is missing.
                        _Var_Row("Score") = IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) / Calc_Emtiaz_Shoghl(IIf(IsDBNull(_Var_Row("Tabaghe_Hokm")), 0, _Var_Row("Tabaghe_Hokm")), IIf(IsDBNull(_Var_Row("Rotbe_Hokm")), 0, _Var_Row("Rotbe_Hokm")), IIf(IsDBNull(_Var_Row("RotbeHerfei_Hokm")), 0, _Var_Row("RotbeHerfei_Hokm")), IIf(IsDBNull(_Var_Row("Raste_Hokm")), 0, _Var_Row("Raste_Hokm")), IIf(IsDBNull(_Var_Row("GradeRotbe_Hokm")), 0, _Var_Row("GradeRotbe_Hokm")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")), IIf(IsDBNull(_Var_Row("Course_Hokm")), 0, _Var_Row("Course_Hokm")), False, IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi_Hokm")), 0, _Var_Row("FogholadeRotbeBandi_Hokm")), IIf(IsDBNull(_Var_Row("Post_Maghamat_Hokm")), 0, _Var_Row("Post_Maghamat_Hokm")), IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")), True)

                        If (IIf(IsDBNull(_Var_Row("MSum_Hokm")), 0, _Var_Row("MSum_Hokm")) <> 0 And IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi_Hokm")), 0, _Var_Row("FogholadeRotbeBandi_Hokm")) <> 0) Then
                            ' This is the FogholadeRotbeBandi_Hokm / MSum_Hokm ratio rounded to 3
                            ' places. It is guarded so that neither value is zero.
                            _Tmp_Rank = Math.Round(IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi_Hokm")), 0, _Var_Row("FogholadeRotbeBandi_Hokm")) / IIf(IsDBNull(_Var_Row("MSum_Hokm")), 0, _Var_Row("MSum_Hokm")), 3, MidpointRounding.AwayFromZero)
                        End If

                        _Var_Row("Score_FogholadeRotbeBandi") = Math.Round(IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi_Hokm")), 0, _Var_Row("FogholadeRotbeBandi_Hokm")) / IIf(IsDBNull(_Var_Row("MSum_Hokm")), 0, _Var_Row("MSum_Hokm")), 3, MidpointRounding.AwayFromZero) * 100

                        ' The factor defaults to 1. It is 0.75 or 0.5 for the two partial Types,
                        ' and a null Type compares as _Shaghel, so it stays at 1.
                        Dim _Darsad As Double = 1
                        If IIf(IsDBNull(_Var_Row("Type")), _TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._HaftadoPanjDarsad_Variz_No_Full Then
                            _Darsad = 0.75
                        ElseIf IIf(IsDBNull(_Var_Row("Type")), _TypeHokm_Bazneshastehi580._Shaghel, _Var_Row("Type")) = _TypeHokm_Bazneshastehi580._PanjahDarsad_Variz_No_Full Then
                            _Darsad = 0.5
                        End If

                        ' MSum_Hokm is rebuilt as score × Calc_Zarib(Sal) × _Darsad for each Hokm
                        ' amount. For example, Score_Shoghl_Hokm 2,500 × 1,000 × 0.75 = 1,875,000,
                        ' rounded up, down or half away from zero by _Form580_Shoghl_RoundType.
                        If _Form580_Shoghl_RoundType = _TypeRound._Ceiling Then
                            _Var_Row("MSum_Hokm") = Math.Ceiling((IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)) * _Darsad)

                        ElseIf _Form580_Shoghl_RoundType = _TypeRound._Floor Then
                            _Var_Row("MSum_Hokm") = Math.Floor((IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)) * _Darsad)

                        Else
                            _Var_Row("MSum_Hokm") = Math.Round((IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)) * _Darsad, 0, MidpointRounding.AwayFromZero)
                        End If

                        ' The Shaghel part follows the same rule but uses its own rounding
                        ' setting, _Form580_Shaghel_RoundType.
                        If _Form580_Shaghel_RoundType = _TypeRound._Ceiling Then
                            _Var_Row("MSum_Hokm") += Math.Ceiling((IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)) * _Darsad)

                        ElseIf _Form580_Shaghel_RoundType = _TypeRound._Floor Then
                            _Var_Row("MSum_Hokm") += Math.Floor((IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)) * _Darsad)

                        Else
                            _Var_Row("MSum_Hokm") += Math.Round((IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)) * _Darsad, 0, MidpointRounding.AwayFromZero)
                        End If

                        ' The FogholadeShoghl part is rounded by CLng, which rounds halves to the
                        ' even integer, whatever the rounding settings say.
                        _Var_Row("MSum_Hokm") += CLng((IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl_Hokm")), 0, _Var_Row("Score_FogholadeShoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)) * _Darsad)
                        ' MSum is the total of the form's three amounts, with nulls counted as 0.
                        ' The form-based candidates below take their percentage of this total.
                        _Var_Row("MSum") = CDbl(IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")))
                        _Var_Row("MSum") += CDbl(IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")))
                        _Var_Row("MSum") += CDbl(IIf(IsDBNull(_Var_Row("FogholadeShoghl")), 0, _Var_Row("FogholadeShoghl")))

                        ' If either score is missing (zero), the amounts are compared after
                        ' dividing by their units. The Hokm amount is divided by Score (1 when
                        ' null) and the form amount by tmp_Zarib, both rounded to 3 places. For
                        ' example, 3,000,000 / 1,000 and 3,000,000 / 1,000 both give 3000, so
                        ' nothing is listed. When both scores exist, they are compared directly.
                        If (IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) = 0 _
                                    Or IIf(IsDBNull(_Var_Row("Score_Shoghl")), 0, _Var_Row("Score_Shoghl")) = 0) Then
                            If Math.Round(IIf(IsDBNull(_Var_Row("Shoghl_Hokm")), 0, _Var_Row("Shoghl_Hokm")) / IIf(IsDBNull(_Var_Row("Score")), 1, _Var_Row("Score")), 3, MidpointRounding.AwayFromZero) <> Math.Round(IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) / tmp_Zarib, 3, MidpointRounding.AwayFromZero) Then
                                _list.Add("Shoghl")
                            End If
                        ElseIf IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) <> IIf(IsDBNull(_Var_Row("Score_Shoghl")), 0, _Var_Row("Score_Shoghl")) Then
                            _list.Add("Shoghl")
                        End If

                        ' Same test for Shaghel.
                        If (IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) = 0 _
                                    Or IIf(IsDBNull(_Var_Row("Score_Shaghel")), 0, _Var_Row("Score_Shaghel")) = 0) Then
                            If Math.Round(IIf(IsDBNull(_Var_Row("Shaghel_Hokm")), 0, _Var_Row("Shaghel_Hokm")) / IIf(IsDBNull(_Var_Row("Score")), 1, _Var_Row("Score")), 3, MidpointRounding.AwayFromZero) <> Math.Round(IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) / tmp_Zarib, 3, MidpointRounding.AwayFromZero) Then
                                _list.Add("Shaghel")
                            End If
                        ElseIf IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) <> IIf(IsDBNull(_Var_Row("Score_Shaghel")), 0, _Var_Row("Score_Shaghel")) Then
                            _list.Add("Shaghel")
                        End If

                        ' Same test for FogholadeShoghl.
                        If (IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl_Hokm")), 0, _Var_Row("Score_FogholadeShoghl_Hokm")) = 0 _
                                    Or IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl")), 0, _Var_Row("Score_FogholadeShoghl")) = 0) Then
                            If Math.Round(IIf(IsDBNull(_Var_Row("FogholadeShoghl_Hokm")), 0, _Var_Row("FogholadeShoghl_Hokm")) / IIf(IsDBNull(_Var_Row("Score")), 1, _Var_Row("Score")), 3, MidpointRounding.AwayFromZero) <> Math.Round(IIf(IsDBNull(_Var_Row("FogholadeShoghl")), 0, _Var_Row("FogholadeShoghl")) / tmp_Zarib, 3, MidpointRounding.AwayFromZero) Then
                                _list.Add("FogholadeShoghl")
                            End If
                        ElseIf IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl_Hokm")), 0, _Var_Row("Score_FogholadeShoghl_Hokm")) <> IIf(IsDBNull(_Var_Row("Score_FogholadeShoghl")), 0, _Var_Row("Score_FogholadeShoghl")) Then
                            _list.Add("FogholadeShoghl")
                        End If


                        ' Base text for the candidate messages. Each branch appends a suffix that
                        ' names where the amount came from.
                        Dim Msg As String = " فوق العاده رتبه بندی با احتساب مبلغ"
                        ' The Edari course, with display switched on, computes the percentage from
                        ' Rank and applies it to the form total MSum.
                        If (IIf(IsDBNull(_Var_Row("Course")), 0, _Var_Row("Course")) = ClsGlobal._Course._Edari And _Form580_RotbeBandi_Show) Then
                            ' Form-based candidates appear only when some amount disagrees or
                            ' _Form580_RotbeBandi_Calc is set.
                            If Not (_list.Count = 0) Or _Form580_RotbeBandi_Calc Then
                                _DataRow = _Table.NewRow()
                                _DataRow("TypeError") = 1
                                _DataRow("Msg") = Msg & " فرم 580"
                                _DataRow("Darsad") = Calc_Emtiaz_RotbeBandi(IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))) * 100


                                If _Form580_RotbeBandi_RoundType = _TypeRound._Ceiling Then
                                    _DataRow("Value") = Math.Ceiling((_DataRow("Darsad") * 0.01) * IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")))

                                ElseIf _Form580_RotbeBandi_RoundType = _TypeRound._Floor Then
                                    _DataRow("Value") = Math.Floor((_DataRow("Darsad") * 0.01) * IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")))

                                Else
                                    _DataRow("Value") = Math.Round((_DataRow("Darsad") * 0.01) * IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")), 0, MidpointRounding.AwayFromZero)
                                End If

                                ' Under the multiply-by-1 settings, or when the Vige setting
                                ' applies with a non-zero Vige and a zero Rank (unless the
                                ' RotbeBandi exception setting is on), the candidate is marked
                                ' FullTime 1 with TypeError 2. The trimming at the end keys on
                                ' that mark.
                                If (_Form580_Shoghl_Calc_All_By_Mutiply_1 Or (_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige")) <> 0 And Not _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")) = 0)) Then
                                    _DataRow("FullTime") = 1
                                    _DataRow("TypeError") = 2
                                Else
                                    _DataRow("TypeError") = 1
                                End If

                                _dv.Table = _Table
                                _dv.RowFilter = "Value=" & _DataRow("Value")
                                If _dv.Count = 0 Then
                                    _Table.Rows.Add(_DataRow)
                                End If

                                ' The same condition, together with a Shoghl mismatch, adds a
                                ' second candidate. In it, the form's Shoghl (and sometimes
                                ' Shaghel) is replaced by amounts rebuilt from the Hokm scores.
                                If (_Form580_Shoghl_Calc_All_By_Mutiply_1 Or (_Form580_Shoghl_Calc_By_Mutiply_1_For_Exist_Vige And IIf(IsDBNull(_Var_Row("Vige")), 0, _Var_Row("Vige")) <> 0 And Not _Form580_Shoghl_Calc_By_Mutiply_1_1_For_Exist_RotbeBandi And IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")) = 0)) And _list.Contains("Shoghl") Then
                                    _DataRow = _Table.NewRow()
                                    _DataRow("TypeError") = 1
                                    _DataRow("Msg") = Msg

                                    ' The caption is removed together with its trailing
                                    ' conjunction first, and then on its own. Doing it in the
                                    ' other order would leave a stray conjunction behind.
                                    _DataRow("Msg") = _DataRow("Msg").Replace(_GetCaption("Shoghl") & " و ", "")

                                    _DataRow("Msg") = _DataRow("Msg").Replace(_GetCaption("Shoghl"), "")

                                    _DataRow("Darsad") = Calc_Emtiaz_RotbeBandi(IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))) * 100

                                    ' Shaghel is replaced too only when it also disagrees and the
                                    ' form's Shaghel is exactly CLng(0.75 × Shoghl). For example,
                                    ' a Shoghl of 4,000,000 needs a Shaghel of 3,000,000.
                                    If _list.Contains("Shaghel") And CLng(IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) * 0.75) = IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel")) Then
                                        _DataRow("Msg") = _DataRow("Msg").Replace(_GetCaption("Shaghel") & " و ", "")

                                        _DataRow("Msg") = _DataRow("Msg").Replace(_GetCaption("Shaghel"), "")

                                        _DataRow("Msg") += " فرم 580و حق شغل و حق شاغل حکم "


                                        If _Form580_RotbeBandi_RoundType = _TypeRound._Ceiling Then
                                            _DataRow("Value") = Math.Ceiling(((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) - IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) - IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel"))) + IIf(_Form580_Shoghl_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shoghl_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0), 0, MidpointRounding.AwayFromZero))) + IIf(_Form580_Shaghel_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shaghel_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0), 0, MidpointRounding.AwayFromZero)))) * IIf(IsDBNull(_DataRow("Darsad")), 0, _DataRow("Darsad")) * 0.01)

                                        ElseIf _Form580_RotbeBandi_RoundType = _TypeRound._Floor Then
                                            _DataRow("Value") = Math.Floor(((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) - IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) - IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel"))) + IIf(_Form580_Shoghl_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shoghl_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)))) + IIf(_Form580_Shaghel_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shaghel_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0), 0, MidpointRounding.AwayFromZero)))) * IIf(IsDBNull(_DataRow("Darsad")), 0, _DataRow("Darsad")) * 0.01)


                                        Else
                                            _DataRow("Value") = Math.Round(((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) - IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl")) - IIf(IsDBNull(_Var_Row("Shaghel")), 0, _Var_Row("Shaghel"))) + IIf(_Form580_Shoghl_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shoghl_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)))) + IIf(_Form580_Shaghel_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shaghel_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shaghel_Hokm")), 0, _Var_Row("Score_Shaghel_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0), 0, MidpointRounding.AwayFromZero)))) * IIf(IsDBNull(_DataRow("Darsad")), 0, _DataRow("Darsad")) * 0.01, 0, MidpointRounding.AwayFromZero)

                                        End If
                                    Else

                                        ' Only Shoghl is swapped: Value = (MSum − Shoghl + rounded
                                        ' Score_Shoghl_Hokm × Zarib) × Darsad%.
                                        _DataRow("Msg") += " فرم 580و حق شغل حکم "

                                        _DataRow("Darsad") = Calc_Emtiaz_RotbeBandi(IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))) * 100
                                        If _Form580_RotbeBandi_RoundType = _TypeRound._Ceiling Then
                                            _DataRow("Value") = Math.Ceiling(((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) - IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl"))) + IIf(_Form580_Shoghl_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shoghl_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0), 0, MidpointRounding.AwayFromZero)))) * _DataRow("Darsad") * 0.01)

                                        ElseIf _Form580_RotbeBandi_RoundType = _TypeRound._Floor Then
                                            _DataRow("Value") = Math.Floor(((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) - IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl"))) + IIf(_Form580_Shoghl_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shoghl_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0), 0, MidpointRounding.AwayFromZero)))) * _DataRow("Darsad") * 0.01)
                                        Else
                                            _DataRow("Value") = Math.Round(((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) - IIf(IsDBNull(_Var_Row("Shoghl")), 0, _Var_Row("Shoghl"))) + IIf(_Form580_Shoghl_RoundType = _TypeRound._Ceiling, Math.Ceiling(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), IIf(_Form580_Shoghl_RoundType = _TypeRound._Floor, Math.Floor(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0)), Math.Round(IIf(IsDBNull(_Var_Row("Score_Shoghl_Hokm")), 0, _Var_Row("Score_Shoghl_Hokm")) * Calc_Zarib(IIf(IsDBNull(_Var_Row("Sal")), 0, _Var_Row("Sal")), 0), 0, MidpointRounding.AwayFromZero)))) * _DataRow("Darsad") * 0.01, 0, MidpointRounding.AwayFromZero)

                                        End If

                                    End If

                                    ' This overrides the FullTime/TypeError choice made for the
                                    ' first candidate, so the swapped-amount candidate always
                                    ' carries TypeError 1.
                                    _DataRow("TypeError") = 1

                                    _dv.Table = _Table
                                    _dv.RowFilter = "Value=" & _DataRow("Value")
                                    If _dv.Count = 0 Then
                                        _Table.Rows.Add(_DataRow)
                                    End If

                                End If
                            End If
                        ElseIf (IIf(IsDBNull(_Var_Row("Course")), 0, _Var_Row("Course")) <> 0 And _Form580_RotbeBandi_Show) Then


                            ' Other non-zero courses use the fraction _Tmp_Emtiaz directly, with
                            ' no percent step, or fall back to the Hokm's percentage.
                            If Not _list.Count = 0 Or _Form580_RotbeBandi_Calc Then

                                ' For example, an MSum of 10,000,000 × _Tmp_Emtiaz 0.18 gives
                                ' Value 1,800,000.
                                If Not _Tmp_Emtiaz = 0 Then

                                    _DataRow = _Table.NewRow()
                                    _DataRow("TypeError") = 1
                                    _DataRow("Msg") = Msg & " فرم 580"
                                    _DataRow("Darsad") = Calc_Emtiaz_RotbeBandi(IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))) * 100


                                    If _Form580_RotbeBandi_RoundType = _TypeRound._Ceiling Then
                                        _DataRow("Value") = Math.Ceiling(IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) * _Tmp_Emtiaz)

                                    ElseIf _Form580_RotbeBandi_RoundType = _TypeRound._Floor Then
                                        _DataRow("Value") = Math.Floor(IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) * _Tmp_Emtiaz)

                                    Else
                                        _DataRow("Value") = Math.Round(IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) * _Tmp_Emtiaz, 0, MidpointRounding.AwayFromZero)
                                    End If

                                    _DataRow("TypeError") = 1

                                    _dv.Table = _Table
                                    _dv.RowFilter = "Value=" & _DataRow("Value")
                                    If _dv.Count = 0 Then
                                        _Table.Rows.Add(_DataRow)
                                    End If

                                ElseIf (_Tmp_Emtiaz * 100 <> IIf(IsDBNull(_Var_Row("Score_FogholadeRotbeBandi")), 0, _Var_Row("Score_FogholadeRotbeBandi")) And IIf(IsDBNull(_Var_Row("Score_FogholadeRotbeBandi")), 0, _Var_Row("Score_FogholadeRotbeBandi")) <> 0) Then

                                    _DataRow = _Table.NewRow()
                                    _DataRow("TypeError") = 1
                                    _DataRow("Msg") = Msg & " فرم 580"
                                    _DataRow("Darsad") = Calc_Emtiaz_RotbeBandi(IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")), IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart"))) * 100

                                    If _Form580_RotbeBandi_RoundType = _TypeRound._Ceiling Then
                                        _DataRow("Value") = Math.Ceiling((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) * IIf(IsDBNull(_Var_Row("Score_FogholadeRotbeBandi")), 0, _Var_Row("Score_FogholadeRotbeBandi"))) * 0.01)

                                    ElseIf _Form580_RotbeBandi_RoundType = _TypeRound._Floor Then
                                        _DataRow("Value") = Math.Floor((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) * IIf(IsDBNull(_Var_Row("Score_FogholadeRotbeBandi")), 0, _Var_Row("Score_FogholadeRotbeBandi"))) * 0.01)

                                    Else
                                        _DataRow("Value") = Math.Round((IIf(IsDBNull(_Var_Row("MSum")), 0, _Var_Row("MSum")) * IIf(IsDBNull(_Var_Row("Score_FogholadeRotbeBandi")), 0, _Var_Row("Score_FogholadeRotbeBandi"))) * 0.01, 0, MidpointRounding.AwayFromZero)
                                    End If

                                    _DataRow("TypeError") = 1

                                    _dv.Table = _Table
                                    _dv.RowFilter = "Value=" & _DataRow("Value")
                                    If _dv.Count = 0 Then
                                        _Table.Rows.Add(_DataRow)
                                    End If

                                End If

                            End If

                            ' The year part of Dtstart is compared as a number. A year after 1398
                            ' with a GradeRotbe but no stored FogholadeRotbeBandi, and a Type
                            ' outside the two listed, adds a zero-valued note with TypeError 2. It
                            ' is dropped if a zero row already exists.
                            If IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) > 1398 And IIf(IsDBNull(_Var_Row("GradeRotbe")), 0, _Var_Row("GradeRotbe")) <> 0 And IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi")), 0, _Var_Row("FogholadeRotbeBandi")) = 0 And IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) <> _TypeHokm_Bazneshastehi580._AzKarOftadegi And IIf(IsDBNull(_Var_Row("Type")), 0, _Var_Row("Type")) <> _TypeHokm_Bazneshastehi580._AmadehBekhedmat Then

                                _DataRow = _Table.NewRow()
                                _DataRow("TypeError") = 1
                                _DataRow("Msg") = " با توجه به شرایط می تواند از فوق العاده رتبه بندی برخوردار گردد "
                                _DataRow("Value") = 0
                                _DataRow("Darsad") = 0
                                _DataRow("TypeError") = 2

                                _dv.Table = _Table
                                _dv.RowFilter = "Value=" & _DataRow("Value")
                                If _dv.Count = 0 Then
                                    _Table.Rows.Add(_DataRow)
                                End If

                            ElseIf IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) < 1399 And IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi")), 0, _Var_Row("FogholadeRotbeBandi")) <> 0 Then

                                _DataRow = _Table.NewRow()
                                _DataRow("Msg") = " برخورداری از فوق العاده رتبه بندی در تاریخ " & IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString & " ، نامعتبر می باشد "
                                _DataRow("Value") = 0
                                _DataRow("Darsad") = 0
                                _DataRow("TypeError") = 1

                                _dv.Table = _Table
                                _dv.RowFilter = "Value=" & _DataRow("Value")
                                If _dv.Count = 0 Then
                                    _Table.Rows.Add(_DataRow)
                                End If

                            End If

                            ' With no candidate and no note built above, _DataRow is still the
                            ' blank row made at the top (no message), which is not offered.
                            _dv.RowFilter = "Value=" & _DataRow("Value")
                            If _dv.Count = 0 And _DataRow("Msg") <> String.Empty Then
                                _Table.Rows.Add(_DataRow)
                            End If


                        ElseIf Not _Form580_RotbeBandi_Show Then
                            _DataRow = _Table.NewRow()
                            _DataRow("Msg") = "با توجه به تنظیمات فرم 580 نباید فوق العاده رتبه بندی در احکام برقرار باشد"
                            _DataRow("Value") = 0
                            _DataRow("Darsad") = 0
                            _DataRow("TypeError") = 2

                            _dv.Table = _Table
                            _dv.RowFilter = "Value=" & _DataRow("Value")
                            If _dv.Count = 0 Then
                                _Table.Rows.Add(_DataRow)
                            End If
                        End If

                        _DataRow = _Table.NewRow()
                        _DataRow("Msg") = Msg & " حکم "
                        _DataRow("Darsad") = CStr(IIf(IsDBNull(_Var_Row("Score_FogholadeRotbeBandi")), 0, _Var_Row("Score_FogholadeRotbeBandi")))


                        If _Form580_RotbeBandi_RoundType = _TypeRound._Ceiling Then
                            _DataRow("Value") = Math.Ceiling((IIf(IsDBNull(_Var_Row("MSum_Hokm")), 0, _Var_Row("MSum_Hokm")) * _DataRow("Darsad")) * 0.01)

                        ElseIf _Form580_RotbeBandi_RoundType = _TypeRound._Floor Then
                            _DataRow("Value") = Math.Floor((IIf(IsDBNull(_Var_Row("MSum_Hokm")), 0, _Var_Row("MSum_Hokm")) * _DataRow("Darsad")) * 0.01)

                        Else
                            _DataRow("Value") = Math.Round((IIf(IsDBNull(_Var_Row("MSum_Hokm")), 0, _Var_Row("MSum_Hokm")) * _DataRow("Darsad")) * 0.01, 0, MidpointRounding.AwayFromZero)
                        End If

                        _DataRow("TypeError") = 1

                        _dv.Table = _Table
                        _dv.RowFilter = "Value=" & _DataRow("Value")
                        If _dv.Count = 0 Then
                            _Table.Rows.Add(_DataRow)
                        End If

                    Else
                        ' Reached when Shoghl_Hokm is zero. The same TypeError 2 note as for the
                        ' disabled display is used.
                        _DataRow = _Table.NewRow()
                        _DataRow("Msg") = "با توجه به تنظیمات فرم 580 نباید فوق العاده رتبه بندی در احکام برقرار باشد"
                        _DataRow("Value") = 0
                        _DataRow("Darsad") = 0
                        _DataRow("TypeError") = 2

                        _dv.Table = _Table
                        _dv.RowFilter = "Value=" & _DataRow("Value")
                        If _dv.Count = 0 Then
                            _Table.Rows.Add(_DataRow)
                        End If
                    End If

                Else
                    ' Reached when Dtstart is not 10 characters long, so no date parts can be
                    ' read.
                    _DataRow = _Table.NewRow()
                    _DataRow("Msg") = "با توجه به تنظیمات فرم 580 نباید فوق العاده رتبه بندی در احکام برقرار باشد"
                    _DataRow("Value") = 0
                    _DataRow("Darsad") = 0
                    _DataRow("TypeError") = 2

                    _dv.Table = _Table
                    _dv.RowFilter = "Value=" & _DataRow("Value")
                    If _dv.Count = 0 Then
                        _Table.Rows.Add(_DataRow)
                    End If
                End If

                ' When display is on but computing is off, the amount already stored in the row is
                ' offered too, with its stored percent, unless some candidate already has that
                ' Value.
                If _Form580_RotbeBandi_Show And Not _Form580_RotbeBandi_Calc Then

                    Dim dv As New DataView

                    dv.Table = _Table
                    dv.RowFilter = "Value=" & IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi")), 0, _Var_Row("FogholadeRotbeBandi")).ToString
                    If dv.Count = 0 Then
                        _DataRow = _Table.NewRow()
                        _DataRow("TypeError") = 1
                        _DataRow("Msg") = "فوق العاده رتبه بندی"

                        _DataRow("Value") = IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi")), 0, _Var_Row("FogholadeRotbeBandi")).ToString

                        _DataRow("Darsad") = IIf(IsDBNull(_Var_Row("Score_FogholadeRotbeBandi")), 0, _Var_Row("Score_FogholadeRotbeBandi")).ToString

                        _DataRow("TypeError") = 1

                        _dv.Table = _Table
                        _dv.RowFilter = "Value=" & _DataRow("Value")
                        If _dv.Count = 0 Then
                            _Table.Rows.Add(_DataRow)
                        End If
                    End If
                End If


                ' Unless the caller asked for every row, the list is trimmed. A non-empty table
                ' whose filtered count fits none of the three cases below is returned unchanged.
                If Not _All_Row And Not _Table.Rows.Count = 0 Then

                    Dim _dv_2 As New DataView()
                    _dv_2.Table = _Table
                    _dv_2.RowFilter = "FullTime<>1"
                    ' No row passes the FullTime<>1 filter. The last row is deleted Count−1 times,
                    ' so only the first row stays and gets the plain caption. Rows added in this
                    ' call are removed from the collection when deleted.
                    If _dv_2.Count = 0 Then
                        For i = 1 To _Table.Rows.Count - 1
                            _Table.Rows(_Table.Rows.Count - 1).Delete()
                        Next
                        _Table.Rows(0)("Msg") = "فوق العاده رتبه بندی"

                    ElseIf _dv_2.Count = 1 And _Table.Rows.Count = 1 Then
                        _Table.Rows(0)("Msg") = "فوق العاده رتبه بندی"

                    ElseIf _dv_2.Count > 1 Then

                        ' If Rank is zero, or the year is before 1401 with
                        ' _Form580_RotbeBandi_From_14010101 set, or Dtstart falls on the day
                        ' matched here with _Form580_RotbeBandi_14000701 set, all candidates are
                        ' replaced by one zero row.
                        If IIf(IsDBNull(_Var_Row("Rank")), 0, _Var_Row("Rank")) = 0 Or (IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) < 1401 And _Form580_RotbeBandi_From_14010101) _
                            Or (IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(0, 4) = 1400 And IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(5, 2) = 6 And IIf(IsDBNull(_Var_Row("Dtstart")), "1388/01/01", _Var_Row("Dtstart")).ToString.Substring(8, 2) = 31 And _Form580_RotbeBandi_14000701) Then

                            ' Each Delete on a row added in this call takes it out of Rows, so
                            ' Count drops until the table is empty.
                            While (Not _Table.Rows.Count = 0)
                                _Table.Rows(0).Delete()
                            End While

                            _DataRow = _Table.NewRow()
                            _DataRow("Msg") = "فوق العاده رتبه بندی"

                            _DataRow("Value") = "0"

                            _DataRow("Darsad") = "0"

                            _DataRow("TypeError") = 1

                            _dv.Table = _Table
                            _dv.RowFilter = "Value=" & _DataRow("Value")
                            If _dv.Count = 0 Then
                                _Table.Rows.Add(_DataRow)
                            End If
                        Else
                            ' The view now keeps only candidates that differ from the stored
                            ' amount, with FullTime 1 rows sorted first. Rows are deleted from the
                            ' end of the view.
                            _dv_2.RowFilter = "Value<>" & IIf(IsDBNull(_Var_Row("FogholadeRotbeBandi")), 0, _Var_Row("FogholadeRotbeBandi"))

                            _dv_2.Sort = "FullTime Desc"
                            Dim i As Integer = _dv_2.Count - 1
                            ' The bound is re-read on each pass. If every row differs from the
                            ' stored amount, the first two rows of the view remain. Otherwise the
                            ' stored-amount row stays outside the view and only the view's first
                            ' row is kept next to it.
                            While i > IIf(_dv_2.Count = _Table.Rows.Count, 1, 0)
                                _dv_2.Delete(i)
                                i -= 1
                            End While
                        End If

                    End If
                ElseIf _Table.Rows.Count = 0 Then
                    ' An empty table, which is possible when _All_Row is set, still gets one zero
                    ' row, so callers never receive an empty list.
                    _DataRow = _Table.NewRow()
                    _DataRow("Darsad") = 0
                    _DataRow("Msg") = "فوق العاده رتبه بندی "
                    _DataRow("Value") = 0
                    _DataRow("TypeError") = 1

                    _dv.Table = _Table
                    _dv.RowFilter = "Value=" & _DataRow("Value")
                    If _dv.Count = 0 Then
                        _Table.Rows.Add(_DataRow)
                    End If
                End If

            ElseIf _Table.Rows.Count = 0 Then
                ' Reached only when _Var_Row is Nothing, when the table is always still empty. The
                ' result is a single zero row.
                _DataRow = _Table.NewRow()
                _DataRow("Darsad") = 0
                _DataRow("Msg") = "فوق العاده رتبه بندی "
                _DataRow("Value") = 0
                _DataRow("TypeError") = 1

                _dv.Table = _Table
                _dv.RowFilter = "Value=" & _DataRow("Value")
                If _dv.Count = 0 Then
                    _Table.Rows.Add(_DataRow)
                End If
            End If

        Catch ex As Exception

            ' Any exception is shown in a message box. The table built up to that point is still
            ' returned, so the caller may get a partial list.
            MsgBox("خطا در ساخت جدول مقادیر فوق العاده رتبه بندی" & vbCrLf & ex.Message)
        End Try

        ' The rows are left in their added state and no AcceptChanges is called here.
        Return _Table

    End Function

End Class
