' Resolves a free-text value, usually Persian, to a numeric key. It filters a caller-supplied
' DataTable through a DataView and reads the return column of the single row that remains. The
' match category decides the strategy. The place and education categories try exact and then
' substring matches over several letter-variant spellings, and then a space-free comparison on a
' sibling "Index" column. _Rasteh tries one substring match and then that space-free form, while
' _Post first narrows by a second numeric field and then maps keywords in the title onto one
' canonical title string. Every successful path needs exactly one matching row, and a search with
' no single match returns 0, except the two _Post paths that return -1.
Partial Public Class ClsGlobal

    ''' <summary>
    ''' _Var_NameFiled_Match is the column compared against _Var_Value_Match, and
    ''' _Var_ValueFiled_Return is the column whose cell becomes the result through CLng.
    ''' _Var_NameFiled_Match_Two and _Var_Value_Match_Temp_Two are read only by the _Post case,
    ''' where they form a numeric equality filter. The table itself is never modified; only the
    ''' view's RowFilter changes. Column names go into the filter text unquoted, so they must be
    ''' valid expression identifiers.
    ''' </summary>
    Public Shared Function _Match_Item_By_Calrorio(ByVal _Var_MatchByCalrorio As _MatchByCalrorio, _
                                                   ByVal _Var_NameFiled_Match As String, ByVal _Var_ValueFiled_Return As String, _
                                                   ByVal _Var_Value_Match As String, ByVal _Var_Table_Match As DataTable, _
                                                   ByVal _Var_NameFiled_Match_Two As String, ByVal _Var_Value_Match_Temp_Two As Integer) As Long
        ' Nothing assigns this, so it keeps its default of 0 and is what the final Return hands
        ' back when no branch returns earlier.
        Dim _RetunVal As Long
        ' _FixFarsi_Hokm runs once on the raw input here, and the first searches work from this
        ' result. The second Index attempt in the place branch restarts from the raw parameter and
        ' runs it again.
        Dim _Val As String = _FixFarsi_Hokm(_Var_Value_Match)

        ' Each RowFilter assignment replaces the previous filter, so Count and the row indexer
        ' always reflect only the filter set last.
        Dim FullmatchV As New DataView
        FullmatchV.Table = _Var_Table_Match

        ' Holds the space-free join of the input words for the Index-column lookups.
        Dim preketeye_name As String
        ' The category decides the whole strategy; a category not listed in any Case falls
        ' straight through to the final return of 0.
        Select Case _Var_MatchByCalrorio
            ' This category has no matching logic, so it leaves the Select and returns 0.
            Case _MatchByCalrorio._Dastgah

            ' These five categories share one three-stage search: exact equality over spelling
            ' variants, then substring LIKE over the same variants, then a space-free comparison
            ' on the Index column.
            Case _MatchByCalrorio._City, _MatchByCalrorio._Prov, _MatchByCalrorio._Msodor, _MatchByCalrorio._ReshtehMadrakTasili, _MatchByCalrorio._MadrakTasili
                ' Single quotes are doubled so the value can sit inside the filter literals.
                _Val = _Val.Replace("'", "''")

                ' The test ignores case because the name is lower-cased first. Both arms build the
                ' same filter text.
                If _Var_NameFiled_Match.ToLower.Contains("index") Then
                    ' Six equality terms cover the raw value plus the variants made by turning "آ"
                    ' into "ا", "ئی" into "يی", and "یی" into "ئی", and by combining the first
                    ' change with each of the other two. A value with none of these letters yields
                    ' six identical terms, which is harmless because they are joined by or.
                    FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _Val & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("آ", "ا") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("ئی", "يی") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("یی", "ئی") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("آ", "ا").Replace("ئی", "يی") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("آ", "ا").Replace("یی", "ئی") & "'"
                Else
                    FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _Val & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("آ", "ا") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("ئی", "يی") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("یی", "ئی") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("آ", "ا").Replace("ئی", "يی") & "'" & " or " & _
                                                       _Var_NameFiled_Match & "='" & _Val.Replace("آ", "ا").Replace("یی", "ئی") & "'"
                End If

                ' Count <> 1 sends both a miss and an ambiguous exact match (two or more rows) on
                ' to the looser substring search.
                If FullmatchV.Count <> 1 Then
                    If _Var_NameFiled_Match.ToLower.Contains("index") Then
                        ' Each term wraps the variant in % on both sides, so "ab" also matches
                        ' "xaby". With several variants this can return more than one row, and
                        ' that case falls through to the Index stage.
                        FullmatchV.RowFilter = _Var_NameFiled_Match & " like '%" & _Val & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("آ", "ا") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("ئی", "يی") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("یی", "ئی") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("آ", "ا").Replace("ئی", "يی") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("آ", "ا").Replace("یی", "ئی") & "%'"
                    Else
                        FullmatchV.RowFilter = _Var_NameFiled_Match & " like '%" & _Val & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("آ", "ا") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("ئی", "يی") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("یی", "ئی") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("آ", "ا").Replace("ئی", "يی") & "%'" & " or " & _
                                                       _Var_NameFiled_Match & " like '%" & _Val.Replace("آ", "ا").Replace("یی", "ئی") & "%'"
                    End If
                End If
                ' Whichever filter was set last is judged here: the exact filter if it gave one
                ' row, otherwise the LIKE filter.
                If FullmatchV.Count = 1 Then
                    ' CLng throws if the return cell holds DBNull or text that is not a number.
                    Return CLng(FullmatchV(0).Item(_Var_ValueFiled_Return))
                Else
                    ' The Index column is found by replacing "Text" in the match column's name. A
                    ' name without "Text" resolves to itself, so the joined value is then compared
                    ' against the match column. Both conditions are evaluated because And does not
                    ' short-circuit.
                    If _Var_Table_Match.Columns.Contains(_Var_NameFiled_Match.Replace("Text", "Index")) And Not IsNothing(_Val) Then
                        preketeye_name = String.Empty

                        ' Joins the words of the value without spaces. For " ab  cd " the first
                        ' pass adds "ab" and leaves "cd", and the second adds "cd" and leaves "",
                        ' giving "abcd". Quotes in _Val were already doubled, so the joined text
                        ' is still a valid literal.
                        Do While _Val.Trim.Length > 0
                            preketeye_name &= _Val.Trim.Split(" ")(0).Trim
                            ' The value is trimmed before its first word is removed, so a
                            ' leading space cannot leave an empty first piece.
                            _Val = _Val.Trim.Remove(0, _Val.Trim.Split(" ")(0).Length).Trim
                        Loop
                        _Val = _FixFarsi_Hokm(_Val)
                        _Val = _Val.Replace("آ", "ا")
                        ' Only rows whose Index value equals the space-free input exactly are
                        ' kept.
                        FullmatchV.RowFilter = _Var_NameFiled_Match.Replace("Text", "Index") & "='" & preketeye_name & "'"
                        ' One equal row ends the search; anything else moves on to a word-by-word
                        ' prefix search.
                        If FullmatchV.Count = 1 Then
                            Return CLng(FullmatchV(0).Item(_Var_ValueFiled_Return))
                        Else
                            ' The value is rebuilt from the raw parameter because the loop above
                            ' consumed _Val down to an empty string.
                            _Val = _Var_Value_Match
                            _Val = _FixFarsi_Hokm(_Val)
                            ' This time "آ" becomes "ا" before the words are joined, and quotes
                            ' are doubled again because the raw value was never escaped.
                            _Val = _Val.Replace("آ", "ا").Replace("'", "''")
                            ' _ExitFor stops the loop as soon as a prefix gives exactly one row,
                            ' so that filter is still in place when Count is checked after the
                            ' loop.
                            Dim _ExitFor As Boolean = False
                            preketeye_name = String.Empty

                            ' Builds space-free prefixes one word at a time and tests each against
                            ' the Index column. For "a b c" the filters are Like 'a', Like 'ab',
                            ' Like 'abc'. If "ab" gives one row, the loop ends there and "c" is
                            ' never added.
                            Do While Not _ExitFor And _Val.Trim.Length <> 0
                                preketeye_name &= _Val.Trim.Split(" ")(0).Trim
                                ' The pattern has no % around it, so Like only widens the match
                                ' when the value itself holds a * or % character; otherwise it
                                ' behaves as equality.
                                FullmatchV.RowFilter = _Var_NameFiled_Match.Replace("Text", "Index") & " Like '" & preketeye_name & "'"
                                If FullmatchV.Count = 1 Then
                                    _ExitFor = True
                                End If
                                ' Removes the first word from the untrimmed value. If _Val starts
                                ' with a space, its first split piece is empty, so the whole
                                ' remainder is removed and the loop ends after one word. Each pass
                                ' ends with Trim, so only the first pass can hit that case.
                                _Val = _Val.Remove(0, IIf(_Val.Split(" ")(0).Length = 0, _Val.Length, _Val.Split(" ")(0).Length)).Trim
                            Loop

                            ' Count is 1 here exactly when some prefix hit, because the loop stops
                            ' on the first hit and otherwise leaves the last, unsuccessful filter.
                            ' Any other count falls through to return 0.
                            If FullmatchV.Count = 1 Then
                                Return CLng(FullmatchV(0).Item(_Var_ValueFiled_Return))
                            End If
                        End If
                    End If
                End If
            ' _Rasteh makes a single substring pass with no spelling variants, then falls back to
            ' the joined words on the Index column.
            Case _MatchByCalrorio._Rasteh
                _Val = _Val.Replace("'", "''")
                ' Only one LIKE term is built, so the "آ" and "ئی" variants tried by the place
                ' categories are not tried here.
                FullmatchV.RowFilter = _Var_NameFiled_Match & " like '%" & _Val & "%'"
                If FullmatchV.Count = 1 Then
                    Return CLng(FullmatchV(0).Item(_Var_ValueFiled_Return))
                Else
                    ' Same Index column lookup as the place categories: the column is named by
                    ' replacing "Text" with "Index".
                    If _Var_Table_Match.Columns.Contains(_Var_NameFiled_Match.Replace("Text", "Index")) And Not IsNothing(_Val) Then
                        preketeye_name = String.Empty
                        ' Unlike the place-category loop, words are removed from the untrimmed
                        ' value. For " ab cd" the first piece of the untrimmed split is empty, so
                        ' the whole string is dropped once "ab" is added, and the Index filter
                        ' compares only "ab".
                        Do While _Val.Trim.Length > 0
                            preketeye_name &= _Val.Trim.Split(" ")(0).Trim
                            _Val = _Val.Remove(0, IIf(_Val.Split(" ")(0).Length = 0, _Val.Length, _Val.Split(" ")(0).Length)).Trim
                        Loop
                        ' The joined words are compared for equality. There is no second,
                        ' prefix-by-prefix attempt here, so anything other than one row returns 0.
                        FullmatchV.RowFilter = _Var_NameFiled_Match.Replace("Text", "Index") & "='" & preketeye_name & "'"
                        If FullmatchV.Count = 1 Then
                            Return CLng(FullmatchV(0).Item(_Var_ValueFiled_Return))
                        End If
                    End If
                End If
            ' _Post always narrows by the second field first. Each keyword filter below repeats
            ' that condition because a new RowFilter replaces the previous one.
            Case _MatchByCalrorio._Post
                ' The integer is appended without quotes, so this is a numeric comparison and the
                ' second field must be a column the expression can compare with a number.
                FullmatchV.RowFilter = _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                ' No row for the second field at all gives -1, which differs from the 0 returned
                ' when rows exist but no single title matches.
                If FullmatchV.Count = 0 Then
                    Return -1
                Else
                    ' If _Val is Nothing, the second-field filter stays, and the final check
                    ' returns a value only when that field alone picks out one row.
                    If Not IsNothing(_Val) Then
                        ' Branch order matters because every test is a substring check. This
                        ' compound title must come before the plain "مدیرکل" test, which would
                        ' otherwise claim it too. Every keyword goes through the same
                        ' _FixFarsi_Hokm call as _Val.
                        If _Val.Contains(_FixFarsi_Hokm("معاون مدیرکل")) Then
                            ' Each branch writes one of two literals. When the match column's name
                            ' contains "index" in any case, it uses the form without spaces;
                            ' otherwise it uses the spaced form. The second-field condition is
                            ' appended with and.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاونمدیرکل") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون مدیرکل") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدیرکل")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیرکل") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیرکل") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مشاورمعاون وزير")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مشاورمعاونوزير") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مشاورمعاون وزير") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("رئیس اداره")) Or _Val.Contains(_FixFarsi_Hokm("رییس اداره")) Then
                            ' Input spelled with "رئیس" or with "رییس" is accepted, but the filter
                            ' always uses the "رئیس" spelling.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("رئیساداره") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("رئیس اداره") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("رئیس گروه")) Or _Val.Contains(_FixFarsi_Hokm("رییس گروه")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("رئیسگروه") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("رئیس گروه") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("کارشناس مسئول")) Then
                            ' The compound "کارشناس مسئول" is tested before plain "کارشناس", which
                            ' is a substring of it and would otherwise take it.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("كارشناسمسئول") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("كارشناس مسئول") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If
                        ElseIf _Val.Contains(_FixFarsi_Hokm("کارشناس")) Then
                            ' Single-word titles use the same literal in both naming styles, so no
                            ' index test is needed.
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("کارشناس") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two

                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) And _Val.Contains(_FixFarsi_Hokm("پرورشي")) And _Val.Contains(_FixFarsi_Hokm("بدني")) And _Val.Contains(_FixFarsi_Hokm("تربيت")) And _Val.Contains(_FixFarsi_Hokm("مدرسه")) Then
                            ' Each school-deputy branch needs "معاون" plus the words naming a kind
                            ' of school, and all of them sit before the bare "معاون" catch-all.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("معاونپرورشي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("معاون پرورشي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) And _Val.Contains(_FixFarsi_Hokm("آموزشي")) And _Val.Contains(_FixFarsi_Hokm("مدرسه")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                ' The index literal also drops the madda, in line with the "آ" to
                                ' "ا" replacement applied to input elsewhere.
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("معاوناموزشي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "='" & _FixFarsi_Hokm("معاون آموزشي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) And (_Val.Contains(_FixFarsi_Hokm("اجرائي")) Or _Val.Contains(_FixFarsi_Hokm("اجرایي"))) And _Val.Contains(_FixFarsi_Hokm("مدارس")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                ' The two spellings of the middle word are joined with or inside
                                ' parentheses. Without the parentheses, and would bind tighter
                                ' than or, and the second-field condition would apply to only one
                                ' spelling.
                                FullmatchV.RowFilter = "(" & _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاوناجرائيمدارس") & "' or " & _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاوناجرایيمدارس") & "') and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = "(" & _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون اجرائي مدارس") & "' or " & _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون اجرايي مدارس") & "') and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) And _Val.Contains(_FixFarsi_Hokm("دبستان")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاوندبستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون دبستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) And _Val.Contains(_FixFarsi_Hokm("دبیرستان")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاوندبيرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون دبيرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If


                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) And _Val.Contains(_FixFarsi_Hokm("هنرستان")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاونهنرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون هنرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) And (_Val.Contains(_FixFarsi_Hokm("راهنمایی")) Or _Val.Contains(_FixFarsi_Hokm("راهنمائی"))) And _Val.Contains(_FixFarsi_Hokm("مدرسه")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاونمدرسهراهنمايي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون مدرسه راهنمايي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("معاون")) Then
                            ' Any other title containing "معاون" stops here, so no later branch,
                            ' including those testing "مدیر", sees a title that also contains
                            ' "معاون".
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("معاون") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدیر")) And _Val.Contains(_FixFarsi_Hokm("دبستان")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                ' The "مدیر" compounds for each school kind must come before the
                                ' general "مدیر" branch that follows them.
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیردبستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیر دبستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدیر")) And _Val.Contains(_FixFarsi_Hokm("دبیرستان")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیردبيرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیر دبيرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدیر")) And _Val.Contains(_FixFarsi_Hokm("هنرستان")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیرهنرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیر هنرستان") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If
                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدیر")) And (_Val.Contains(_FixFarsi_Hokm("راهنمایی")) Or _Val.Contains(_FixFarsi_Hokm("راهنمائی"))) And _Val.Contains(_FixFarsi_Hokm("مدرسه")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیرمدرسهراهنمايي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیر مدرسه راهنمايي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If
                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدیر")) And Not _Val.Contains(_FixFarsi_Hokm("آموزگار")) And Not (_Val.Contains(_FixFarsi_Hokm("مراكز")) And (_Val.Contains(_FixFarsi_Hokm("راهنمایی")) Or _Val.Contains(_FixFarsi_Hokm("راهنمائی"))) And _Val.Contains(_FixFarsi_Hokm("مشاوره"))) Then
                            ' This is the catch-all for any other title containing "مدیر". It must
                            ' stay after every compound "مدیر" form it is meant to yield to; the
                            ' counselling-centre and teacher forms below are left to their branches.
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدیر") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مربي")) And _Val.Contains(_FixFarsi_Hokm("پرورشي")) Then
                            ' Reached only when no "معاون" test and no qualifying "مدیر" test
                            ' matched.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربيپرورشي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربي پرورشي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("دبیر")) Then
                            ' Titles with "معاون" or "مدیر" plus "دبیرستان" were taken above. Any
                            ' other title containing "دبیر", "دبیرستان" included, lands here, and
                            ' both arms use the same literal.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("دبیر") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("دبیر") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("آموزگار")) And Not _Val.Contains(_FixFarsi_Hokm("مدير")) Then
                            ' Titles that also hold "مدير" skip this branch and are left to the
                            ' combined branch at the end of the chain.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("اموزگار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("آموزگار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("هنرآموز")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("هنراموز") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("هنرآموز") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("سرايدار")) Then
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("سرايدار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two


                        ElseIf _Val.Contains(_FixFarsi_Hokm("خدمتگزار")) Then
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("خدمتگزار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two

                        ElseIf _Val.Contains(_FixFarsi_Hokm("متصدي")) And _Val.Contains(_FixFarsi_Hokm("امور")) And _Val.Contains(_FixFarsi_Hokm("دفتري")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                ' All three words must be present, and the stored title always
                                ' carries the extra word "مدارس" whether or not the input had it.
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("متصدياموردفتريمدارس") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("متصدي اموردفتري مدارس") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("انباردار")) Then
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("انباردار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two


                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدیر")) And _Val.Contains(_FixFarsi_Hokm("مراكز")) And (_Val.Contains(_FixFarsi_Hokm("راهنمایی")) Or _Val.Contains(_FixFarsi_Hokm("راهنمائی"))) And _Val.Contains(_FixFarsi_Hokm("مشاوره")) Then
                            ' This counselling-centre form is reachable only because the general
                            ' "مدیر" branch excludes it. Moving that branch or loosening its
                            ' exclusion would make this one dead.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مديرمراكزراهنمائيومشاوره") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مديرمراكزراهنمائي ومشاوره") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مشاور")) And _Val.Contains(_FixFarsi_Hokm("تحصيلي")) Then
                            ' Both "مشاور" and "تحصيلي" are required; a title holding only "مشاور"
                            ' matches no branch and falls to the final Else.
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مشاورتحصيلي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مشاور تحصيلي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("کارپرداز")) Then
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("کارپرداز") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two

                        ElseIf _Val.Contains(_FixFarsi_Hokm("كتابدار")) Then
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("كتابدار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two


                        ElseIf _Val.Contains(_FixFarsi_Hokm("حسابدار")) And _Val.Contains(_FixFarsi_Hokm("حسابدار")) And _Val.Contains(_FixFarsi_Hokm("اموال")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("حسابدارواميناموال") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("حسابدار و امين اموال") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("سرپرست")) And _Val.Contains(_FixFarsi_Hokm("بخش")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                ' The stored form includes a parenthesised qualifier that the
                                ' input need not contain. Parentheses are ordinary characters
                                ' inside the quoted literal.
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("سرپرستبخش(كاردانش)") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("سرپرست بخش(كار دانش )") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If


                        ElseIf _Val.Contains(_FixFarsi_Hokm("استاد")) And _Val.Contains(_FixFarsi_Hokm("کار")) Then
                            ' The two words are tested separately, so they may appear apart or
                            ' joined in the input. The filter always uses the joined form.
                            FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("استادکار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مربي")) And _Val.Contains(_FixFarsi_Hokm("امور")) And (_Val.Contains(_FixFarsi_Hokm("راهنمایی")) Or _Val.Contains(_FixFarsi_Hokm("راهنمائی"))) And _Val.Contains(_FixFarsi_Hokm("تربيتي")) And _Val.Contains(_FixFarsi_Hokm("مدارس")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                ' The three "مربي" branches differ only in the school-level word,
                                ' and where two spellings of that word are tested, either is
                                ' accepted.
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربيامورتربيتيمدارسراهنمايي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربي امورتربيتي مدارس راهنمايي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مربي")) And _Val.Contains(_FixFarsi_Hokm("امور")) And (_Val.Contains(_FixFarsi_Hokm("ابتدایي")) Or _Val.Contains(_FixFarsi_Hokm("ابتدائي"))) And _Val.Contains(_FixFarsi_Hokm("تربيتي")) And _Val.Contains(_FixFarsi_Hokm("مدارس")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربيامورتربيتيمدارسابتدائي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربي امورتربيتي مدارس ابتدائي") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مربي")) And _Val.Contains(_FixFarsi_Hokm("امور")) And _Val.Contains(_FixFarsi_Hokm("متوسطه")) And _Val.Contains(_FixFarsi_Hokm("تربيتي")) And _Val.Contains(_FixFarsi_Hokm("مدارس")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربيامورتربيتيمدارسمتوسطه") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مربي امورتربيتي مدارس متوسطه") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If

                        ElseIf _Val.Contains(_FixFarsi_Hokm("مدير")) And _Val.Contains(_FixFarsi_Hokm("آموزگار")) Then
                            If _Var_NameFiled_Match.ToLower.Contains("Index".ToLower) Then
                                ' The general "مدیر" branch excludes titles containing "آموزگار",
                                ' and the "آموزگار" branch excludes "مدير", so a title holding
                                ' both can reach this branch. Its stored form joins the two words
                                ' with a hyphen.
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدير-اموزگار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            Else
                                FullmatchV.RowFilter = _Var_NameFiled_Match & "= '" & _FixFarsi_Hokm("مدير-آموزگار") & "' and " & _Var_NameFiled_Match_Two & "=" & _Var_Value_Match_Temp_Two
                            End If


                        Else
                            ' No keyword matched, so -1 is returned without any further filtering.
                            Return -1
                        End If
                    End If
                End If
                ' One check serves every keyword branch. Exactly one row under the
                ' title-plus-second-field filter gives the result, while zero or several rows fall
                ' through to return 0.
                If FullmatchV.Count = 1 Then
                    Return CLng(FullmatchV(0).Item(_Var_ValueFiled_Return))
                End If
        End Select

        ' Reached by the _Dastgah case and by every search that did not end with exactly one row.
        Return _RetunVal
    End Function


End Class
