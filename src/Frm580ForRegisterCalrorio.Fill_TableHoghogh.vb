' Turns table markup passed in as a string into rows of one table object, chosen by the form's
' current level: the Hokm table, the S36 to S39 tables, or the Vares table. The browser document
' is used only to confirm that the level's element exists and does not show a fixed Persian
' sentence. Every cell value comes from the string argument. Each case drops the table's first
' row, then cuts one row at a time through its closing tr and peels cells off its front at each
' closing td, filling named columns before adding the row. Every cut pairs a 1-based InStr
' position with a 0-based Remove or Substring.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports System.Security
Imports System.Collections.Generic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Imports CrystalDecisions.ReportSource
Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' _Var_Str must hold the markup for the level that _Current_Level names; a level that matches
    ''' none of the six cases leaves every table untouched. Tag searches run on a lowercased copy,
    ''' so tags match in any case. Once the first row is cut, the working text itself is lowercase,
    ''' which is why the "&lt;td&gt;" and "&amp;nbsp;" tests use lowercase literals. A row with too
    ''' few cells ends in a cell read where InStr returns 0, and Substring(0, -1) then throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Sub _Fill_TableHoghogh(ByVal _Var_Str As String)
        ' Substring over the full length yields the whole argument. This remainder loses one row
        ' per pass, and each loop runs until it is empty, so an empty argument adds no rows.
        Dim _Str_Web_Rest As String = _Var_Str.Substring(0, _Var_Str.Length)
        ' This is local to the call, so the leading row is dropped once per call, on the first
        ' pass of whichever case runs.
        Dim _Get_First_Date_Web_Page As Boolean = False
        ' Each row's _Transfer column gets this value before it is incremented, so numbering
        ' starts at 0 in every call. A table of three data rows gets 0, 1 and 2, whatever ids the
        ' page shows.
        Dim _Id_Transfer As Integer = 0
        ' Only one case runs per call, so the flag and counter above always serve a single table.
        Select Case _Current_Level
            Case _Level._Info_Hokm
                Dim objdtrow As DataRow
                ' The field gets a fresh empty table before any check. When the element is missing
                ' or shows the fixed sentence, the field ends up empty rather than keeping rows
                ' from an earlier call.
                objClsHokm_CalrorioView = New ClsHokm_CalrorioView
                ' GetElementById returns Nothing when no element carries the id in _str_Web_Hokm.
                ' Nothing is then parsed, even if _Var_Str holds a full table.
                If Not IsNothing(WbrMain.Document.GetElementById(_str_Web_Hokm)) Then
                    Dim _html As String = WbrMain.Document.GetElementById(_str_Web_Hokm).InnerText()
                    ' Both texts pass through the same normalizer before comparing, so the test
                    ' holds whenever they agree after _FixFarsi_For_Calrorio. On a match, Exit
                    ' Select leaves the method with the new table empty.
                    If ClsGlobal._FixFarsi_For_Calrorio(_html) = ClsGlobal._FixFarsi_For_Calrorio("در حال حاضر اين بخش بدون اطلاعات می باشد") Then
                        Exit Select
                    End If
                    ' In VB a comparison binds tighter than Not, so the first test means the
                    ' length is not zero. Only this loop re-checks the element on each pass; the
                    ' other cases test just the remaining length.
                    Do While Not _Str_Web_Rest.Length = 0 And Not IsNothing(WbrMain.Document.GetElementById(_str_Web_Hokm))
                        ' A new row is made on every pass. It joins the table only at Rows.Add at
                        ' the end of the pass, after all of its columns are set.
                        objdtrow = objClsHokm_CalrorioView.NewRow()
                        Dim _Str_Temp_Web As String = String.Empty
                        ' InStr is 1-based and points at the '<' of the first closing tr. For
                        ' "<tr><td>x</td></tr>" it returns 15, and removing 15 + 4 = 19 characters
                        ' takes everything through that tag's '>'. The same +4 works for any
                        ' five-character tag.
                        Dim _Indx_Position As Integer = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                        ' On the first pass the leading row is cut off unread, and the position is
                        ' recomputed for the row after it. ToLower here lowercases the remainder,
                        ' and every later cut works on that lowercase text.
                        If _Get_First_Date_Web_Page = False Then
                            _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                            _Get_First_Date_Web_Page = True
                        End If
                        ' Substring(0, p + 4) copies one row through the '>' of its closing tr, so
                        ' the cell searches below stay inside this row. The next line drops the
                        ' same span from the remainder.
                        _Str_Temp_Web = _Str_Web_Rest.Substring(0, _Indx_Position + 4)
                        _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                        ' The first two cells of each row are skipped unread. Removing p + 4
                        ' characters drops all text up to and including one closing td: for
                        ' "<td>a</td>", p is 6 and 10 characters go.
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        objdtrow("ID_TbHokm_Transfer") = _Id_Transfer : _Id_Transfer += 1
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        ' Substring(0, p - 1) keeps the text before the closing td, opening tag
                        ' included. The Remove on the next line then moves past this cell.
                        Dim _Str_Temp As String = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        ' The id is whatever follows the first '>' in the cell. For "<td>57",
                        ' InStr gives 4 and Substring(4, 6 - 4) returns "57". Markup after that
                        ' first '>' stays in the value.
                        objdtrow("Id_TbHokm") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        ' Date cells only lose the literal "<td>" and their outer spaces, so an
                        ' opening tag with attributes would stay in the value. No "&nbsp;" rule
                        ' applies here, so a blank date cell is stored as that entity text.
                        objdtrow("Dtstart") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        ' Each column is read and then removed in turn. The order of assignments
                        ' must match the cell order on the page, because nothing ties a column to
                        ' a header.
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        ' Some reads lowercase the text again and some do not. After the first cut
                        ' everything here is already lowercase, so both forms give the same value.
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("DtEnd") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' A blank cell on the page holds "&nbsp;". It is stored as 0 instead of
                        ' that text, and the same rule repeats for the numeric columns below.
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("Per") = 0
                        Else
                            objdtrow("Per") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' The cell's text is normalized, and its single quotes are doubled so it
                        ' stays a valid RowFilter string literal. It is then matched against
                        ' Name_Domain in a _Rotbe domain table built anew for each row.
                        ' RotbeShoghli is set only on exactly one match; with none or several
                        ' matches, the column keeps whatever NewRow gave it.
                        Dim objView As New DataView
                        objView.Table = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
                        objView.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_For_Calrorio(_Str_Temp.Replace("<TD>".ToLower, "").Trim).Replace("'", "''") & "'"
                        If objView.Count = 1 Then objdtrow("RotbeShoghli") = CStr(objView.Item(0)("Id_Domain"))
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("Tabaghe") = 0
                        Else
                            objdtrow("Tabaghe") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Text_TbXPost") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        ' The same cell is rewritten: dots are stripped, the text is normalized
                        ' with _FixFarsi_For_Calrorio, and the letter pair ئي is then replaced
                        ' with يي, so Text_TbXPost holds that form.
                        objdtrow("Text_TbXPost") = ClsGlobal._FixFarsi_For_Calrorio(objdtrow("Text_TbXPost").ToString.Replace(".", "")).Replace("ئي", "يي")
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' Rank is set to 0 whatever this cell holds. The Remove below still passes
                        ' over the cell, so the next read lands on the Shoghl cell.
                        objdtrow("Rank") = 0
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("Shoghl") = 0
                        Else
                            objdtrow("Shoghl") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("FogholadeModiriat") = 0
                        Else
                            objdtrow("FogholadeModiriat") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("Shaghel") = 0
                        Else
                            objdtrow("Shaghel") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("TafavotTatbigh") = 0
                        Else
                            objdtrow("TafavotTatbigh") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("FogholadeIsarGari") = 0
                        Else
                            objdtrow("FogholadeIsarGari") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("FogholadeKhas") = 0
                        Else
                            objdtrow("FogholadeKhas") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("KhGang") = 0
                        Else
                            objdtrow("KhGang") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("FogholAdeNeshanhaiDolai") = 0
                        Else
                            objdtrow("FogholAdeNeshanhaiDolai") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("FogholadeShoghl") = 0
                        Else
                            objdtrow("FogholadeShoghl") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("FogholadeSakhtiKar") = 0
                        Else
                            objdtrow("FogholadeSakhtiKar") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        ' Dim with an initializer runs on every pass, so this starts at 0 for each
                        ' row. It is shared by the four sayer pairs and set back to 0 before each
                        ' later pair's lookup, so a code name that matches no single domain row
                        ' stores 0.
                        Dim _Index_Comvert_Num As Integer = 0
                        ' One view over the _Type_Sayer_Calrorio domain table serves all four
                        ' pairs of this row; each name lookup only replaces its RowFilter.
                        Dim objView_Domain_For_Sayer As New DataView
                        objView_Domain_For_Sayer.Table = New ClsDomain(ClsGlobal._Enum._Type_Sayer_Calrorio, False)
                        '' sayer 1 ''''''''''''''''''''''''''''
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' Each pair spans two cells, read in either order. If the first cell is
                        ' numeric, it is the Sayer_1 amount and the second is CodePardakht_Sayer1;
                        ' otherwise the first is the code and the second the amount. For example,
                        ' "2500" then "14" give Sayer_1 = 2500 and code 14, while a name then
                        ' "2500" give the looked-up code and Sayer_1 = 2500. Both branches consume
                        ' exactly two cells.
                        If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_1") = 0
                            Else
                                objdtrow("Sayer_1") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            ' With the amount taken, the next cell is read as the code: a blank
                            ' cell stores 0, and any other text is stored unchanged.
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer1") = 0
                            Else
                                objdtrow("CodePardakht_Sayer1") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        Else
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            ' A blank code cell lands here, because "&nbsp;" is not numeric, and
                            ' stores code 0.
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer1") = 0
                            Else
                                ' A numeric code cell becomes an Integer through late conversion,
                                ' which Option Strict Off allows. Digits beyond the Integer range
                                ' make this assignment throw OverflowException.
                                If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                                    _Index_Comvert_Num = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                                Else
                                    ' The name is normalized with _FixFarsi_Hokm, not
                                    ' _FixFarsi_For_Calrorio, before matching. Quotes are doubled as
                                    ' in the rank lookup.
                                    objView_Domain_For_Sayer.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(_Str_Temp.Replace("<TD>".ToLower, "").Trim).Replace("'", "''") & "'"
                                    ' Id_Domain is taken only when exactly one domain row has that
                                    ' normalized name, so an unknown or ambiguous name leaves the
                                    ' code at 0.
                                    If objView_Domain_For_Sayer.Count = 1 Then _Index_Comvert_Num = objView_Domain_For_Sayer.Item(0)("Id_Domain")
                                End If
                                ' Unlike RotbeShoghli, the code column is written in every
                                ' non-blank case, so an unmatched name stores 0 instead of leaving
                                ' the column unset.
                                objdtrow("CodePardakht_Sayer1") = _Index_Comvert_Num
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            ' Once the code cell is passed, the next cell supplies the Sayer_1
                            ' amount under the same blank-to-0 rule.
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_1") = 0
                            Else
                                objdtrow("Sayer_1") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        End If
                        ''''''''''''''''''''''''''''''''''    sayer 2   ''''
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' The second pair repeats the two-way reading of the first. It writes
                        ' Sayer_2 and CodePardakht_Sayer2 and reuses the same domain view with a
                        ' new filter.
                        If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_2") = 0
                            Else
                                objdtrow("Sayer_2") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer2") = 0
                            Else
                                objdtrow("CodePardakht_Sayer2") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        Else
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer2") = 0
                            Else
                                _Index_Comvert_Num = 0
                                If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                                    _Index_Comvert_Num = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                                Else
                                    objView_Domain_For_Sayer.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(_Str_Temp.Replace("<TD>".ToLower, "").Trim).Replace("'", "''") & "'"
                                    If objView_Domain_For_Sayer.Count = 1 Then _Index_Comvert_Num = objView_Domain_For_Sayer.Item(0)("Id_Domain")
                                End If
                                objdtrow("CodePardakht_Sayer2") = _Index_Comvert_Num
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_2") = 0
                            Else
                                objdtrow("Sayer_2") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        End If
                        ''''''''''''''''''''''''sayer 3 ''''''''''''
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' The third pair follows the same rule for Sayer_3 and
                        ' CodePardakht_Sayer3: a numeric first cell is the amount, and anything
                        ' else is the code.
                        If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_3") = 0
                            Else
                                objdtrow("Sayer_3") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer3") = 0
                            Else
                                objdtrow("CodePardakht_Sayer3") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        Else
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer3") = 0
                            Else
                                _Index_Comvert_Num = 0
                                If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                                    _Index_Comvert_Num = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                                Else
                                    objView_Domain_For_Sayer.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(_Str_Temp.Replace("<TD>".ToLower, "").Trim).Replace("'", "''") & "'"
                                    If objView_Domain_For_Sayer.Count = 1 Then _Index_Comvert_Num = objView_Domain_For_Sayer.Item(0)("Id_Domain")
                                End If
                                objdtrow("CodePardakht_Sayer3") = _Index_Comvert_Num
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_3") = 0
                            Else
                                objdtrow("Sayer_3") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        End If
                        '''''''''''''''''   sayer4   ''''''''''''''''''''''
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' The fourth and last pair fills Sayer_4 and CodePardakht_Sayer4. Each
                        ' pair takes two cells in either branch, so the four pairs always consume
                        ' eight cells and the next read is Vige.
                        If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_4") = 0
                            Else
                                objdtrow("Sayer_4") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer4") = 0
                            Else
                                objdtrow("CodePardakht_Sayer4") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        Else
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("CodePardakht_Sayer4") = 0
                            Else
                                _Index_Comvert_Num = 0
                                If IsNumeric(_Str_Temp.Replace("<TD>".ToLower, "").Trim) Then
                                    _Index_Comvert_Num = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                                Else
                                    objView_Domain_For_Sayer.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(_Str_Temp.Replace("<TD>".ToLower, "").Trim).Replace("'", "''") & "'"
                                    If objView_Domain_For_Sayer.Count = 1 Then _Index_Comvert_Num = objView_Domain_For_Sayer.Item(0)("Id_Domain")
                                End If
                                objdtrow("CodePardakht_Sayer4") = _Index_Comvert_Num
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                            _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                            If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                                objdtrow("Sayer_4") = 0
                            Else
                                objdtrow("Sayer_4") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                            End If
                            _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        End If
                        ' The fixed column order resumes here. Vige, Tadil, TafavotBandYe98 and
                        ' FogholadeRotbeBandi each store 0 for a blank cell, and MSum follows. A
                        ' full Hokm row needs 33 cells, counting the two skipped ones.
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("Vige") = 0
                        Else
                            objdtrow("Vige") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("Tadil") = 0
                        Else
                            objdtrow("Tadil") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("TafavotBandYe98") = 0
                        Else
                            objdtrow("TafavotBandYe98") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        If _Str_Temp.Replace("<TD>".ToLower, "").Trim = "&nbsp;" Then
                            objdtrow("FogholadeRotbeBandi") = 0
                        Else
                            objdtrow("FogholadeRotbeBandi") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        End If
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' Unlike the columns above, the total is stored as read, with no "&nbsp;"
                        ' substitution.
                        objdtrow("MSum") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        ' Any cells left after MSum are passed over. The search now targets the
                        ' row's closing tr, which is still at the end of the row copy because each
                        ' earlier cut stopped at a closing td.
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TR>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' The row joins the table only here. An exception while reading any cell
                        ' ends the method before this point, so that row is lost, while rows added
                        ' on earlier passes stay in the table.
                        objClsHokm_CalrorioView.Rows.Add(objdtrow)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        ' Once only the closing tbody and table tags remain, the remainder is
                        ' cleared and the loop stops. The comparison is exact and lowercase,
                        ' matching the remainder lowercased by the cuts, so it needs those two
                        ' tags with nothing between them.
                        If _Str_Web_Rest = "</TBODY></Table>".ToLower Then
                            _Str_Web_Rest = String.Empty
                        End If
                    Loop
                End If
            ' Case S36 fills ClsTbOne with the same cutting scheme. Three of its cells, those for
            ' ID_TabOne, ID_TbH580 and _ID_TbUser, are read through the '>' split; the rest only
            ' lose their opening td. A full row needs 15 cells.
            Case _Level._Info_S36
                Dim objdtrow As DataRow
                ' As in the Hokm case, the table is replaced before the check on the
                ' _str_Web_savabegh36 element, so a missing element or the fixed sentence leaves
                ' it empty.
                objClsTbOne = New ClsTbOne
                If Not IsNothing(WbrMain.Document.GetElementById(_str_Web_savabegh36)) Then
                    Dim _html As String = WbrMain.Document.GetElementById(_str_Web_savabegh36).InnerText()
                    If ClsGlobal._FixFarsi_For_Calrorio(_html) = ClsGlobal._FixFarsi_For_Calrorio("در حال حاضر اين بخش بدون اطلاعات می باشد") Then
                        Exit Select
                    End If
                    ' A While test on an Integer relies on Option Strict Off: a nonzero length
                    ' converts to True. Unlike the Hokm loop, this loop does not check the element
                    ' again on later passes.
                    Do While _Str_Web_Rest.Length
                        objdtrow = objClsTbOne.NewRow()
                        Dim _Str_Temp_Web As String = String.Empty
                        Dim _Indx_Position As Integer = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                        ' The leading row is dropped once, as in the Hokm case; later passes use
                        ' the position found just above.
                        If _Get_First_Date_Web_Page = False Then
                            _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                            _Get_First_Date_Web_Page = True
                        End If
                        _Str_Temp_Web = _Str_Web_Rest.Substring(0, _Indx_Position + 4)
                        _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        Dim _Str_Temp As String = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        objdtrow("ID_TabOne") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        ' Numbering comes from the same per-call counter, so the first data row
                        ' gets 0 here too.
                        objdtrow("ID_TabOne_Transfer") = _Id_Transfer : _Id_Transfer += 1
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        ' The fourth cell is cut at its first '>' like the id cell, so it needs no
                        ' "<td>" stripping.
                        objdtrow("ID_TbH580") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("Sharhe_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("StartDate_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("EndDate_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        ' The _ID_TbUser cell is also split at its first '>'. The seven cells
                        ' after it are plain text columns.
                        objdtrow("_ID_TbUser") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' Days, months and years are stored as the page text, with no "&nbsp;"
                        ' substitution.
                        objdtrow("Days_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Month_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Years_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' The four Bime columns come next, stored in the same plain form as the
                        ' days, months and years before them.
                        objdtrow("SharheBime_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("DaysBime_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("MonthsBime_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("YearsBime_TbOne") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        ' Cells after YearsBime_TbOne, if any, are discarded with the rest of the
                        ' row through its closing tr.
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TR>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objClsTbOne.Rows.Add(objdtrow)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        ' This is the same end test as in the Hokm case. Without it, the next pass
                        ' would look for a row in those closing tags, find no closing tr, and fail
                        ' on a cell read.
                        If _Str_Web_Rest = "</TBODY></Table>".ToLower Then
                            _Str_Web_Rest = String.Empty
                        End If
                    Loop
                End If
            ' Case S37 fills ClsTbTwo from nine cells per row: the two skipped cells, the id
            ' through the '>' split, then Sharhe_TbTwo, the two dates, and the days, months and
            ' years as plain text.
            Case _Level._Info_S37
                Dim objdtrow As DataRow
                objClsTbTwo = New ClsTbTwo
                ' The element is looked up by _str_Web_savabegh37, but the cells still come from
                ' the argument string.
                If Not IsNothing(WbrMain.Document.GetElementById(_str_Web_savabegh37)) Then
                    Dim _html As String = WbrMain.Document.GetElementById(_str_Web_savabegh37).InnerText()
                    If ClsGlobal._FixFarsi_For_Calrorio(_html) = ClsGlobal._FixFarsi_For_Calrorio("در حال حاضر اين بخش بدون اطلاعات می باشد") Then
                        Exit Select
                    End If
                    Do While _Str_Web_Rest.Length
                        objdtrow = objClsTbTwo.NewRow()
                        Dim _Str_Temp_Web As String = String.Empty
                        Dim _Indx_Position As Integer = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                        If _Get_First_Date_Web_Page = False Then
                            _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                            _Get_First_Date_Web_Page = True
                        End If
                        _Str_Temp_Web = _Str_Web_Rest.Substring(0, _Indx_Position + 4)
                        _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        Dim _Str_Temp As String = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        objdtrow("ID_TbTwo") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        objdtrow("ID_TbTwo_Transfer") = _Id_Transfer : _Id_Transfer += 1
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("Sharhe_TbTwo") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("StartDate_TbTwo") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("EndDate_TbTwo") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Days_TbTwo") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Months_TbTwo") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Years_TbTwo") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TR>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' As in the other cases, the row is added after its last column is set,
                        ' and cells past Years_TbTwo are dropped.
                        objClsTbTwo.Rows.Add(objdtrow)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        If _Str_Web_Rest = "</TBODY></Table>".ToLower Then
                            _Str_Web_Rest = String.Empty
                        End If
                    Loop
                End If
            ' Case S38 has the same nine-cell shape as S37 but writes ClsTbThree. Each case
            ' carries its own copy of the steps, so a change made to one does not reach the other.
            Case _Level._Info_S38
                Dim objdtrow As DataRow
                objClsTbThree = New ClsTbThree
                ' The presence and fixed-sentence checks here use _str_Web_savabegh38.
                If Not IsNothing(WbrMain.Document.GetElementById(_str_Web_savabegh38)) Then
                    Dim _html As String = WbrMain.Document.GetElementById(_str_Web_savabegh38).InnerText()
                    If ClsGlobal._FixFarsi_For_Calrorio(_html) = ClsGlobal._FixFarsi_For_Calrorio("در حال حاضر اين بخش بدون اطلاعات می باشد") Then
                        Exit Select
                    End If
                    Do While _Str_Web_Rest.Length
                        objdtrow = objClsTbThree.NewRow()
                        Dim _Str_Temp_Web As String = String.Empty
                        Dim _Indx_Position As Integer = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                        If _Get_First_Date_Web_Page = False Then
                            _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                            _Get_First_Date_Web_Page = True
                        End If
                        _Str_Temp_Web = _Str_Web_Rest.Substring(0, _Indx_Position + 4)
                        _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        Dim _Str_Temp As String = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        objdtrow("ID_TbThree") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        objdtrow("ID_TbThree_Transfer") = _Id_Transfer : _Id_Transfer += 1
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("Sharhe_TbThree") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("StartDate_TbThree") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("EndDate_TbThree") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Days_TbThree") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Months_TbThree") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Years_TbThree") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TR>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objClsTbThree.Rows.Add(objdtrow)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        ' The loop stops when only the closing tbody and table tags are left.
                        If _Str_Web_Rest = "</TBODY></Table>".ToLower Then
                            _Str_Web_Rest = String.Empty
                        End If
                    Loop
                End If
            ' Case S39 reads fourteen cells per row into ClsTbFour: two skipped, the id through
            ' the '>' split, and eleven plain text columns from Sharh_TbFour to DtVariz_TbFour,
            ' none with a "&nbsp;" rule.
            Case _Level._Info_S39
                Dim objdtrow As DataRow
                objClsTbFour = New ClsTbFour
                ' The presence and fixed-sentence checks here use _str_Web_savabegh39.
                If Not IsNothing(WbrMain.Document.GetElementById(_str_Web_savabegh39)) Then
                    Dim _html As String = WbrMain.Document.GetElementById(_str_Web_savabegh39).InnerText()
                    If ClsGlobal._FixFarsi_For_Calrorio(_html) = ClsGlobal._FixFarsi_For_Calrorio("در حال حاضر اين بخش بدون اطلاعات می باشد") Then
                        Exit Select
                    End If
                    Do While _Str_Web_Rest.Length
                        objdtrow = objClsTbFour.NewRow()
                        Dim _Str_Temp_Web As String = String.Empty
                        Dim _Indx_Position As Integer = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                        If _Get_First_Date_Web_Page = False Then
                            _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                            _Get_First_Date_Web_Page = True
                        End If
                        _Str_Temp_Web = _Str_Web_Rest.Substring(0, _Indx_Position + 4)
                        _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        Dim _Str_Temp As String = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        objdtrow("ID_TbFour") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        objdtrow("ID_TbFour_Transfer") = _Id_Transfer : _Id_Transfer += 1
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("Sharh_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("DtStart_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("DtEnd_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Day_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Month_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Year_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("DayToDay_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("MabKsr_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("bedhi_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("SnMadrak_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("DtVariz_TbFour") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        'end '
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TR>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objClsTbFour.Rows.Add(objdtrow)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        If _Str_Web_Rest = "</TBODY></Table>".ToLower Then
                            _Str_Web_Rest = String.Empty
                        End If
                    Loop
                End If
            ' Case Vares reads seventeen cells per row into ClsTbVares_CalrorioView. Only the
            ' ID_TbVares cell goes through the '>' split; ID_TbUser is read as plain text here,
            ' unlike _ID_TbUser in the S36 case.
            Case _Level._Info_Vares
                Dim objdtrow As DataRow
                objClsTbVares_CalrorioView = New ClsTbVares_CalrorioView
                ' The element id comes from _str_Web_Vares; the markup itself still comes from the
                ' argument.
                If Not IsNothing(WbrMain.Document.GetElementById(_str_Web_Vares)) Then
                    Dim _html As String = WbrMain.Document.GetElementById(_str_Web_Vares).InnerText()
                    If ClsGlobal._FixFarsi_For_Calrorio(_html) = ClsGlobal._FixFarsi_For_Calrorio("در حال حاضر اين بخش بدون اطلاعات می باشد") Then
                        Exit Select
                    End If
                    Do While _Str_Web_Rest.Length
                        objdtrow = objClsTbVares_CalrorioView.NewRow()
                        Dim _Str_Temp_Web As String = String.Empty
                        Dim _Indx_Position As Integer = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                        If _Get_First_Date_Web_Page = False Then
                            _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                            _Indx_Position = InStr(_Str_Web_Rest.ToLower, "</TR>".ToLower)
                            _Get_First_Date_Web_Page = True
                        End If
                        _Str_Temp_Web = _Str_Web_Rest.Substring(0, _Indx_Position + 4)
                        _Str_Web_Rest = _Str_Web_Rest.ToLower.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        Dim _Str_Temp As String = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp.ToLower, ">".ToLower)
                        objdtrow("ID_TbVares") = _Str_Temp.ToLower.Substring(_Indx_Position, _Str_Temp.Length - _Indx_Position)
                        objdtrow("ID_TbVares_Transfer") = _Id_Transfer : _Id_Transfer += 1
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("ID_TbUser") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.ToLower.Substring(0, _Indx_Position - 1)
                        objdtrow("Name_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Family_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("NFather_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Code_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("ShSh_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Msodor_Calrorio_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        ' The Msodor cell is written to two columns, so Msodor_Calrorio_TbVares
                        ' and TeXt_TbXCity hold the same text in each row.
                        objdtrow("TeXt_TbXCity") = objdtrow("Msodor_Calrorio_TbVares")
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("DtBorn_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Nesbat_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Jens_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Danesh_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Bandg_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("ShHesab_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TD>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        objdtrow("Shobe_TbVares") = _Str_Temp.Replace("<TD>".ToLower, "").Trim
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        _Indx_Position = InStr(_Str_Temp_Web.ToLower, "</TR>".ToLower)
                        _Str_Temp = _Str_Temp_Web.Substring(0, _Indx_Position - 1)
                        ' Cells past Shobe_TbVares are passed over with the closing tr once the
                        ' row is added.
                        objClsTbVares_CalrorioView.Rows.Add(objdtrow)
                        _Str_Temp_Web = _Str_Temp_Web.Remove(0, _Indx_Position + 4).Trim
                        ' The loop stops on the same exact closing-tag test as the other cases.
                        If _Str_Web_Rest = "</TBODY></Table>".ToLower Then
                            _Str_Web_Rest = String.Empty
                        End If
                    Loop
                End If
        End Select
    End Sub
End Class
