' Compares one row of the section picked by _Current_Level between a form grid's data and the
' matching Calrorio-side table (objClsHokm_CalrorioView, objClsTbOne to objClsTbFour,
' objClsTbVares_CalrorioView), and stores the verdict as one row of _Var_Table_Moddified. Rows are
' paired by position: the grid row at _Var_Index is read through a DataView, and the counterpart
' is the table row at the same index, whose transfer-ID column must also equal that index for most
' date branches. Grid dates written as yyyy/mm/dd are turned into yyyymmdd integers so they can be
' compared with the numeric counterpart columns. Grids and tables must be filled before a call,
' and the caller must read _Var_Table_Moddified before the next call replaces it.
Imports Janus.Windows.GridEX
Imports System.Data.SqlClient

Partial Public Class Frm580ForRegisterCalrorio
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Codes written to _Type_Moddified: 1 when _Var_Index is past the last counterpart row, 3 when
    ''' only the counterpart has a row there or the periods fall outside the accepted overlap rules,
    ''' 2 when the periods overlap in an accepted way or a compared field differs, and 0 when start
    ''' date, end date and every compared field agree. The verdict is not returned; it is the single
    ''' row left in _Var_Table_Moddified. With the default index 0 the first rows of both sides are
    ''' compared.
    ''' </summary>
    Sub _Compare(Optional ByVal _Var_Index As Integer = 0)
        ' In the Info_Hokm case this empty view is thrown away for the grid's own DataView. In
        ' every other case only its Table is set, so it becomes a separate view over the grid's
        ' table, and a RowFilter set on it does not change what the grid shows.
        Dim _View As New DataView
        Dim Tbl As New DataTable("Khata")
        Tbl.Columns.Add("Field", GetType(String))
        Tbl.Columns.Add("Msg", GetType(String))
        Tbl.Columns.Add("Type", GetType(Integer))
        Dim _OK As Boolean = True
        Dim _Forsat As Boolean = False
        Dim _Per As Integer = 0
        ' A new table is made on every call, so after the call it holds at most one row, the one
        ' for the index passed in. A caller that compares several indexes must read the row after
        ' each call. A _Current_Level value that matches none of the cases below leaves the table
        ' empty.
        _Var_Table_Moddified = New Table_Moddified


        ' For the Info_Hokm case, _StartDate holds the grid date text and _Dtstart and _Dtend hold
        ' its yyyymmdd integer form. The same text variable is reused for the end date.
        Dim _StartDate As String
        Dim _Dtstart As Integer
        Dim _EndDate As String
        Dim _Dtend As Integer
        Dim _viewForsat As DataView


        ' _Txt_S36 keeps the grid post text and _Txt_S36_Calrorio keeps its form after
        ' _FixFarsi_For_Calrorio, so the conversion is done once and then compared in the
        ' Info_Hokm field check.
        Dim _Txt_S36 As String
        Dim _Txt_S36_Calrorio As String
        Dim _Row As DataRow
        ' These S37 variables are shared by the Info_S36 and Info_S37 cases. _StartDate_S37 is
        ' reused for both the start and the end text, and the Integer _EndDate_S37 receives the
        ' parsed end date.
        Dim _StartDate_S37 As String
        Dim _DtStart_S37 As Integer
        Dim _EndDate_S37 As Integer
        Dim _DtEnd_S37 As Integer
        Dim _Text_S37 As String
        Dim _Text_S37_Calrorio As String
        Dim _StartDate_S38 As String
        Dim _DtStart_S38 As Integer
        Dim _EndDate_S38 As Integer
        Dim _DtEnd_S38 As Integer
        Dim _Text_S38 As String
        Dim _Text_S38_Calrorio As String

        ' For Info_S39 the String variables hold the grid date texts and the Integer variables
        ' hold their yyyymmdd forms; _DtmadrakS39 and _DtvarizS39 come from the document and
        ' deposit dates.
        Dim _DtStart_S39 As String
        Dim _DtEnd_S39 As String
        Dim _DtMadrak_S39 As String
        Dim _DtVariz_S39 As String
        Dim _DtStartNum_S39 As Integer
        Dim _DtEndNum_S39 As Integer

        Dim _DtmadrakS39 As Integer
        Dim _DtvarizS39 As Integer
        Dim _SnMadrak_S39 As String
        Dim _SnMadrak_S39_Calrorio As String

        Dim _Sharh_S39 As String
        Dim _Sharh_S39_Calrorio As String
        Dim _Nesbat As String
        Dim _Jenseat As String
        Dim _DtBorn As String

        Dim _Dtborn_S311 As Integer
        Dim _Ssname As String
        Dim _Sshobe As Short
        Dim _Shahrestan As String
        Dim _Sssh As Short
        Dim _NamF As String
        Dim _Name_F As String
        Dim _Shbank As String
        ' In the Info_Vares case these Boolean flags come from the grid row, and each matching
        ' _Calrorio string holds the word that the flag maps to, so it can be compared with the
        ' text stored on the Calrorio side.
        Dim _Malol As Boolean
        Dim _Malul_Calrorio As String
        Dim _Daneshjo As Boolean
        Dim _Danesh_Calrorio As String
        Dim _Nesbat_Calrorio As String
        Dim _Jenseat_Calrorio As String
        Dim _Family As String
        Dim _Bandg As Boolean
        Dim _Bandg_Calrorio As String

        ' Each level reads a different grid and counterpart table, but all of them follow the same
        ' outline: build a new result row, decide its code, then append it.
        Select Case _Current_Level
            Case _Level._Info_Hokm

                ' CType returns the same DataView object that the grid is bound to, so the
                ' RowFilter set next also changes which rows the grid shows. The grid's DataSource
                ' must be a DataView here, or the cast throws InvalidCastException.
                _View = CType(grdinfo.DataSource, DataView)
                ' In a DataView filter AND binds tighter than OR, so the expression reads as "Show
                ' is null or (Show = 1X and Shoghl<>0)", and rows with a null Show pass whatever
                ' their Shoghl is. In the usual case the region's numeric value is written after
                ' the digit 1; a region value of 7 gives "Show = 17". The three listed regions use
                ' "Show > 1000" instead.
                _View.RowFilter = "Show is null " _
                                  + IIf(_CurrentMantaghe <> _Manategh._Tehran_Shahr_Bazneshastegi _
                                  And _CurrentMantaghe <> _Manategh._Setad_MadaresGhir _
                                  And _CurrentMantaghe <> _Manategh._Test, " or Show = 1" & _CurrentMantaghe _
                                  , " or Show > 1000") + " and " _
                                  + "Shoghl" + "<>0"

                ' _Count adds up Per over every Calrorio row and skips nulls. The total is used
                ' only by the 720 check further down. Example: Per values 300, null and 400 give
                ' 700.
                Dim _Count As Integer = 0
                For Each _Row In objClsHokm_CalrorioView.Rows
                    If Not IsDBNull(_Row("Per")) Then
                        _Count += _Row("Per")
                    End If
                Next
                ' The new row carries the index at once, while its type stays null until one of
                ' the branches below sets it.
                _Row = _Var_Table_Moddified.NewRow()
                _Row(_Index_Moddified) = _Var_Index
                ' An index past the last Calrorio row is code 1. This also covers an empty
                ' Calrorio table, since 0 > -1; with 3 Calrorio rows, index 3 gives 1.
                If _Var_Index > objClsHokm_CalrorioView.Rows.Count - 1 Then
                    _Row(_Type_Moddified) = CStr(1)
                Else
                    ' Because the outer test already keeps the index below the Calrorio row count,
                    ' this test in effect checks that the filtered grid view also has a row at
                    ' this position.
                    If _Var_Index < _View.Count And _Var_Index < objClsHokm_CalrorioView.Rows.Count Then
                        ' A null start becomes 1000/01/01. The text is cut at fixed offsets, so it
                        ' must be in yyyy/mm/dd form: 1399/05/12 gives 1399*10000 + 5*100 + 12 =
                        ' 13990512, and the null default gives 10000101.
                        _StartDate = IIf(IsDBNull(_View(_Var_Index)("Dtstart")), "1000/01/01", _View(_Var_Index)("Dtstart"))
                        _Dtstart = _StartDate.Substring(0, 4) * 10000 + _
                            _StartDate.Substring(5, 2) * 100 + _
                            _StartDate.Substring(8, 2)
                        ' The end date is parsed the same way into _Dtend, reusing the text
                        ' variable; a null end also becomes 10000101.
                        _StartDate = IIf(IsDBNull(_View(_Var_Index)("DtEnd")), "1000/01/01", _View(_Var_Index)("DtEnd"))
                        _Dtend = _StartDate.Substring(0, 4) * 10000 + _
                           _StartDate.Substring(5, 2) * 100 + _
                           _StartDate.Substring(8, 2)

                        ' This is an exact match: the Calrorio transfer ID equals the position,
                        ' and both yyyymmdd dates are equal, so the Calrorio Dtstart and DtEnd
                        ' columns must hold numbers in that same form. Only in this branch are the
                        ' fields compared one by one.
                        If objClsHokm_CalrorioView.Rows(_Var_Index)("ID_TbHokm_Transfer") = _Var_Index And objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") = _Dtstart And _Dtend = objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd") Then
                            ' A null post text becomes an empty string before conversion, and the
                            ' Calrorio side is handled the same way inside the condition below.
                            _Txt_S36 = (IIf(IsDBNull(_View(_Var_Index)("Text_TbXPost")), "", _View(_Var_Index)("Text_TbXPost")))
                            _Txt_S36_Calrorio = _FixFarsi_For_Calrorio(_Txt_S36)
                            ' Nulls count as 0 on both sides, so a null and a zero are equal. The
                            ' post text is passed through _FixFarsi_For_Calrorio on both sides, so
                            ' only the converted forms are compared.
                            If IIf(IsDBNull(_View(_Var_Index)("Per")), 0, _View(_Var_Index)("Per")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Per")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Per")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("RotbeShoghli")), 0, _View(_Var_Index)("RotbeShoghli")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("RotbeShoghli")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("RotbeShoghli")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Tabaghe")), 0, _View(_Var_Index)("Tabaghe")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Tabaghe")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Tabaghe")) _
                            Or False And (IIf(IsDBNull(_View(_Var_Index)("Rank")), 0, _View(_Var_Index)("Rank")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Rank")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Rank"))) _
                            Or _Txt_S36_Calrorio <> _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Text_TbXPost")), "", objClsHokm_CalrorioView.Rows(_Var_Index)("Text_TbXPost"))) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Shoghl")), 0, _View(_Var_Index)("Shoghl")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Shoghl")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Shoghl")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("FogholadeModiriat")), 0, _View(_Var_Index)("FogholadeModiriat")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeModiriat")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeModiriat")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Shaghel")), 0, _View(_Var_Index)("Shaghel")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Shaghel")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Shaghel")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("TafavotTatbigh")), 0, _View(_Var_Index)("TafavotTatbigh")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotTatbigh")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotTatbigh")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("FogholadeIsarGari")), 0, _View(_Var_Index)("FogholadeIsarGari")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeIsarGari")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeIsarGari")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("KhGang")), 0, _View(_Var_Index)("KhGang")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("KhGang")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("KhGang")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("FogholAdeNeshanhaiDolai")), 0, _View(_Var_Index)("FogholAdeNeshanhaiDolai")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholAdeNeshanhaiDolai")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholAdeNeshanhaiDolai")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("FogholadeShoghl")), 0, _View(_Var_Index)("FogholadeShoghl")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeShoghl")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeShoghl")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("FogholadeSakhtiKar")), 0, _View(_Var_Index)("FogholadeSakhtiKar")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeSakhtiKar")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeSakhtiKar")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Sayer_1")), 0, _View(_Var_Index)("Sayer_1")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_1")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_1")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Sayer_2")), 0, _View(_Var_Index)("Sayer_2")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_2")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_2")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Sayer_3")), 0, _View(_Var_Index)("Sayer_3")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_3")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_3")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Sayer_4")), 0, _View(_Var_Index)("Sayer_4")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_4")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_4")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("FogholadeKhas")), 0, _View(_Var_Index)("FogholadeKhas")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeKhas")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeKhas")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Vige")), 0, _View(_Var_Index)("Vige")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Vige")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Vige")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Tadil")), 0, _View(_Var_Index)("Tadil")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Tadil")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Tadil")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("TafavotBandYe98")), 0, _View(_Var_Index)("TafavotBandYe98")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotBandYe98")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotBandYe98")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("FogholadeRotbeBandi")), 0, _View(_Var_Index)("FogholadeRotbeBandi")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeRotbeBandi")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeRotbeBandi")) Then
                                ' A single differing field in the list is enough for 2. The Rank
                                ' term is joined as "False And (...)", which is always False, so
                                ' Rank never changes the result.
                                _Row(_Type_Moddified) = CStr(2)
                            Else
                                ' Code 0 means both dates matched exactly and every listed field
                                ' was equal after nulls were read as 0 or as an empty text.
                                _Row(_Type_Moddified) = CStr(0)
                            End If
                        ElseIf objClsHokm_CalrorioView.Rows(_Var_Index)("ID_TbHokm_Transfer") = _Var_Index And objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") <= _Dtstart And _Dtend <= objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd") _
                             Or (_Dtstart <= objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") _
                             And _Dtend <= objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd") _
                             And _Var_Index = 0) _
                             Or objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") <= _Dtstart _
                             And objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd") <= _Dtend _
                             And _Var_Index = objClsHokm_CalrorioView.Rows.Count - 1 Then
                            ' The condition above is three groups joined by Or, because And binds
                            ' tighter than Or. The groups are: the ID matches and the grid period
                            ' lies inside the Calrorio one; the first row (index 0) starts no
                            ' later and ends no later than its counterpart; or the last row starts
                            ' no earlier and ends no earlier. Example: Calrorio 13990101–13991229
                            ' with grid 13990301–13990601 and a matching ID falls in the first
                            ' group.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf objClsHokm_CalrorioView.Rows(_Var_Index)("ID_TbHokm_Transfer") = _Var_Index And _
                                _Var_Index > 0 AndAlso _
                                (_Dtstart <= objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") _
                                 And _Dtend <= objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd") _
                                 And _Dtstart >= objClsHokm_CalrorioView.Rows(_Var_Index - 1)("DtEnd")) Then
                            ' AndAlso skips the bracket when the ID does not match or the index is
                            ' 0, so Rows(_Var_Index - 1) is never read for the first row. The
                            ' branch accepts a grid period that starts at or after the previous
                            ' Calrorio row's end and does not reach past this row's start or end.
                            ' Example: previous end 13981229, this Calrorio row 13990101–13991229,
                            ' grid 13981229–13991001 gives 2.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (objClsHokm_CalrorioView.Rows(_Var_Index)("ID_TbHokm_Transfer") = _Var_Index _
                        And _Var_Index < objClsHokm_CalrorioView.Rows.Count - 1) _
                               AndAlso (_Dtstart >= objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") _
                        And _Dtend >= objClsHokm_CalrorioView.Rows(_Var_Index)("DtEnd") _
                        And _Dtend <= objClsHokm_CalrorioView.Rows(_Var_Index + 1)("Dtstart")) _
                        Or objClsHokm_CalrorioView.Rows(_Var_Index)("ID_TbHokm_Transfer") = _Var_Index And _
                         _Var_Index = objClsHokm_CalrorioView.Rows.Count - 1 Then
                            ' AndAlso protects Rows(_Var_Index + 1) on the last row. The Or group
                            ' after it makes every last row whose ID matches a 2. Otherwise a row
                            ' qualifies when the grid period starts no earlier than the Calrorio
                            ' one and ends between the Calrorio end and the next row's start.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf _Dtstart <= objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") Then
                            ' Pairings left over from the overlap rules are marked 3 whether the
                            ' grid start is at or before the Calrorio start, or after it.
                            _Row(_Type_Moddified) = CStr(3)
                        ElseIf _Dtstart > objClsHokm_CalrorioView.Rows(_Var_Index)("Dtstart") Then
                            _Row(_Type_Moddified) = CStr(3)
                        ElseIf IIf(IsDBNull(_View(_Var_Index)("Per")), 0, _View(_Var_Index)("Per")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Per")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Per")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("RotbeShoghli")), 0, _View(_Var_Index)("RotbeShoghli")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("RotbeShoghli")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("RotbeShoghli")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Tabaghe")), 0, _View(_Var_Index)("Tabaghe")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Tabaghe")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Tabaghe")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Text_TbXPost")), "", _View(_Var_Index)("Text_TbXPost")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Text_TbXPost")), "", objClsHokm_CalrorioView.Rows(_Var_Index)("Text_TbXPost")) _
                        Or False And IIf(IsDBNull(_View(_Var_Index)("Rank")), 0, _View(_Var_Index)("Rank")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Rank")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Rank")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Shoghl")), 0, _View(_Var_Index)("Shoghl")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Shoghl")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Shoghl")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("FogholadeModiriat")), 0, _View(_Var_Index)("FogholadeModiriat")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeModiriat")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeModiriat")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Shaghel")), 0, _View(_Var_Index)("Shaghel")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Shaghel")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Shaghel")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("TafavotTatbigh")), 0, _View(_Var_Index)("TafavotTatbigh")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotTatbigh")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotTatbigh")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("FogholadeIsarGari")), 0, _View(_Var_Index)("FogholadeIsarGari")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeIsarGari")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeIsarGari")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("KhGang")), 0, _View(_Var_Index)("KhGang")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("KhGang")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("KhGang")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("FogholAdeNeshanhaiDolai")), 0, _View(_Var_Index)("FogholAdeNeshanhaiDolai")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholAdeNeshanhaiDolai")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholAdeNeshanhaiDolai")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("FogholadeShoghl")), 0, _View(_Var_Index)("FogholadeShoghl")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeShoghl")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeShoghl")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("FogholadeSakhtiKar")), 0, _View(_Var_Index)("FogholadeSakhtiKar")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeSakhtiKar")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeSakhtiKar")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Sayer_1")), 0, _View(_Var_Index)("Sayer_1")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_1")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_1")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Sayer_2")), 0, _View(_Var_Index)("Sayer_2")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_2")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_2")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Sayer_3")), 0, _View(_Var_Index)("Sayer_3")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_3")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_3")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Sayer_4")), 0, _View(_Var_Index)("Sayer_4")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_4")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Sayer_4")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("FogholadeKhas")), 0, _View(_Var_Index)("FogholadeKhas")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeKhas")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeKhas")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Vige")), 0, _View(_Var_Index)("Vige")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Vige")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Vige")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("Tadil")), 0, _View(_Var_Index)("Tadil")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Tadil")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Tadil")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("TafavotBandYe98")), 0, _View(_Var_Index)("TafavotBandYe98")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotBandYe98")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("TafavotBandYe98")) _
                        Or IIf(IsDBNull(_View(_Var_Index)("FogholadeRotbeBandi")), 0, _View(_Var_Index)("FogholadeRotbeBandi")) <> IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeRotbeBandi")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("FogholadeRotbeBandi")) Then
                            ' The check replaces this row's Calrorio Per with the grid's Per
                            ' inside the running total and tests the result against 720. Example:
                            ' _Count 700, Calrorio Per 30, grid Per 60 gives 700 - 30 + 60 = 730,
                            ' so 3; a grid Per of 40 gives 710, so 2.
                            If _Count - IIf(IsDBNull(objClsHokm_CalrorioView.Rows(_Var_Index)("Per")), 0, objClsHokm_CalrorioView.Rows(_Var_Index)("Per")) + IIf(IsDBNull(_View(_Var_Index)("Per")), 0, _View(_Var_Index)("Per")) > 720 Then
                                _Row(_Type_Moddified) = CStr(3)
                            Else
                                _Row(_Type_Moddified) = CStr(2)
                            End If
                        Else
                            _Row(_Type_Moddified) = CStr(3)
                        End If
                    ElseIf _Var_Index >= objClsHokm_CalrorioView.Rows.Count And _Var_Index < _View.Count Then
                        _Row(_Type_Moddified) = CStr(1)
                    ElseIf _Var_Index < objClsHokm_CalrorioView.Rows.Count And _Var_Index >= _View.Count Then
                        ' The Calrorio table still has a row at this position but the filtered
                        ' grid view has run out, so the row exists only on the Calrorio side and
                        ' is marked 3.
                        _Row(_Type_Moddified) = CStr(3)
                    End If
                End If
                ' The row is appended on every path of this case; being the only row in the fresh
                ' table, it sits at position 0.
                _Var_Table_Moddified.Rows.Add(_Row)

            Case _Level._Info_S36

                ' The grid's DataSource must be a DataTable here. Binding it to the new view means
                ' the filter below narrows only this comparison and leaves the grid itself
                ' unfiltered.
                _View.Table = CType(grdInfoOne.DataSource, DataTable)


                ' The Calrorio side is read through its own view so that the same filter can be
                ' applied to it as well.
                Dim _View_Ems As New DataView
                _View_Ems.Table = objClsTbOne
                ' The same filter is set on both views, so positions are counted among the
                ' remaining rows on each side. The two patterns differ only in their last letter,
                ' which catches both spellings of the word. Example: if grid row 1 is filtered
                ' out, grid position 1 pairs with what was grid row 2.
                _View_Ems.RowFilter = " not (Sharhe_TbOne like '%ارفاقی%' or Sharhe_TbOne like '%ارفاقي%')"
                _View.RowFilter = " not (Sharhe_TbOne like '%ارفاقی%' or Sharhe_TbOne like '%ارفاقي%')"

                _Row = _Var_Table_Moddified.NewRow()

                _Row(_Index_Moddified) = _Var_Index
                ' This bound uses the filtered Calrorio count, so an index past the last remaining
                ' Calrorio row gives 1.
                If _Var_Index > _View_Ems.Count - 1 Then
                    _Row(_Type_Moddified) = CStr(1)
                Else
                    ' Both filtered views must have a row at this position before dates and text
                    ' are compared.
                    If _Var_Index < _View.Count And _Var_Index < _View_Ems.Count Then


                        ' The parsing matches the Info_Hokm case: a null becomes 1000/01/01, which
                        ' is 10000101, and 1398/11/03 becomes 13981103. The end date goes into
                        ' _EndDate_S37.
                        _StartDate_S37 = IIf(IsDBNull(_View(_Var_Index)("StartDate_TbOne")), "1000/01/01", _View(_Var_Index)("StartDate_TbOne"))
                        _DtStart_S37 = _StartDate_S37.Substring(0, 4) * 10000 + _
                            _StartDate_S37.Substring(5, 2) * 100 + _
                            _StartDate_S37.Substring(8, 2)
                        _StartDate_S37 = IIf(IsDBNull(_View(_Var_Index)("EndDate_TbOne")), "1000/01/01", _View(_Var_Index)("EndDate_TbOne"))
                        _EndDate_S37 = _StartDate_S37.Substring(0, 4) * 10000 + _
                           _StartDate_S37.Substring(5, 2) * 100 + _
                           _StartDate_S37.Substring(8, 2)

                        _Text_S37 = String.Empty
                        Dim _S36 As Integer = 0
                        ' Each space-separated word is passed through _FixFarsi_For_Calrorio and the
                        ' pieces are joined with no separator. Single spaces between words
                        ' therefore play no part in later comparisons. A null description is read
                        ' as the text 0.
                        While _S36 < IIf(IsDBNull(_View(_Var_Index)("Sharhe_TbOne")), 0, _View(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ").Length
                            _Text_S37 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(_View(_Var_Index)("Sharhe_TbOne")), 0, _View(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ")(_S36).Trim)
                            _S36 += 1
                        End While

                        ' The Calrorio description is joined word by word through
                        ' _FixFarsi_For_Calrorio in the same way, but it is not turned into a
                        ' category below, so a category word chain is later compared with the raw
                        ' joined Calrorio text.
                        Dim _Text_TmpS311 As String = String.Empty
                        Dim _S512 As Integer = 0
                        While _S512 < IIf(IsDBNull(_View_Ems(_Var_Index)("Sharhe_TbOne")), 0, _View_Ems(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ").Length
                            _Text_TmpS311 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(_View_Ems(_Var_Index)("Sharhe_TbOne")), 0, _View_Ems(_Var_Index)("Sharhe_TbOne")).ToString.Split(" ")(_S512).Trim)
                            _S512 += 1
                        End While

                        ' The grid text is replaced by one fixed category word chain. The tests
                        ' run in order and the first that matches wins, so a text that contains a
                        ' later keyword but also meets an earlier test takes the earlier category.
                        ' Text that matches none of them takes the last category.
                        If _Text_S37.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("غیر")) = False Then
                            _Text_S37 = _FixFarsi_For_Calrorio("رسمي")
                        ElseIf _Text_S37.Contains(_FixFarsi_For_Calrorio("پیمانی")) Then
                            _Text_S37 = _FixFarsi_For_Calrorio("پیمانی")
                        ElseIf _Text_S37.Contains(_FixFarsi_For_Calrorio("دولتي")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("غیر")) Then
                            _Text_S37 = _FixFarsi_For_Calrorio("غيردولتي")
                        ElseIf _Text_S37.Contains(_FixFarsi_For_Calrorio("جبهه")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("داوطلبانه")) Then
                            _Text_S37 = _FixFarsi_For_Calrorio("خدمتداوطلبانهدرجبهه")
                        Else
                            _Text_S37 = _FixFarsi_For_Calrorio("غيررسمي")
                        End If

                        ' The exact-match test reads the filtered Calrorio view: its
                        ' ID_TabOne_Transfer must equal the position, and its start and end
                        ' columns must equal the grid's yyyymmdd numbers.
                        If _View_Ems(_Var_Index)("ID_TabOne_Transfer") = _Var_Index _
                       And _View_Ems(_Var_Index)("StartDate_TbOne") = _DtStart_S37 _
                       And _EndDate_S37 = _View_Ems(_Var_Index)("EndDate_TbOne") Then

                            ' Texts that differ are marked 2 in two cases: when the grid category
                            ' meets the first keyword test but the Calrorio text does not, or when
                            ' the Calrorio text is not contained in the grid category chain.
                            ' Example: a category chain AB with Calrorio text A is contained, so
                            ' no mark is set here.
                            If _Text_S37 <> _Text_TmpS311 Then
                                If _Text_S37.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("غیر")) = False _
                                    And (_Text_TmpS311.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_TmpS311.Contains(_FixFarsi_For_Calrorio("غیر")) = False) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                ElseIf _Text_S37.Contains(_Text_TmpS311) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If


                            ' While the type is still null it counts as _None, and the period
                            ' counts decide the code. Grid Days/Month/Years are compared with the
                            ' Calrorio DaysBime/MonthsBime/YearsBime columns, with nulls read as
                            ' 0, so a null and a 0 agree.
                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Days_TbOne")), 0, _View(_Var_Index)("Days_TbOne")) <> IIf(IsDBNull(_View_Ems(_Var_Index)("DaysBime_TbOne")), 0, _View_Ems(_Var_Index)("DaysBime_TbOne")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Month_TbOne")), 0, _View(_Var_Index)("Month_TbOne")) <> IIf(IsDBNull(_View_Ems(_Var_Index)("MonthsBime_TbOne")), 0, _View_Ems(_Var_Index)("MonthsBime_TbOne")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Years_TbOne")), 0, _View(_Var_Index)("Years_TbOne")) <> IIf(IsDBNull(_View_Ems(_Var_Index)("YearsBime_TbOne")), 0, _View_Ems(_Var_Index)("YearsBime_TbOne")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If

                        ElseIf _View_Ems(_Var_Index)("ID_TabOne_Transfer") = _Var_Index And _View_Ems(_Var_Index)("StartDate_TbOne") <= _DtStart_S37 And _EndDate_S37 <= _View_Ems(_Var_Index)("EndDate_TbOne") _
                            Or (_DtStart_S37 <= _View_Ems(_Var_Index)("StartDate_TbOne") And _EndDate_S37 <= _View_Ems(_Var_Index)("EndDate_TbOne") And _Var_Index = 0) _
                            Or (_View_Ems(_Var_Index)("StartDate_TbOne") <= _DtStart_S37 And _View_Ems(_Var_Index)("EndDate_TbOne") <= _EndDate_S37 And _Var_Index = _View_Ems.Count - 1) Then
                            ' This applies the same three-group overlap rule as the Info_Hokm
                            ' case. Here "last row" means the last row of the filtered Calrorio
                            ' view.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (_View_Ems(_Var_Index)("ID_TabOne_Transfer") = _Var_Index And _Var_Index > 0) _
                            AndAlso (_DtStart_S37 <= _View_Ems(_Var_Index)("StartDate_TbOne") And _EndDate_S37 <= _View_Ems(_Var_Index)("EndDate_TbOne") And _DtStart_S37 >= _View_Ems(_Var_Index - 1)("EndDate_TbOne")) Then
                            ' AndAlso keeps the previous-row lookup from running at index 0. The
                            ' grid period must start at or after the previous Calrorio row's end
                            ' and must not end later than this row's end.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (_View_Ems(_Var_Index)("ID_TabOne_Transfer") = _Var_Index And _Var_Index < _View_Ems.Count - 1) AndAlso (_DtStart_S37 >= _View_Ems(_Var_Index)("StartDate_TbOne") And _EndDate_S37 >= _View_Ems(_Var_Index)("EndDate_TbOne") And _EndDate_S37 <= _View_Ems(_Var_Index + 1)("StartDate_TbOne")) _
                            Or _View_Ems(_Var_Index)("ID_TabOne_Transfer") = _Var_Index And _Var_Index = _View_Ems.Count - 1 Then
                            ' The first group reads the next Calrorio row only when one exists;
                            ' the second group makes any last row with a matching ID a 2.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf _DtStart_S37 <= _View_Ems(_Var_Index)("StartDate_TbOne") Then
                            ' Pairings left over from the overlap rules are marked 3 whichever
                            ' start date is earlier.
                            _Row(_Type_Moddified) = CStr(3)
                        ElseIf _DtStart_S37 > _View_Ems(_Var_Index)("StartDate_TbOne") Then
                            _Row(_Type_Moddified) = CStr(3)
                        Else

                            If _Text_S37 <> _Text_TmpS311 Then
                                If _Text_S37.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("غیر")) = False _
                                    And (_Text_TmpS311.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_TmpS311.Contains(_FixFarsi_For_Calrorio("غیر")) = False) = False Then
                                    _Row(_Type_Moddified) = CStr(3)
                                ElseIf _Text_S37.Contains(_Text_TmpS311) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If


                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Days_TbOne")), 0, _View(_Var_Index)("Days_TbOne")) <> IIf(IsDBNull(_View_Ems(_Var_Index)("DaysBime_TbOne")), 0, _View_Ems(_Var_Index)("DaysBime_TbOne")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("Month_TbOne")), 0, _View(_Var_Index)("Month_TbOne")) <> IIf(IsDBNull(_View_Ems(_Var_Index)("MonthsBime_TbOne")), 0, _View_Ems(_Var_Index)("MonthsBime_TbOne")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Years_TbOne")), 0, _View(_Var_Index)("Years_TbOne")) <> IIf(IsDBNull(_View_Ems(_Var_Index)("YearsBime_TbOne")), 0, _View_Ems(_Var_Index)("YearsBime_TbOne")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If

                        End If
                    ElseIf _Var_Index >= objClsTbOne.Rows.Count And _Var_Index < _View.Count Then
                        _Row(_Type_Moddified) = CStr(1)
                    ElseIf _Var_Index < objClsTbOne.Rows.Count And _Var_Index >= _View.Count Then
                        ' Positions that the Calrorio table has but the grid view lacks are marked
                        ' 3.
                        _Row(_Type_Moddified) = CStr(3)
                    End If
                End If
                ' As in every case, exactly this one row is appended to the fresh table.
                _Var_Table_Moddified.Rows.Add(_Row)
            Case _Level._Info_S37
                ' Unlike Info_S36, no description filter is applied here, so positions are raw row
                ' positions in the grid table and in objClsTbTwo. DataSource must be a DataTable.
                _View.Table = CType(GrdinfoTwo.DataSource, DataTable)

                _Row = _Var_Table_Moddified.NewRow()
                _Row(_Index_Moddified) = _Var_Index

                ' An index past the last objClsTbTwo row is code 1, which also holds for an empty
                ' table.
                If _Var_Index > objClsTbTwo.Rows.Count - 1 Then
                    _Row(_Type_Moddified) = CStr(1)
                Else
                    If _Var_Index < _View.Count And _Var_Index < objClsTbTwo.Rows.Count Then


                        ' The dates are parsed into yyyymmdd exactly as for Info_S36, and a null
                        ' becomes 10000101.
                        _StartDate_S37 = IIf(IsDBNull(_View(_Var_Index)("StartDate_TbTwo")), "1000/01/01", _View(_Var_Index)("StartDate_TbTwo"))
                        _DtStart_S37 = _StartDate_S37.Substring(0, 4) * 10000 + _
                            _StartDate_S37.Substring(5, 2) * 100 + _
                            _StartDate_S37.Substring(8, 2)
                        _StartDate_S37 = IIf(IsDBNull(_View(_Var_Index)("EndDate_TbTwo")), "1000/01/01", _View(_Var_Index)("EndDate_TbTwo"))
                        _EndDate_S37 = _StartDate_S37.Substring(0, 4) * 10000 + _
                           _StartDate_S37.Substring(5, 2) * 100 + _
                           _StartDate_S37.Substring(8, 2)

                        ' The grid description is joined word by word through
                        ' _FixFarsi_For_Calrorio, so the spaces between words are dropped and a
                        ' null becomes the text 0.
                        _Text_S37 = String.Empty
                        Dim _S37 As Integer = 0
                        While _S37 < IIf(IsDBNull(_View(_Var_Index)("Sharhe_TbTwo")), 0, _View(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ").Length
                            _Text_S37 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(_View(_Var_Index)("Sharhe_TbTwo")), 0, _View(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ")(_S37).Trim)
                            _S37 += 1
                        End While

                        ' The Calrorio description is joined the same way but, as in Info_S36, is
                        ' not mapped to a category.
                        Dim _Text_TmpS311 As String = String.Empty
                        Dim _S512 As Integer = 0
                        While _S512 < IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ").Length
                            _Text_TmpS311 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Sharhe_TbTwo")).ToString.Split(" ")(_S512).Trim)
                            _S512 += 1
                        End While

                        ' The keyword tests run in order and the first match wins. Each test needs
                        ' all of its listed words somewhere in the joined text; text matching none
                        ' takes the final catch-all category.
                        If _Text_S37.Contains(_FixFarsi_For_Calrorio("وقت")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("نيمه")) Then
                            _Text_S37 = _FixFarsi_For_Calrorio("نيمهوقت")
                        ElseIf _Text_S37.Contains(_FixFarsi_For_Calrorio("خدمت")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("آماده")) Then
                            _Text_S37 = _FixFarsi_For_Calrorio("آمادهبهخدمت")
                        ElseIf _Text_S37.Contains(_FixFarsi_For_Calrorio("موجه")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("غيبت")) Then
                            _Text_S37 = _FixFarsi_For_Calrorio("غيبتموجه")
                        ElseIf _Text_S37.Contains(_FixFarsi_For_Calrorio("شمول")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("غير")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("ماموريت")) Then
                            _Text_S37 = _FixFarsi_For_Calrorio("ماموريتبهدستگاههايغيرشمول")
                        Else
                            _Text_S37 = _FixFarsi_For_Calrorio("سايرخدمتها")
                        End If

                        ' Exact match means the transfer ID equals the position and both numeric
                        ' dates are equal to the Calrorio columns.
                        If objClsTbTwo.Rows(_Var_Index)("ID_TbTwo_Transfer") = _Var_Index _
                       And objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") = _DtStart_S37 _
                       And _EndDate_S37 = objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo") Then

                            ' Both sides are passed through _FixFarsi_For_Calrorio once more
                            ' before the inequality test. The keyword rules that follow use the
                            ' same words as in Info_S36.
                            If _FixFarsi_For_Calrorio(_Text_S37) <> _FixFarsi_For_Calrorio(_Text_TmpS311) Then
                                If _Text_S37.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_S37.Contains(_FixFarsi_For_Calrorio("غیر")) = False _
                                    And (_Text_TmpS311.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_TmpS311.Contains(_FixFarsi_For_Calrorio("غیر")) = False) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                ElseIf _Text_S37.Contains(_Text_TmpS311) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If


                            ' While the type is still unset, the period counts are compared using
                            ' the same column names on both sides, with nulls read as 0.
                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Days_TbTwo")), 0, _View(_Var_Index)("Days_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Days_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Days_TbTwo")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Months_TbTwo")), 0, _View(_Var_Index)("Months_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Months_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Months_TbTwo")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Years_TbTwo")), 0, _View(_Var_Index)("Years_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Years_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Years_TbTwo")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If

                        ElseIf objClsTbTwo.Rows(_Var_Index)("ID_TbTwo_Transfer") = _Var_Index And objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") <= _DtStart_S37 And _EndDate_S37 <= objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo") _
                            Or (_DtStart_S37 <= objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") And _EndDate_S37 <= objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo") And _Var_Index = 0) _
                            Or (objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") <= _DtStart_S37 And objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo") <= _EndDate_S37 And _Var_Index = objClsTbTwo.Rows.Count - 1) Then
                            ' This uses the same three-group overlap rule as the other date
                            ' sections, with the last row of objClsTbTwo as the end case.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (objClsTbTwo.Rows(_Var_Index)("ID_TbTwo_Transfer") = _Var_Index And _Var_Index > 0) _
                            AndAlso (_DtStart_S37 <= objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") And _EndDate_S37 <= objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo") And _DtStart_S37 >= objClsTbTwo.Rows(_Var_Index - 1)("EndDate_TbTwo")) Then
                            ' AndAlso guards the previous-row lookup, so index 0 never reads
                            ' Rows(-1).
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (objClsTbTwo.Rows(_Var_Index)("ID_TbTwo_Transfer") = _Var_Index And _Var_Index < objClsTbTwo.Rows.Count - 1) AndAlso (_DtStart_S37 >= objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") And _EndDate_S37 >= objClsTbTwo.Rows(_Var_Index)("EndDate_TbTwo") And _EndDate_S37 <= objClsTbTwo.Rows(_Var_Index + 1)("StartDate_TbTwo")) _
                            Or objClsTbTwo.Rows(_Var_Index)("ID_TbTwo_Transfer") = _Var_Index And _Var_Index = objClsTbTwo.Rows.Count - 1 Then
                            ' AndAlso guards the next-row lookup; any last row with a matching ID
                            ' is a 2.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf _DtStart_S37 <= objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") Then
                            ' Pairings left over from the overlap rules are marked 3 whichever
                            ' start date is earlier.
                            _Row(_Type_Moddified) = CStr(3)
                        ElseIf _DtStart_S37 > objClsTbTwo.Rows(_Var_Index)("StartDate_TbTwo") Then
                            _Row(_Type_Moddified) = CStr(3)
                        Else

                            If Not _Text_S37 = _Text_TmpS311 Then
                                If Not _Text_S37.Contains(_Text_TmpS311) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If


                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Days_TbTwo")), 0, _View(_Var_Index)("Days_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Days_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Days_TbTwo")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("Months_TbTwo")), 0, _View(_Var_Index)("Months_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Months_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Months_TbTwo")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Years_TbTwo")), 0, _View(_Var_Index)("Years_TbTwo")) <> IIf(IsDBNull(objClsTbTwo.Rows(_Var_Index)("Years_TbTwo")), 0, objClsTbTwo.Rows(_Var_Index)("Years_TbTwo")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If

                        End If
                    ElseIf _Var_Index >= objClsTbTwo.Rows.Count And _Var_Index < _View.Count Then
                        _Row(_Type_Moddified) = CStr(1)
                    ElseIf _Var_Index < objClsTbTwo.Rows.Count And _Var_Index >= _View.Count Then
                        ' Positions that objClsTbTwo has but the grid table lacks are marked 3.
                        _Row(_Type_Moddified) = CStr(3)
                    End If
                End If
                _Var_Table_Moddified.Rows.Add(_Row)


            Case _Level._Info_S38

                ' This case works like Info_S37 with the TbThree columns: no description filter,
                ' and DataSource must be a DataTable.
                _View.Table = CType(GrdinfoThree.DataSource, DataTable)

                _Row = _Var_Table_Moddified.NewRow()
                _Row(_Index_Moddified) = _Var_Index

                ' An index past the last objClsTbThree row, including any index when that table is
                ' empty, is code 1.
                If _Var_Index > objClsTbThree.Rows.Count - 1 Then
                    _Row(_Type_Moddified) = CStr(1)
                Else
                    If _Var_Index < _View.Count And _Var_Index < objClsTbThree.Rows.Count Then


                        ' The dates are parsed into yyyymmdd, and a null becomes 10000101.
                        _StartDate_S38 = IIf(IsDBNull(_View(_Var_Index)("StartDate_TbThree")), "1000/01/01", _View(_Var_Index)("StartDate_TbThree"))
                        _DtStart_S38 = _StartDate_S38.Substring(0, 4) * 10000 + _
                            _StartDate_S38.Substring(5, 2) * 100 + _
                            _StartDate_S38.Substring(8, 2)
                        _StartDate_S38 = IIf(IsDBNull(_View(_Var_Index)("EndDate_TbThree")), "1000/01/01", _View(_Var_Index)("EndDate_TbThree"))
                        _EndDate_S38 = _StartDate_S38.Substring(0, 4) * 10000 + _
                           _StartDate_S38.Substring(5, 2) * 100 + _
                           _StartDate_S38.Substring(8, 2)

                        ' The grid description is joined word by word through
                        ' _FixFarsi_For_Calrorio with no separator.
                        _Text_S38 = String.Empty
                        Dim _S37 As Integer = 0
                        While _S37 < IIf(IsDBNull(_View(_Var_Index)("Sharhe_TbThree")), 0, _View(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ").Length
                            _Text_S38 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(_View(_Var_Index)("Sharhe_TbThree")), 0, _View(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ")(_S37).Trim)
                            _S37 += 1
                        End While

                        ' The Calrorio description is joined the same way and stays raw, without a
                        ' category.
                        Dim _Text_TmpS311 As String = String.Empty
                        Dim _S512 As Integer = 0
                        While _S512 < IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ").Length
                            _Text_TmpS311 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Sharhe_TbThree")).ToString.Split(" ")(_S512).Trim)
                            _S512 += 1
                        End While

                        ' The first category needs all three listed words. Tests run in order, so
                        ' a text with every word of the first test never reaches the later ones;
                        ' unmatched text takes the catch-all category.
                        If _Text_S38.Contains(_FixFarsi_For_Calrorio("حقوق")) And _Text_S38.Contains(_FixFarsi_For_Calrorio("بدون")) _
                             And _Text_S38.Contains(_FixFarsi_For_Calrorio("مرخصي")) Then
                            _Text_S38 = _FixFarsi_For_Calrorio("مرخصيبدونحقوق")
                        ElseIf _Text_S38.Contains(_FixFarsi_For_Calrorio("خدمت")) And _Text_S38.Contains(_FixFarsi_For_Calrorio("انفصال")) Then
                            _Text_S38 = _FixFarsi_For_Calrorio("انفصالخدمت")
                        ElseIf _Text_S38.Contains(_FixFarsi_For_Calrorio("غيبت")) Then
                            _Text_S38 = _FixFarsi_For_Calrorio("غيبت")
                        Else
                            _Text_S38 = _FixFarsi_For_Calrorio("سايرخدمتها")
                        End If


                        ' Exact match means the transfer ID equals the position and the start and
                        ' end numbers equal the Calrorio columns.
                        If objClsTbThree.Rows(_Var_Index)("ID_TbThree_Transfer") = _Var_Index _
                        And objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") = _DtStart_S38 _
                        And _EndDate_S38 = objClsTbThree.Rows(_Var_Index)("EndDate_TbThree") Then

                            ' The keyword rule reuses the Info_S36 words, and the containment
                            ' check runs when the texts differ after a second pass through
                            ' _FixFarsi_For_Calrorio.
                            If _FixFarsi_For_Calrorio(_Text_S38) <> _FixFarsi_For_Calrorio(_Text_TmpS311) Then
                                If _Text_S38.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_S38.Contains(_FixFarsi_For_Calrorio("غیر")) = False _
                                    And (_Text_TmpS311.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Text_TmpS311.Contains(_FixFarsi_For_Calrorio("غیر")) = False) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                ElseIf _Text_S38.Contains(_Text_TmpS311) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If


                            ' While the type is still unset, the period counts with the same
                            ' column names on both sides decide between 2 and 0.
                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Days_TbThree")), 0, _View(_Var_Index)("Days_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Days_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Days_TbThree")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Months_TbThree")), 0, _View(_Var_Index)("Months_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Months_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Months_TbThree")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Years_TbThree")), 0, _View(_Var_Index)("Years_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Years_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Years_TbThree")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If

                        ElseIf objClsTbThree.Rows(_Var_Index)("ID_TbThree_Transfer") = _Var_Index And objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") <= _DtStart_S38 And _EndDate_S38 <= objClsTbThree.Rows(_Var_Index)("EndDate_TbThree") _
                            Or (_DtStart_S38 <= objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") And _EndDate_S38 <= objClsTbThree.Rows(_Var_Index)("EndDate_TbThree") And _Var_Index = 0) _
                            Or (objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") <= _DtStart_S38 And objClsTbThree.Rows(_Var_Index)("EndDate_TbThree") <= _EndDate_S38 And _Var_Index = objClsTbThree.Rows.Count - 1) Then
                            ' This is the same three-group overlap rule, with the last row of
                            ' objClsTbThree as the end case.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (objClsTbThree.Rows(_Var_Index)("ID_TbThree_Transfer") = _Var_Index And _Var_Index > 0) _
                            AndAlso (_DtStart_S38 <= objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") And _EndDate_S38 <= objClsTbThree.Rows(_Var_Index)("EndDate_TbThree") And _DtStart_S38 >= objClsTbThree.Rows(_Var_Index - 1)("EndDate_TbThree")) Then
                            ' AndAlso guards the previous-row lookup at index 0.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (objClsTbThree.Rows(_Var_Index)("ID_TbThree_Transfer") = _Var_Index And _Var_Index < objClsTbThree.Rows.Count - 1) AndAlso (_DtStart_S38 >= objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") And _EndDate_S38 >= objClsTbThree.Rows(_Var_Index)("EndDate_TbThree") And _EndDate_S38 <= objClsTbThree.Rows(_Var_Index + 1)("StartDate_TbThree")) _
                            Or objClsTbThree.Rows(_Var_Index)("ID_TbThree_Transfer") = _Var_Index And _Var_Index = objClsTbThree.Rows.Count - 1 Then
                            ' AndAlso guards the next-row lookup; any last row with a matching ID
                            ' is a 2.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf _DtStart_S38 <= objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") Then
                            ' Pairings left over from the overlap rules are marked 3 whichever
                            ' start date is earlier.
                            _Row(_Type_Moddified) = CStr(3)
                        ElseIf _DtStart_S38 > objClsTbThree.Rows(_Var_Index)("StartDate_TbThree") Then
                            _Row(_Type_Moddified) = CStr(3)
                        Else

                            If Not _Text_S38 = _Text_TmpS311 Then
                                If Not _Text_S38.Contains(_Text_TmpS311) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If


                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Days_TbThree")), 0, _View(_Var_Index)("Days_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Days_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Days_TbThree")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("Months_TbThree")), 0, _View(_Var_Index)("Months_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Months_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Months_TbThree")) _
                                    Or IIf(IsDBNull(_View(_Var_Index)("Years_TbThree")), 0, _View(_Var_Index)("Years_TbThree")) <> IIf(IsDBNull(objClsTbThree.Rows(_Var_Index)("Years_TbThree")), 0, objClsTbThree.Rows(_Var_Index)("Years_TbThree")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If

                        End If
                    ElseIf _Var_Index >= objClsTbThree.Rows.Count And _Var_Index < _View.Count Then
                        _Row(_Type_Moddified) = CStr(1)
                    ElseIf _Var_Index < objClsTbThree.Rows.Count And _Var_Index >= _View.Count Then
                        ' Positions that objClsTbThree has but the grid table lacks are marked 3.
                        _Row(_Type_Moddified) = CStr(3)
                    End If
                End If
                ' This single row is the whole result of the call.
                _Var_Table_Moddified.Rows.Add(_Row)

            Case _Level._Info_S39

                ' This case works like Info_S37 with the TbFour columns, plus document, deposit
                ' and amount fields. DataSource must be a DataTable.
                _View.Table = CType(grdInfoFour.DataSource, DataTable)

                _Row = _Var_Table_Moddified.NewRow()
                _Row(_Index_Moddified) = _Var_Index

                ' An index past the last objClsTbFour row is code 1.
                If _Var_Index > objClsTbFour.Rows.Count - 1 Then
                    _Row(_Type_Moddified) = CStr(1)
                Else
                    If _Var_Index < _View.Count And _Var_Index < objClsTbFour.Rows.Count Then

                        ' Null dates here default to 1400/01/01, which is 14000101, instead of the
                        ' 1000/01/01 used elsewhere. Example: 1401/03/09 gives 14010309.
                        _DtStart_S39 = IIf(IsDBNull(_View(_Var_Index)("DtStart_TbFour")), "1400/01/01", _View(_Var_Index)("DtStart_TbFour"))
                        _DtStartNum_S39 = _DtStart_S39.Substring(0, 4) * 10000 + _
                            _DtStart_S39.Substring(5, 2) * 100 + _
                            _DtStart_S39.Substring(8, 2)
                        _DtStart_S39 = IIf(IsDBNull(_View(_Var_Index)("DtEnd_TbFour")), "1400/01/01", _View(_Var_Index)("DtEnd_TbFour"))
                        _DtEndNum_S39 = _DtStart_S39.Substring(0, 4) * 10000 + _
                           _DtStart_S39.Substring(5, 2) * 100 + _
                           _DtStart_S39.Substring(8, 2)
                        ' The document and deposit dates are parsed the same way; _DtvarizS39 is
                        ' compared in the exact-match field check.
                        _DtMadrak_S39 = IIf(IsDBNull(_View(_Var_Index)("DtMadrak_TbFour")), "1400/01/01", _View(_Var_Index)("DtMadrak_TbFour"))
                        _DtmadrakS39 = _DtMadrak_S39.Substring(0, 4) * 10000 + _
                           _DtMadrak_S39.Substring(5, 2) * 100 + _
                           _DtMadrak_S39.Substring(8, 2)
                        _DtVariz_S39 = IIf(IsDBNull(_View(_Var_Index)("DtVariz_TbFour")), "1400/01/01", _View(_Var_Index)("DtVariz_TbFour"))
                        _DtvarizS39 = _DtVariz_S39.Substring(0, 4) * 10000 + _
                           _DtVariz_S39.Substring(5, 2) * 100 + _
                           _DtVariz_S39.Substring(8, 2)
                        ' A null serial becomes the text 0. The serial text itself is used as the
                        ' format pattern, with "D" as its only argument, so a serial with no
                        ' braces comes back unchanged: 1234 stays 1234.
                        _SnMadrak_S39_Calrorio = IIf(IsDBNull(_View(_Var_Index)("SnMadrak_TbFour")), "0", _View(_Var_Index)("SnMadrak_TbFour"))
                        _SnMadrak_S39 = String.Format(_SnMadrak_S39_Calrorio, "D")
                        _Sharh_S39 = String.Empty

                        ' The grid description is joined word by word through
                        ' _FixFarsi_For_Calrorio, and a null becomes the text 0.
                        Dim _Hamv311 As Integer = 0
                        While _Hamv311 < IIf(IsDBNull(_View(_Var_Index)("Sharh_TbFour")), 0, _View(_Var_Index)("Sharh_TbFour")).ToString.Split(" ").Length
                            _Sharh_S39 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(_View(_Var_Index)("Sharh_TbFour")), 0, _View(_Var_Index)("Sharh_TbFour")).ToString.Split(" ")(_Hamv311).Trim)
                            _Hamv311 += 1
                        End While
                        Dim _Com_Sharh_4 As String = String.Empty

                        ' The Calrorio description is joined the same way and is not mapped to a
                        ' category.
                        Dim _Com4 As Integer = 0
                        While _Com4 < IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")).ToString.Split(" ").Length
                            _Com_Sharh_4 &= _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Sharh_TbFour")).ToString.Split(" ")(_Com4).Trim)
                            _Com4 += 1
                        End While


                        ' The tests run in order and the first match wins, so a text meeting the
                        ' first test is never checked for the later categories. Unmatched text
                        ' takes the final default category.
                        If _Sharh_S39.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Sharh_S39.Contains(_FixFarsi_For_Calrorio("غیر")) = False Then
                            _Sharh_S39 = _FixFarsi_For_Calrorio("رسمی")
                        ElseIf _Sharh_S39.Contains(_FixFarsi_For_Calrorio("رسمي")) And _Sharh_S39.Contains(_FixFarsi_For_Calrorio("غير")) = True Then
                            _Sharh_S39 = _FixFarsi_For_Calrorio("غيررسمي")
                        ElseIf _Sharh_S39.Contains(_FixFarsi_For_Calrorio("دولتي")) And _Sharh_S39.Contains(_FixFarsi_For_Calrorio("غير")) = True Then
                            _Sharh_S39 = _FixFarsi_For_Calrorio("غيردولتي")
                        ElseIf _Sharh_S39.Contains(_FixFarsi_For_Calrorio("ارفاقی")) Then
                            _Sharh_S39 = _FixFarsi_For_Calrorio("ارفاقی")
                        Else
                            _Sharh_S39 = _FixFarsi_For_Calrorio("غيررسمي")
                        End If


                        ' Exact match means the transfer ID equals the position and both yyyymmdd
                        ' numbers equal the Calrorio DtStart_TbFour and DtEnd_TbFour.
                        If objClsTbFour.Rows(_Var_Index)("ID_TbFour_Transfer") = _Var_Index _
                        And objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") = _DtStartNum_S39 _
                        And _DtEndNum_S39 = objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour") Then
                            ' Both sides pass through _FixFarsi_For_Calrorio again before the
                            ' inequality test, and the rules below match those of Info_S36.
                            If _FixFarsi_For_Calrorio(_Sharh_S39) <> _FixFarsi_For_Calrorio(_Com_Sharh_4) Then
                                If _Sharh_S39.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Sharh_S39.Contains(_FixFarsi_For_Calrorio("غیر")) = False _
                                   And (_Com_Sharh_4.Contains(_FixFarsi_For_Calrorio("رسمی")) And _Com_Sharh_4.Contains(_FixFarsi_For_Calrorio("غیر")) = False) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                ElseIf _Sharh_S39.Contains(_Com_Sharh_4) = False Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If
                            ' Along with the counts, this compares bedhi, DayToDay, the serial
                            ' text, the deposit date and MabKsr. A null Calrorio deposit date is
                            ' read as 14000101, the same value a null grid date parses to, so two
                            ' nulls agree. Example: grid 1401/03/09 against Calrorio 14010309 is
                            ' equal.
                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Day_TbFour")), 0, _View(_Var_Index)("Day_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Day_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Day_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("Month_TbFour")), 0, _View(_Var_Index)("Month_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Month_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Month_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("Year_TbFour")), 0, _View(_Var_Index)("Year_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Year_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Year_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("bedhi_TbFour")), 0, _View(_Var_Index)("bedhi_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("bedhi_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("bedhi_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("DayToDay_TbFour")), 0, _View(_Var_Index)("DayToDay_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DayToDay_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("DayToDay_TbFour")) _
                                Or (_SnMadrak_S39 <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("SnMadrak_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("SnMadrak_TbFour"))) _
                                Or (_DtvarizS39 <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DtVariz_TbFour")), 14000101, objClsTbFour.Rows(_Var_Index)("DtVariz_TbFour"))) _
                                Or IIf(IsDBNull(_View(_Var_Index)("MabKsr_TbFour")), 0, _View(_Var_Index)("MabKsr_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("MabKsr_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("MabKsr_TbFour")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If
                        ElseIf objClsTbFour.Rows(_Var_Index)("ID_TbFour_Transfer") = _Var_Index And objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") <= _DtStartNum_S39 And _DtEndNum_S39 <= objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour") _
                            Or (_DtStartNum_S39 <= objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") And _DtEndNum_S39 <= objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour") And _Var_Index = 0) _
                            Or (objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") <= _DtStartNum_S39 And objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour") <= _DtEndNum_S39 And _Var_Index = objClsTbFour.Rows.Count - 1) Then
                            ' This is the same three-group overlap rule, with the last row of
                            ' objClsTbFour as the end case.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (objClsTbFour.Rows(_Var_Index)("ID_TbFour_Transfer") = _Var_Index And _Var_Index > 0) _
                            AndAlso (_DtStartNum_S39 <= objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") And _DtEndNum_S39 <= objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour") And _DtStartNum_S39 >= objClsTbFour.Rows(_Var_Index - 1)("DtEnd_TbFour")) Then
                            ' AndAlso guards the previous-row lookup at index 0.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf (objClsTbFour.Rows(_Var_Index)("ID_TbFour_Transfer") = _Var_Index And _Var_Index < objClsTbFour.Rows.Count - 1) AndAlso (_DtStartNum_S39 >= objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") And _DtEndNum_S39 >= objClsTbFour.Rows(_Var_Index)("DtEnd_TbFour") And _DtEndNum_S39 <= objClsTbFour.Rows(_Var_Index + 1)("DtStart_TbFour")) _
                            Or objClsTbFour.Rows(_Var_Index)("ID_TbFour_Transfer") = _Var_Index And _Var_Index = objClsTbFour.Rows.Count - 1 Then
                            ' AndAlso guards the next-row lookup; any last row with a matching ID
                            ' is a 2.
                            _Row(_Type_Moddified) = CStr(2)
                        ElseIf _DtStartNum_S39 <= objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") Then
                            ' Pairings left over from the overlap rules are marked 3 whichever
                            ' start date is earlier.
                            _Row(_Type_Moddified) = CStr(3)
                        ElseIf _DtStartNum_S39 > objClsTbFour.Rows(_Var_Index)("DtStart_TbFour") Then
                            _Row(_Type_Moddified) = CStr(3)
                        Else
                            If Not _Sharh_S39 = _Com_Sharh_4 Then
                                If Not _Sharh_S39.Contains(_Com_Sharh_4) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                End If
                            End If
                            If IIf(IsDBNull(_Row(_Type_Moddified)), _Type_Action_Compare._None, _Row(_Type_Moddified)) = _Type_Action_Compare._None Then
                                If IIf(IsDBNull(_View(_Var_Index)("Day_TbFour")), 0, _View(_Var_Index)("Day_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Day_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Day_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("Month_TbFour")), 0, _View(_Var_Index)("Month_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Month_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Month_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("Year_TbFour")), 0, _View(_Var_Index)("Year_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("Year_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("Year_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("bedhi_TbFour")), 0, _View(_Var_Index)("bedhi_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("bedhi_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("bedhi_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("DayToDay_TbFour")), 0, _View(_Var_Index)("DayToDay_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DayToDay_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("DayToDay_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("SnMadrak_TbFour")), 0, _View(_Var_Index)("SnMadrak_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("SnMadrak_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("SnMadrak_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("DtVariz_TbFour")), 0, _View(_Var_Index)("DtVariz_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("DtVariz_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("DtVariz_TbFour")) _
                                Or IIf(IsDBNull(_View(_Var_Index)("MabKsr_TbFour")), 0, _View(_Var_Index)("MabKsr_TbFour")) <> IIf(IsDBNull(objClsTbFour.Rows(_Var_Index)("MabKsr_TbFour")), 0, objClsTbFour.Rows(_Var_Index)("MabKsr_TbFour")) Then
                                    _Row(_Type_Moddified) = CStr(2)
                                Else
                                    _Row(_Type_Moddified) = CStr(0)
                                End If
                            End If
                        End If
                    ElseIf _Var_Index >= objClsTbFour.Rows.Count And _Var_Index < _View.Count Then
                        _Row(_Type_Moddified) = CStr(1)
                    ElseIf _Var_Index < objClsTbFour.Rows.Count And _Var_Index >= _View.Count Then
                        ' Positions that objClsTbFour has but the grid table lacks are marked 3.
                        _Row(_Type_Moddified) = CStr(3)
                    End If
                End If
                ' This appends the one result row for the Info_S39 comparison.
                _Var_Table_Moddified.Rows.Add(_Row)

            Case _Level._Info_Vares

                ' The grid holds codes and Boolean flags, while the Calrorio view holds their text
                ' forms, so each coded value is mapped to a word before it is compared. DataSource
                ' must be a DataTable.
                _View.Table = CType(GrdInfoVares.DataSource, DataTable)
                _Row = _Var_Table_Moddified.NewRow()
                _Row(_Index_Moddified) = _Var_Index
                ' An index past the last Calrorio row is code 1. This case has no date-overlap
                ' rules: a pair is either fully equal (0) or different (2).
                If _Var_Index > objClsTbVares_CalrorioView.Rows.Count - 1 Then
                    _Row(_Type_Moddified) = CStr(1)
                Else
                    If _Var_Index < _View.Count And _Var_Index < objClsTbVares_CalrorioView.Rows.Count Then
                        ' A null birth date becomes 1000/01/01, which is 10000101, and the
                        ' comparison below reads a null Calrorio date as 10000101 too, so two
                        ' nulls agree. Example: 1385/07/20 gives 13850720.
                        _DtBorn = (IIf(IsDBNull(_View(_Var_Index)("DtBorn_TbVares")), "1000/01/01", _View(_Var_Index)("DtBorn_TbVares")))
                        _Dtborn_S311 = _DtBorn.Substring(0, 4) * 10000 + _
                            _DtBorn.Substring(5, 2) * 100 + _
                            _DtBorn.Substring(8, 2)
                        ' A null flag counts as False. True and False map to two fixed words
                        ' through _FixFarsi_For_Calrorio, and a null Calrorio value is read as the
                        ' False word, so a null grid flag matches a null Calrorio value.
                        _Daneshjo = IIf(IsDBNull(_View(_Var_Index)("Danesh_TbVares")), False, _View(_Var_Index)("Danesh_TbVares"))
                        _Danesh_Calrorio = String.Empty
                        If _Daneshjo Then
                            _Danesh_Calrorio = _FixFarsi_For_Calrorio("بله")
                        Else
                            _Danesh_Calrorio = _FixFarsi_For_Calrorio("خیر")
                        End If
                        Dim _Danesh_TmpS311_Calrorio As String = String.Empty
                        ' The Calrorio flag is taken as text with ToString and converted, so only
                        ' its converted word form is compared.
                        _Danesh_TmpS311_Calrorio = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Danesh_TbVares")), "خیر", objClsTbVares_CalrorioView.Rows(_Var_Index)("Danesh_TbVares")).ToString)

                        ' This flag follows the same rules: a null counts as False, and the flag
                        ' maps to the same two words.
                        _Bandg = IIf(IsDBNull(_View(_Var_Index)("Bandg_TbVares")), False, _View(_Var_Index)("Bandg_TbVares"))
                        _Bandg_Calrorio = String.Empty
                        If _Bandg Then
                            _Bandg_Calrorio = _FixFarsi_For_Calrorio("بله")
                        Else
                            _Bandg_Calrorio = _FixFarsi_For_Calrorio("خیر")
                        End If
                        Dim _Bandg_TmpS311_Calrorio As String = String.Empty
                        _Bandg_TmpS311_Calrorio = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Bandg_TbVares")), "خیر", objClsTbVares_CalrorioView.Rows(_Var_Index)("Bandg_TbVares")).ToString)

                        ' This flag follows the same rules as well: a null counts as False, and
                        ' the Calrorio null is read as the False word.
                        _Malol = IIf(IsDBNull(_View(_Var_Index)("Malol_TbVares")), False, _View(_Var_Index)("Malol_TbVares"))
                        _Malul_Calrorio = String.Empty
                        If _Malol Then
                            _Malul_Calrorio = _FixFarsi_For_Calrorio("بله")
                        Else
                            _Malul_Calrorio = _FixFarsi_For_Calrorio("خیر")
                        End If
                        Dim _Malol_TmpS311_Calrorio As String = String.Empty
                        _Malol_TmpS311_Calrorio = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Malol_TbVares")), "خیر", objClsTbVares_CalrorioView.Rows(_Var_Index)("Malol_TbVares")).ToString)
                        ' The numeric relation code is mapped to a word. Child and Child_Alil
                        ' share one word, and navade and navade_Alil share another. A code of 0
                        ' gives an empty text without going through _FixFarsi_For_Calrorio, and
                        ' any code not listed goes through it.
                        _Nesbat = String.Empty
                        If Not IsDBNull(_View(_Var_Index)("Nesbat_TbVares")) Then
                            If _View(_Var_Index)("Nesbat_TbVares") = 0 Then
                                _Nesbat = ""
                            ElseIf _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.Child _
                                Or _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.Child_Alil Then
                                _Nesbat = _FixFarsi_For_Calrorio("فرزند")
                            ElseIf _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.father Then
                                _Nesbat = _FixFarsi_For_Calrorio("پدر")
                            ElseIf _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.Mother Then
                                _Nesbat = _FixFarsi_For_Calrorio("مادر")
                            ElseIf _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.wife Then
                                _Nesbat = _FixFarsi_For_Calrorio("همسر")
                            ElseIf _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.brother Then
                                _Nesbat = _FixFarsi_For_Calrorio("برادر")
                            ElseIf _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.sister Then
                                _Nesbat = _FixFarsi_For_Calrorio("خواهر")
                            ElseIf _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.navade _
                                Or _View(_Var_Index)("Nesbat_TbVares") = ClsGlobal._Nesbat.navade_Alil Then
                                _Nesbat = _FixFarsi_For_Calrorio("نواده")
                            Else
                                _Nesbat = _FixFarsi_For_Calrorio("")
                            End If
                        Else
                            _Nesbat = _FixFarsi_For_Calrorio("")
                        End If
                        Dim _Nesbat_TmpS311_Calrorio As String = String.Empty
                        ' The Calrorio relation is already text; a null is read as an empty text
                        ' before conversion.
                        _Nesbat_TmpS311_Calrorio = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Nesbat_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Nesbat_TbVares")).ToString)

                        ' The gender code maps to one of two words; 0 gives an empty text
                        ' directly, while an unknown code or a null is passed through the
                        ' conversion.
                        _Jenseat = String.Empty
                        If Not IsDBNull(_View(_Var_Index)("Jens_TbVares")) Then
                            If _View(_Var_Index)("Jens_TbVares") = 0 Then
                                _Jenseat = ""
                            ElseIf _View(_Var_Index)("Jens_TbVares") = _Jensiat.Mard Then
                                _Jenseat = _FixFarsi_For_Calrorio("مرد")
                            ElseIf _View(_Var_Index)("Jens_TbVares") = _Jensiat.Zan Then
                                _Jenseat = _FixFarsi_For_Calrorio("زن")
                            Else
                                _Jenseat = _FixFarsi_For_Calrorio("")
                            End If
                        Else
                            _Jenseat = _FixFarsi_For_Calrorio("")
                        End If
                        Dim _Jens_TmpS311_Calrorio As String = String.Empty
                        ' The Calrorio gender is text; a null is read as an empty text before
                        ' conversion.
                        _Jens_TmpS311_Calrorio = _FixFarsi_For_Calrorio(IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Jens_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Jens_TbVares")).ToString)
                        ' A single difference gives 2. Flags, relation and gender are compared as
                        ' converted words, the birth date as a yyyymmdd number, and names, city
                        ' and account as raw text with nulls read as empty. Codes and shares are
                        ' compared as numbers with nulls read as 0.
                        If Not _Bandg_Calrorio = _Bandg_TmpS311_Calrorio _
                            Or IIf(IsDBNull(_View(_Var_Index)("Code_TbVares")), 0, _View(_Var_Index)("Code_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Code_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("Code_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("CShobe_TbVares")), 0, _View(_Var_Index)("CShobe_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("CShobe_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("CShobe_TbVares")) _
                            Or Not _Danesh_Calrorio = _Danesh_TmpS311_Calrorio _
                            Or _Dtborn_S311 <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("DtBorn_TbVares")), 10000101, objClsTbVares_CalrorioView.Rows(_Var_Index)("DtBorn_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Family_TbVares")), "", _View(_Var_Index)("Family_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Family_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Family_TbVares")) _
                            Or Not _Jenseat = _Jens_TmpS311_Calrorio _
                            Or Not _Malul_Calrorio = _Malol_TmpS311_Calrorio _
                            Or IIf(IsDBNull(_View(_Var_Index)("TeXt_TbXCity")), "", _View(_Var_Index)("TeXt_TbXCity")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("TeXt_TbXCity")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("TeXt_TbXCity")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Name_TbVares")), "", _View(_Var_Index)("Name_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Name_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Name_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Nbank_TbVares")), 0, _View(_Var_Index)("Nbank_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Nbank_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("Nbank_TbVares")) _
                            Or Not _Nesbat = _Nesbat_TmpS311_Calrorio _
                            Or IIf(IsDBNull(_View(_Var_Index)("NFather_TbVares")), "", _View(_Var_Index)("NFather_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("NFather_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("NFather_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Sahm_TbVares")), 0, _View(_Var_Index)("Sahm_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Sahm_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("Sahm_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Shahrestan_TbVares")), "", _View(_Var_Index)("Shahrestan_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Shahrestan_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("Shahrestan_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("ShHesab_TbVares")), "", _View(_Var_Index)("ShHesab_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("ShHesab_TbVares")), "", objClsTbVares_CalrorioView.Rows(_Var_Index)("ShHesab_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("Shobe_TbVares")), 0, _View(_Var_Index)("Shobe_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("Shobe_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("Shobe_TbVares")) _
                            Or IIf(IsDBNull(_View(_Var_Index)("ShSh_TbVares")), 0, _View(_Var_Index)("ShSh_TbVares")) <> IIf(IsDBNull(objClsTbVares_CalrorioView.Rows(_Var_Index)("ShSh_TbVares")), 0, objClsTbVares_CalrorioView.Rows(_Var_Index)("ShSh_TbVares")) Then
                            _Row(_Type_Moddified) = CStr(2)
                        Else
                            ' Code 0 means every compared field of the pair agreed.
                            _Row(_Type_Moddified) = CStr(0)
                        End If

                    ElseIf _Var_Index >= objClsTbVares_CalrorioView.Rows.Count And _Var_Index < _View.Count Then

                        _Row(_Type_Moddified) = CStr(1)
                    ElseIf _Var_Index < objClsTbVares_CalrorioView.Rows.Count And _Var_Index >= _View.Count Then

                        ' Positions that the Calrorio view has but the grid table lacks are marked
                        ' 3.
                        _Row(_Type_Moddified) = CStr(3)
                    End If
                End If
                ' This appends the one result row for the Info_Vares comparison.
                _Var_Table_Moddified.Rows.Add(_Row)
        End Select

    End Sub


End Class
