' Copies one row of imported data, read through a DataRowView whose column names come from
' ClsTbInputFiHokmBazneshastegiView._GetStringName, into a ClsTbInputHeaderAllHokmData.InfoTable
' passed by reference, so the caller's record is filled in place. Each column is copied only when
' its cell is neither DBNull nor Nothing; an empty cell leaves whatever value the record already
' held. Six-character dates get a "13" prefix, the BandZ column is reduced to 0 or 1, and coded
' columns accept either a numeric id or a text name. A text name is normalised by
' ClsGlobal._FixFarsi_Hokm and matched against Name_Domain in a ClsDomain table to obtain its
' Id_Domain. Many fields also have their _Update_ flag set to ClsGlobal._Updated._Yes, whether or
' not their cell held a value.
Partial Public Class FrmInsertDataExcel
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' The result is returned only through the ByRef record, since the Sub has no return value. The
    ''' caller must pass an initialised InfoTable, because any field whose cell is empty keeps the
    ''' value it had before the call. The row is only read and is never changed. The blocks are
    ''' independent of one another, so their order only matters in that each _Update_ flag is set
    ''' after its own field's block.
    ''' </summary>
    Public Sub _Fill_infoClsTbInputHeaderAllHokmData(ByRef infoClsTbInputHeaderAllHokmData As ClsTbInputHeaderAllHokmData.InfoTable, ByVal objDataRowView As DataRowView)

        ' VB's And is not short-circuiting, so both checks always run and the cell is read twice.
        ' When either check fails, _DtEjra is left untouched and no flag is set for it anywhere in
        ' this method.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtEjra"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtEjra"))) Then
            ' The length is taken from ToString, so the numeric cell 990512 and the text "990512"
            ' both count as six characters and become "13990512". An eight-character value such as
            ' "13990512" goes to the Else branch unchanged, and so does any other length, such as
            ' 5 or 7.
            If objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtEjra")).ToString.Length = 6 Then
                infoClsTbInputHeaderAllHokmData._DtEjra = "13" & objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtEjra")).ToString
            Else
                ' The raw cell object is assigned, so converting it to the field's type is left to
                ' late binding at this point.
                infoClsTbInputHeaderAllHokmData._DtEjra = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtEjra"))
            End If
        End If
        ' Code, and Post below, are copied as they stand, with no lookup and no _Update_ flag set
        ' in this method.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Code"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Code"))) Then
            infoClsTbInputHeaderAllHokmData._Code = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Code"))
        End If
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Post"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Post"))) Then
            infoClsTbInputHeaderAllHokmData._Post = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Post"))
        End If
        ' The issue date follows the same six-character rule as DtEjra. For example, "010203"
        ' becomes "13010203", while any other length is copied unchanged.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtSodor"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtSodor"))) Then
            If objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtSodor")).ToString.Length = 6 Then
                infoClsTbInputHeaderAllHokmData._DtSodor = "13" & objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtSodor")).ToString
            Else
                infoClsTbInputHeaderAllHokmData._DtSodor = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DtSodor"))
            End If
        End If
        ' This flag is set after the If block, so it becomes Yes even when DtSodor was empty and
        ' the field kept its previous value. The same unconditional pattern is used for every
        ' _Update_ flag assignment in this method.
        infoClsTbInputHeaderAllHokmData._Update_DtSodor = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("NoSodor"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("NoSodor"))) Then
            infoClsTbInputHeaderAllHokmData._NoSodor = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("NoSodor"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_NoSodor = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Madrak"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Madrak"))) Then
            ' IsNumeric is also true for numeric text such as "3", so a number typed as text is
            ' stored directly as the id without a domain lookup.
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Madrak"))) Then
                infoClsTbInputHeaderAllHokmData._Madrak = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Madrak"))
            Else
                ' A new DataView and a new ClsDomain are created for each non-numeric cell.
                ' Nothing is cached between calls in this method, so each row that has a text
                ' value builds its own domain table.
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Madrak_View, False)
                ' ClsDomain is assigned to DataView.Table, so it is a DataTable. The view then
                ' exposes its Name_Domain and Id_Domain columns.
                objDataview.Table = objClsDomain
                ' The name is passed through ClsGlobal._FixFarsi_Hokm before the match, so the
                ' sheet text and Name_Domain are compared in the same normalised form. Replace
                ' doubles each single quote so that the name stays inside the quoted literal of
                ' the filter expression. For example, the input A'B becomes the filter
                ' Name_Domain='A''B'.
                objDataview.RowFilter = "Name_Domain='" & Replace(ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Madrak"))), "'", "''") & "'"
                ' Only an exact single match is accepted. Zero matches and several matches both
                ' store 0, so an ambiguous name cannot be told apart from an unknown one
                ' afterwards.
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._Madrak = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._Madrak = 0
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_Madrak = ClsGlobal._Updated._Yes
        ' ReshteMadrak is stored as free text, with no domain lookup, unlike Madrak above.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteMadrak"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteMadrak"))) Then
            infoClsTbInputHeaderAllHokmData._ReshteMadrak = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteMadrak"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_ReshteMadrak = ClsGlobal._Updated._Yes
        ' CodePost, Tabaghe and GradeRotbe are copied raw, and no _Update_ flag is set for any of
        ' them here.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("CodePost"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("CodePost"))) Then
            infoClsTbInputHeaderAllHokmData._CodePost = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("CodePost"))
        End If
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Tabaghe"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Tabaghe"))) Then
            infoClsTbInputHeaderAllHokmData._Tabaghe = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Tabaghe"))
        End If
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("GradeRotbe"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("GradeRotbe"))) Then
            infoClsTbInputHeaderAllHokmData._GradeRotbe = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("GradeRotbe"))
        End If
        ' ChildNo is copied as it stands, and its flag below is set whether or not the cell had a
        ' value.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ChildNo"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ChildNo"))) Then
            infoClsTbInputHeaderAllHokmData._ChildNo = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ChildNo"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_ChildNo = ClsGlobal._Updated._Yes
        ' The Gov, Erfaghi and baz periods are each stored as three separate year, month and day
        ' parts. Every part is copied raw, with no range check, and each part gets its own
        ' _Update_ flag.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("YearGov"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("YearGov"))) Then
            infoClsTbInputHeaderAllHokmData._YearGov = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("YearGov"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_YearGov = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("MonthGov"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("MonthGov"))) Then
            infoClsTbInputHeaderAllHokmData._MonthGov = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("MonthGov"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_MonthGov = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DayGov"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DayGov"))) Then
            infoClsTbInputHeaderAllHokmData._DayGov = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DayGov"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_DayGov = ClsGlobal._Updated._Yes
        ' The Erfaghi group follows exactly the same per-part copy-and-flag pattern as the Gov
        ' group above.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("YearErfaghi"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("YearErfaghi"))) Then
            infoClsTbInputHeaderAllHokmData._YearErfaghi = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("YearErfaghi"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_YearErfaghi = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("MonthErfaghi"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("MonthErfaghi"))) Then
            infoClsTbInputHeaderAllHokmData._MonthErfaghi = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("MonthErfaghi"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_MonthErfaghi = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DayErfaghi"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DayErfaghi"))) Then
            infoClsTbInputHeaderAllHokmData._DayErfaghi = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("DayErfaghi"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_DayErfaghi = ClsGlobal._Updated._Yes
        ' The baz group is handled the same way. Its mixed-case names (Yearbaz, Monthbaz, Daybaz)
        ' must match both the view's column names and the InfoTable member names.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Yearbaz"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Yearbaz"))) Then
            infoClsTbInputHeaderAllHokmData._Yearbaz = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Yearbaz"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_Yearbaz = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Monthbaz"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Monthbaz"))) Then
            infoClsTbInputHeaderAllHokmData._Monthbaz = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Monthbaz"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_Monthbaz = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Daybaz"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Daybaz"))) Then
            infoClsTbInputHeaderAllHokmData._Daybaz = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Daybaz"))
        End If
        infoClsTbInputHeaderAllHokmData._Update_Daybaz = ClsGlobal._Updated._Yes
        ' BandZ is reduced to a 0 or 1 flag, whether the sheet holds a number or text.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("BandZ_TbInputHeaderAllHokm"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("BandZ_TbInputHeaderAllHokm"))) Then
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("BandZ_TbInputHeaderAllHokm"))) Then
                ' The cell is an Object, so this comparison with 0 is a late-bound numeric
                ' comparison. For example, "2" or 5 gives 1, while 0 or "0" gives 0.
                If objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("BandZ_TbInputHeaderAllHokm")) = 0 Then
                    infoClsTbInputHeaderAllHokmData._BandZ_TbInputHeaderAllHokm = 0
                Else
                    infoClsTbInputHeaderAllHokmData._BandZ_TbInputHeaderAllHokm = 1
                End If
            Else
                ' IsNumeric("") is False, so an empty string reaches this branch and gives 0. Any
                ' other non-numeric text, such as "x", gives 1.
                If objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("BandZ_TbInputHeaderAllHokm")) = "" Then
                    infoClsTbInputHeaderAllHokmData._BandZ_TbInputHeaderAllHokm = 0
                Else
                    infoClsTbInputHeaderAllHokmData._BandZ_TbInputHeaderAllHokm = 1
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_BandZ_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes
        ' This flag column is copied raw, with no lookup, and no _Update_ flag is set for it.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"))) Then
            infoClsTbInputHeaderAllHokmData._FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("FlgCheck_Id_Mantaghe_TbInputHeaderAllHokm"))
        End If
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Rank"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Rank"))) Then
            ' Rank follows the same pattern as Madrak. A numeric value is stored as the id, and
            ' text is looked up in the _Rank domain; no match or several matches store 0.
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Rank"))) Then
                infoClsTbInputHeaderAllHokmData._Rank = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Rank"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Rank, False)
                objDataview.Table = objClsDomain
                ' The Rank name is normalised by _FixFarsi_Hokm and placed between quotes in the
                ' filter, then matched against Name_Domain.
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Rank"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._Rank = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._Rank = 0
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_Rank = ClsGlobal._Updated._Yes
        ' EventCode is resolved against the _TypeHokm domain. No _Update_ flag is set for
        ' EventCode anywhere in this method.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("EventCode"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("EventCode"))) Then
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("EventCode"))) Then
                infoClsTbInputHeaderAllHokmData._EventCode = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("EventCode"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._TypeHokm, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("EventCode"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._EventCode = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._EventCode = 0
                End If
            End If
        End If
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Course"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Course"))) Then
            ' Course is resolved against the _Course domain. When there is no unique match, it
            ' falls back to 0.
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Course"))) Then
                infoClsTbInputHeaderAllHokmData._Course = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Course"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Course, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Course"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._Course = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._Course = 0
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_Course = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteShoghli"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteShoghli"))) Then
            ' ReshteShoghli is resolved against the _ReshtehShoghli domain. Zero or several
            ' matches store 0.
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteShoghli"))) Then
                infoClsTbInputHeaderAllHokmData._ReshteShoghli = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteShoghli"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._ReshtehShoghli, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("ReshteShoghli"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._ReshteShoghli = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._ReshteShoghli = 0
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_ReshteShoghli = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("StatusTaahol"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("StatusTaahol"))) Then
            ' StatusTaahol is resolved against the _Taahol domain, with the same fallback to 0
            ' when there is no single match.
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("StatusTaahol"))) Then
                infoClsTbInputHeaderAllHokmData._StatusTaahol = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("StatusTaahol"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Taahol, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("StatusTaahol"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._StatusTaahol = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._StatusTaahol = 0
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_StatusTaahol = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbehShoghli"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbehShoghli"))) Then
            ' RotbehShoghli is resolved against the _Rotbe domain, and it also falls back to 0.
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbehShoghli"))) Then
                infoClsTbInputHeaderAllHokmData._RotbehShoghli = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbehShoghli"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Rotbe, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbehShoghli"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._RotbehShoghli = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._RotbehShoghli = 0
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_RotbehShoghli = ClsGlobal._Updated._Yes
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("PerfectTalent"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("PerfectTalent"))) Then
            ' PerfectTalent is resolved against the _Estedad domain. It is the last field in this
            ' method whose fallback is 0.
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("PerfectTalent"))) Then
                infoClsTbInputHeaderAllHokmData._PerfectTalent = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("PerfectTalent"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Estedad, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("PerfectTalent"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._PerfectTalent = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._PerfectTalent = 0
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_PerfectTalent = ClsGlobal._Updated._Yes
        ' From here on, four columns use a different fallback: when the name does not match
        ' exactly one row, the original cell value is kept instead of 0.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbeHerfei"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbeHerfei"))) Then
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbeHerfei"))) Then
                infoClsTbInputHeaderAllHokmData._RotbeHerfei_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbeHerfei"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._RotbeHerfei, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbeHerfei"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._RotbeHerfei_TbInputHeaderAllHokm = objDataview(0)("Id_Domain")
                Else
                    ' When the name is unmatched or ambiguous, this stores the raw text cell
                    ' itself. The field can therefore end up holding a name rather than an id, and
                    ' the caller receives it as is.
                    infoClsTbInputHeaderAllHokmData._RotbeHerfei_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("RotbeHerfei"))
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_rotbeherfei_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes
        ' Raste is looked up in the _Rasteh domain, with the same keep-the-raw-value fallback as
        ' RotbeHerfei.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Raste_TbInputHeaderAllHokm"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Raste_TbInputHeaderAllHokm"))) Then
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Raste_TbInputHeaderAllHokm"))) Then
                infoClsTbInputHeaderAllHokmData._Raste_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Raste_TbInputHeaderAllHokm"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Rasteh, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Raste_TbInputHeaderAllHokm"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._Raste_TbInputHeaderAllHokm = objDataview(0)("Id_Domain")
                Else
                    ' For example, a Raste name that matches no Name_Domain row is passed through
                    ' unchanged rather than being replaced by 0.
                    infoClsTbInputHeaderAllHokmData._Raste_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Raste_TbInputHeaderAllHokm"))
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_Raste_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes
        ' TypeEstekhdam is looked up in the _TypeEstekhdam domain. An unmatched name is kept as it
        ' was read.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeEstekhdam_TbInputHeaderAllHokm"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeEstekhdam_TbInputHeaderAllHokm"))) Then
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeEstekhdam_TbInputHeaderAllHokm"))) Then
                infoClsTbInputHeaderAllHokmData._TypeEstekhdam_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeEstekhdam_TbInputHeaderAllHokm"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._TypeEstekhdam, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeEstekhdam_TbInputHeaderAllHokm"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._TypeEstekhdam_TbInputHeaderAllHokm = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._TypeEstekhdam_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeEstekhdam_TbInputHeaderAllHokm"))
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_TypeEstekhdam_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes
        ' TypeIsar is looked up in the _Isargari domain, again keeping the raw value when there is
        ' no single match.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeIsar_TbInputHeaderAllHokm"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeIsar_TbInputHeaderAllHokm"))) Then
            If IsNumeric(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeIsar_TbInputHeaderAllHokm"))) Then
                infoClsTbInputHeaderAllHokmData._TypeIsar_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeIsar_TbInputHeaderAllHokm"))
            Else
                Dim objDataview As DataView = New DataView
                Dim objClsDomain As ClsDomain
                objClsDomain = New ClsDomain(ClsGlobal._Enum._Isargari, False)
                objDataview.Table = objClsDomain
                objDataview.RowFilter = "Name_Domain='" & ClsGlobal._FixFarsi_Hokm(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeIsar_TbInputHeaderAllHokm"))) & "'"
                If objDataview.Count = 1 Then
                    infoClsTbInputHeaderAllHokmData._TypeIsar_TbInputHeaderAllHokm = objDataview(0)("Id_Domain")
                Else
                    infoClsTbInputHeaderAllHokmData._TypeIsar_TbInputHeaderAllHokm = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("TypeIsar_TbInputHeaderAllHokm"))
                End If
            End If
        End If
        infoClsTbInputHeaderAllHokmData._Update_TypeIsar_TbInputHeaderAllHokm = ClsGlobal._Updated._Yes
        ' Serial is the last value copied and has no _Update_ flag. After this block the method
        ' ends, and the filled record is visible to the caller through the ByRef parameter.
        If Not IsDBNull(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Serial"))) And Not IsNothing(objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Serial"))) Then
            infoClsTbInputHeaderAllHokmData._Serial = objDataRowView(ClsTbInputFiHokmBazneshastegiView._GetStringName("Serial"))
        End If
    End Sub
End Class
