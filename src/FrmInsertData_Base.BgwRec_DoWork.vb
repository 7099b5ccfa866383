' Imports rows from the form's objView into one base table on the BackgroundWorker BgwRec, and
' _Current_Tables decides which table that is. For each row, the code fills a per-table InfoTable
' by passing each column header through that table's _GetStringName. It then copies one key (two
' for the city table) into a second InfoTable and gives that to the table's Access class to
' search. The number of rows the search returns chooses the action: _Insert, _Update with the
' found ID, or, for _Post only, deletes of the extra rows followed by an update. Every Access call
' receives the same two arguments: _VAR_TypeDataBase, with Calrorio_Receive mapped to None, and
' the path in TxtFile.Text; _FileNames is read only to test for a spreadsheet extension. Progress
' goes out through ReportProgress after each row, and a fully successful run is signalled to
' RunWorkerCompleted by e.Result being True.
Imports Janus.Windows.GridEX
Imports System.Data.OleDb

Partial Public Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

#Region "BgwRec"
    ''' <summary>
    ''' Worker body for the import, run on the BackgroundWorker thread. It handles only the table
    ''' named by _Current_Tables. Every case follows the same pattern: read one source row into an
    ''' InfoTable, look it up by a single key, insert it when nothing matches, and update it when
    ''' exactly one row matches. If _Cancel is True nothing runs and e.Result stays Nothing.
    ''' </summary>
    Private Sub BgwRec_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgwRec.DoWork
        Dim _Check_Return As Boolean
        ' _Cancel is read once, before any row is touched. Changing it later does not affect a run
        ' in progress; a running import stops only through BgwRec.CancellationPending.
        If _Cancel = False Then
            ' A _Current_Tables value with no Case here falls through the Select. The worker then
            ' ends at once with e.Result left as Nothing, which is the same outcome a failed or
            ' cancelled run gives.
            Select Case _Current_Tables

                Case ClsGlobal._BaseTables._XCity
                    ' bgCounter has two roles. It is the position in objView of the row being
                    ' read, and after the increment at the bottom of the loop it is the number of
                    ' rows handled so far. With three view rows it reads positions 0, 1 and 2 and
                    ' finishes at 3, which fails the While test.
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    ' _result belongs to this Case and starts True on each run. It becomes False
                    ' only when a database call reports failure. A skipped duplicate, a cancel, or
                    ' a cell dropped for not being numeric all leave it True.
                    Dim _result As Boolean = True
                    ' The loop stops before the next row once all view rows are done, once a
                    ' database call has failed, or once cancellation is requested. The condition
                    ' is checked only between rows, so the row in progress is always finished and
                    ' counted.
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        ' A new InfoTable for each row keeps values from the previous row from
                        ' carrying over. Fields the source leaves empty keep the InfoTable's own
                        ' defaults.
                        Dim InfoTable As New ClsTbXCityData.InfoTable
                        ' Every source column is visited in order. A column is used only when
                        ' _GetStringName of its name equals a Case label, and all other columns
                        ' are ignored. If two columns map to the same field, the one further right
                        ' wins because it is assigned last.
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            ' Each label pairs the field name with a Farsi header passed through
                            ' ClsGlobal._FixFarsi_Hokm. A source can therefore use either kind of
                            ' heading.
                            Select Case ClsTbXCityData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXCity", ClsGlobal._FixFarsi_Hokm("کد شهر")
                                    ' DBNull and Nothing cells are skipped and leave the field at
                                    ' its default. VB's And does not short-circuit, so both tests
                                    ' always run; both only read the cell.
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' A non-numeric code is dropped without any message, and
                                        ' the row is still written with the default code.
                                        ' IsNumeric also accepts padded text such as " 42 ", which
                                        ' is then converted to the field's type on assignment.
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' The Object cell is converted by late binding. A
                                            ' numeric value outside the range of the field's
                                            ' numeric type throws here, and BackgroundWorker
                                            ' passes that exception to RunWorkerCompleted as
                                            ' e.Error.
                                            InfoTable._Code_TbXCity = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                ' Any non-empty cell is accepted as the city name. A numeric cell
                                ' is converted to the field's type on assignment.
                                Case "TeXt_TbXCity", ClsGlobal._FixFarsi_Hokm("نام شهر")
                                    ' The same present-cell guard appears for every field in every
                                    ' Case. Besides keeping DBNull out of typed fields, it stops a
                                    ' missing cell from overwriting a value already placed in the
                                    ' field by an earlier column that mapped to the same name.
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXCity = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                ' The search-text cell is taken without a numeric check, like the
                                ' name. In this table it is also one of the two values placed in
                                ' the lookup template, so a row with no search cell searches with
                                ' the field's default in that position.
                                Case "IndeX_TbXCity", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXCity = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                ' The province code is kept only when it is numeric. Otherwise the
                                ' field keeps its default and the row is still inserted or
                                ' updated.
                                Case "Prov_TbXCity", ClsGlobal._FixFarsi_Hokm("کد استان")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' The province code must pass the same two tests as
                                            ' the city code: the cell must be present and must
                                            ' pass IsNumeric. For example, a cell holding "3a"
                                            ' fails IsNumeric and leaves the province at the
                                            ' InfoTable default, while "3" is converted on
                                            ' assignment.
                                            InfoTable._Prov_TbXCity = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                ' Same numeric-only rule as the province code. A non-numeric cell
                                ' is dropped without any message.
                                Case "mali_TbXCity", ClsGlobal._FixFarsi_Hokm("کد مالی")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                           Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._mali_TbXCity = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                            End Select
                        Next

                        ' This is checked again after the columns are read. A cancel request that
                        ' arrived while this row was being read then skips its database calls, but
                        ' the row is still counted below.
                        If BgwRec.CancellationPending = False Then
                            ' A new, separate template is used for the lookup, so the values read
                            ' above are not passed to the search.
                            Dim varInfoTable As New ClsTbXCityData.InfoTable
                            ' For example, a source row with search text "abc" and code 7 gives a
                            ' template holding only "abc" and 7. The name, province and financial
                            ' code stay in InfoTable and reach the insert or update, but not the
                            ' search.
                            varInfoTable._Index_TbXCity = InfoTable._Index_TbXCity
                            ' Both the search text and the code are copied into the template. They
                            ' are the only values this lookup supplies; the other template fields
                            ' stay at their defaults.
                            varInfoTable._Code_TbXCity = InfoTable._Code_TbXCity

                            ' Calrorio_Receive is handed to the access layer as None, and every other
                            ' source type passes through unchanged, together with the path in
                            ' TxtFile.Text. IIf evaluates both branches and returns Object, which
                            ' is converted at the call. The same expression is used for the insert
                            ' and update below.
                            Dim dtResult As ClsTbXCityData = New ClsTbXCityAccess()._Search_ClsTbXCityData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            ' No match means the row is inserted with every field read above.
                            ' Exactly one match means it is updated. Two or more matches fall into
                            ' the empty Else: the row is neither inserted nor updated and no
                            ' message is shown.
                            If dtResult.Rows.Count = 0 Then
                                ' _Insert receives the whole InfoTable, including fields still at
                                ' their defaults because no mapped column supplied them. Only -1
                                ' counts as failure; any other Long, zero included, lets the loop
                                ' carry on as a success.
                                Dim result As Long = New ClsTbXCityAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                ' _Insert signals failure with -1. Setting _result to False ends
                                ' the loop after this row, and e.Result stays unset.
                                If result = -1 Then
                                    ' The flag takes effect at the next While test. The current
                                    ' row still goes through the increment and ReportProgress
                                    ' below, so in a ten-row unfiltered view a failed insert on
                                    ' the fifth row sends (10, 5) before the loop exits.
                                    _result = False
                                    ' MsgBox blocks the worker until the message is closed, so no
                                    ' further rows are processed while it is open.
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                ' The matched row's ID goes into InfoTable so that _Update targets
                                ' that row with the source values.
                                InfoTable._ID_TbXCity = dtResult.Rows(0)("ID_TbXCity")
                                ' Each Access call in this method uses a new Access instance. The
                                ' only thing carried from the search to the update is the ID
                                ' copied into InfoTable just above.
                                Dim result As Boolean = New ClsTbXCityAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                ' _Update signals failure with False, which is handled the same
                                ' way as a failed insert.
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        ' The counter advances for every row: written, skipped as a duplicate,
                        ' failed, or skipped because of a cancel.
                        bgCounter += 1
                        ' ReportProgress's first argument normally holds a percentage, but here it
                        ' carries the table's total row count, and the user-state argument carries
                        ' the number of rows done. For example, 40 rows with 10 done sends (40,
                        ' 10). The ProgressChanged handler must read the values that way.
                        ' WorkerReportsProgress must be True, or this call throws
                        ' InvalidOperationException.
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    ' e.Result becomes True only when every view row was handled with no failure
                    ' and no cancel; otherwise it stays Nothing. e.Cancel is never set in this
                    ' method, so RunWorkerCompleted reports Cancelled = False even after a cancel
                    ' and must judge the outcome by e.Result.
                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        ' For example, ten rows handled without failure leave bgCounter at 10 and
                        ' _result True, so e.Result is True. If CancelAsync is called after the
                        ' last row's ReportProgress but before this test, all ten rows are written
                        ' yet e.Result stays Nothing.
                        e.Result = True
                    End If
                ' Same pattern as the city import. Only code and text are read, and rows are
                ' matched on the code.
                Case ClsGlobal._BaseTables._XDec
                    ' Each Case declares its own bgCounter and _result inside its block. They
                    ' start fresh for this table and share nothing with the other branches.
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    ' VB's And does not short-circuit, so objView.Count, _result and
                    ' CancellationPending are all read on every test, even when one of them has
                    ' already made the condition False.
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXDecData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            ' The labels below are compared with what ClsTbXDecData._GetStringName
                            ' returns for the header, not with the raw column name. The Farsi
                            ' labels are computed through ClsGlobal._FixFarsi_Hokm whenever the
                            ' Select reaches them.
                            Select Case ClsTbXDecData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXDec", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' A code cell that is not numeric is dropped without any
                                        ' message.
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' For example, a cell holding 12.0 passes IsNumeric
                                            ' and is converted to the code field's type here. A
                                            ' cell holding "A12" fails, so the default code stays
                                            ' and becomes this row's lookup key.
                                            InfoTable._Code_TbXDec = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXDec", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXDec = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            ' The template is a fresh InfoTable, so every field except the one
                            ' copied next is at its default when the search receives it.
                            Dim varInfoTable As New ClsTbXDecData.InfoTable
                            ' Matched on the code alone. Every row whose code is empty or not
                            ' numeric is looked up with the same default value.
                            varInfoTable._Code_TbXDec = InfoTable._Code_TbXDec

                            ' Only the Rows collection of the returned ClsTbXDecData is used. Its
                            ' count chooses insert, update or skip, and its first row supplies the
                            ' ID for an update.
                            Dim dtResult As ClsTbXDecData = New ClsTbXDecAccess()._Search_ClsTbXDecData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXDecAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                ' The ID is read from column ID_TbXDec of the single matched row
                                ' and converted to the InfoTable ID field's type on assignment.
                                ' Without this step, _Update would receive the default ID instead
                                ' of the matched one.
                                InfoTable._ID_TbXDec = dtResult.Rows(0)("ID_TbXDec")
                                Dim result As Boolean = New ClsTbXDecAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        ' The total sent is Table.Rows.Count, while the loop runs to
                        ' objView.Count. The two agree only when the view shows every row of its
                        ' table.
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    ' For example, take eight rows where one has a code that is already stored
                    ' twice. That row finds two matches and is skipped without touching _result.
                    ' The other seven are written and e.Result still becomes True, so a skipped
                    ' duplicate does not count as a failure.
                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Degrees are read with code, text and search text, and matched on the search
                ' text.
                Case ClsGlobal._BaseTables._XDEGREE
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        ' This import fills three fields from the source: code, text and search
                        ' text. Any other mapped header for this table is ignored by the Select
                        ' below.
                        Dim InfoTable As New ClsTbXDEGREEData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXDEGREEData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXDEGREE", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXDEGREE = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "TeXt_TbXDEGREE", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXDEGREE = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                ' The search text is the lookup key for this table. If it is
                                ' missing, the field keeps its default and becomes the key.
                                Case "IndeX_TbXDEGREE", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The search text is stored exactly as read, spaces
                                        ' included. Unlike the work-state, Dastgah, post and
                                        ' work-field imports, this import builds no value from the
                                        ' text when this cell is empty.
                                        InfoTable._Index_TbXDEGREE = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXDEGREEData.InfoTable
                            ' Matched on the search text only. When a source code differs from the
                            ' stored code for the same search text, the stored entry is updated
                            ' with the new code rather than a new entry being added.
                            varInfoTable._Index_TbXDEGREE = InfoTable._Index_TbXDEGREE

                            Dim dtResult As ClsTbXDEGREEData = New ClsTbXDEGREEAccess()._Search_ClsTbXDEGREEData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            ' For example, a search text "x1" that is not yet stored gives zero
                            ' rows and an insert with this row's code, text and "x1". If it is
                            ' stored once, that row is updated with this source row's values; if
                            ' it is stored twice, the row is skipped.
                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXDEGREEAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXDEGREE = dtResult.Rows(0)("ID_TbXDEGREE")
                                Dim result As Boolean = New ClsTbXDEGREEAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        ' For example, if objView is filtered to 4 of its table's 10 rows, the
                        ' handler receives 10 as the total with done counts 1 to 4, and the loop
                        ' ends after the fourth row.
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Fields of study are read with code, text and search text, and matched on the
                ' code.
                Case ClsGlobal._BaseTables._XEduField
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXEduFieldData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            ' Three labels are handled here. A header that _GetStringName maps to
                            ' anything else falls through the Select and is ignored for this row.
                            Select Case ClsTbXEduFieldData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXEduField", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' A non-numeric code cell is skipped. The row then carries
                                        ' the default code into both the lookup and the write.
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXEduField = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXEduField", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXEduField = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXEduField", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The search text is stored as read and written with the
                                        ' row, but it plays no part in finding the row for this
                                        ' table.
                                        InfoTable._Index_TbXEduField = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXEduFieldData.InfoTable
                            ' Matched on the code. A changed search text in the source updates the
                            ' existing entry's search text.
                            varInfoTable._Code_TbXEduField = InfoTable._Code_TbXEduField

                            ' For example, take two source rows with code 3 and different search
                            ' texts. The first finds nothing and inserts. If that insert is
                            ' visible to the next search, the second finds one row and updates it,
                            ' leaving the second row's search text stored.
                            Dim dtResult As ClsTbXEduFieldData = New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXEduFieldAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXEduField = dtResult.Rows(0)("ID_TbXEduField")
                                Dim result As Boolean = New ClsTbXEduFieldAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XHokm import reads code, text and search text, and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._XHokm
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXHokmData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXHokmData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXHokm", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' Non-numeric codes are dropped without any message.
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXHokm = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "TeXt_TbXHokm", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXHokm = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "IndeX_TbXHokm", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The search cell is passed on untrimmed, so "ab " and
                                        ' "ab" reach the search as different strings.
                                        InfoTable._Index_TbXHokm = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXHokmData.InfoTable
                            ' Only the search text is copied into the template. Rows without one
                            ' all share the default key.
                            varInfoTable._Index_TbXHokm = InfoTable._Index_TbXHokm

                            Dim dtResult As ClsTbXHokmData = New ClsTbXHokmAccess()._Search_ClsTbXHokmData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXHokmAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                ' A failed insert for one row does not undo the rows already
                                ' written. Earlier rows stay in the target, and later rows are
                                ' never read.
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXHokm = dtResult.Rows(0)("ID_TbXHokm")
                                Dim result As Boolean = New ClsTbXHokmAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The field names here are Hokm_Code, Hokm_Desc and indexed_name rather than Code,
                ' Text and Index. The column headers still map through the same Farsi labels.
                Case ClsGlobal._BaseTables._XHokmType
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXHokmTypeData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXHokmTypeData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                ' A Farsi header is compared in the form ClsGlobal._FixFarsi_Hokm
                                ' returns, the same as in every other table.
                                Case "Hokm_Code_TbXHokmType", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' The code field here is Hokm_Code_TbXHokmType. The
                                            ' present-and-numeric rule is the same as for the Code
                                            ' fields of the other tables, and a rejected cell
                                            ' leaves this field at its default.
                                            InfoTable._Hokm_Code_TbXHokmType = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Hokm_Desc_TbXHokmType", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Hokm_Desc_TbXHokmType = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "indexed_name_TbXHokmType", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' indexed_name is written with the row and is also the
                                        ' only template field, so it alone decides insert versus
                                        ' update. Rows with an empty cell keep the default and are
                                        ' all looked up under that one value.
                                        InfoTable._indexed_name_TbXHokmType = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXHokmTypeData.InfoTable
                            ' Matched on indexed_name alone.
                            varInfoTable._indexed_name_TbXHokmType = InfoTable._indexed_name_TbXHokmType

                            Dim dtResult As ClsTbXHokmTypeData = New ClsTbXHokmTypeAccess()._Search_ClsTbXHokmTypeData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXHokmTypeAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXHokmType = dtResult.Rows(0)("ID_TbXHokmType")
                                Dim result As Boolean = New ClsTbXHokmTypeAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Only code and text are read for this table. Any search column in the source is
                ' ignored.
                Case ClsGlobal._BaseTables._XInc
                    ' The code is this table's only key and the only numeric field read from the
                    ' source.
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXIncData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXIncData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXInc", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' A non-numeric code leaves the default in place and still
                                        ' drives the lookup.
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXInc = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXInc", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXInc = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXIncData.InfoTable
                            ' Matched on the code.
                            varInfoTable._Code_TbXInc = InfoTable._Code_TbXInc

                            Dim dtResult As ClsTbXIncData = New ClsTbXIncAccess()._Search_ClsTbXIncData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            ' For example, take source codes 1, 2, 2 against an empty table. Rows
                            ' one and two insert. Row three, if the earlier insert is visible to
                            ' its search, finds code 2 once and updates it, so the text stored for
                            ' code 2 comes from row three.
                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXIncAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXInc = dtResult.Rows(0)("ID_TbXInc")
                                Dim result As Boolean = New ClsTbXIncAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XIncScreen import reads code and text only and matches on the code.
                Case ClsGlobal._BaseTables._XIncScreen
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXIncScreenData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXIncScreenData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXIncScreen", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXIncScreen = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "TeXt_TbXIncScreen", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXIncScreen = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXIncScreenData.InfoTable
                            ' Matched on the code. Duplicate codes already stored cause the row to
                            ' be skipped without any message.
                            varInfoTable._Code_TbXIncScreen = InfoTable._Code_TbXIncScreen

                            Dim dtResult As ClsTbXIncScreenData = New ClsTbXIncScreenAccess()._Search_ClsTbXIncScreenData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXIncScreenAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                ' For example, take six rows in an unfiltered view where the
                                ' fourth insert returns -1. Rows one to three are written, the
                                ' message appears for row four, progress (6, 4) is sent, and rows
                                ' five and six are never read.
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXIncScreen = dtResult.Rows(0)("ID_TbXIncScreen")
                                Dim result As Boolean = New ClsTbXIncScreenAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Read with code, text and search text, and matched on the search text.
                Case ClsGlobal._BaseTables._XIsar
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXIsarData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXIsarData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXIsar", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXIsar = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXIsar", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXIsar = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXIsar", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The search cell is stored as read and is the key copied
                                        ' into the template below. A row missing it keeps the
                                        ' default and is looked up under that value.
                                        InfoTable._Index_TbXIsar = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXIsarData.InfoTable
                            ' The search text is the key. Two source rows with the same search
                            ' text update the same stored entry in turn, so the later row's values
                            ' remain.
                            varInfoTable._Index_TbXIsar = InfoTable._Index_TbXIsar

                            Dim dtResult As ClsTbXIsarData = New ClsTbXIsarAccess()._Search_ClsTbXIsarData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXIsarAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                ' The InfoTable passed to _Update still holds the default in any
                                ' field the source left empty, so an empty cell sends the default
                                ' for that field together with the matched ID.
                                InfoTable._ID_TbXIsar = dtResult.Rows(0)("ID_TbXIsar")
                                Dim result As Boolean = New ClsTbXIsarAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Same fields as the _XIsar import, also matched on the search text.
                Case ClsGlobal._BaseTables._XIsarRel
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXIsarRelData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXIsarRelData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXIsarRel", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXIsarRel = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXIsarRel", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXIsarRel = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXIsarRel", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The search text alone drives the lookup here, so two
                                        ' source rows whose search cells are both empty share the
                                        ' default key. The first may insert, and the later one
                                        ' then updates that same row.
                                        InfoTable._Index_TbXIsarRel = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXIsarRelData.InfoTable
                            ' Only the search text is copied. Code and text are written but not
                            ' used to find the row.
                            varInfoTable._Index_TbXIsarRel = InfoTable._Index_TbXIsarRel

                            Dim dtResult As ClsTbXIsarRelData = New ClsTbXIsarRelAccess()._Search_ClsTbXIsarRelData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXIsarRelAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXIsarRel = dtResult.Rows(0)("ID_TbXIsarRel")
                                Dim result As Boolean = New ClsTbXIsarRelAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Field names are Job_Code and Job_Desc. No search column is read.
                Case ClsGlobal._BaseTables._XJOBHAMS
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXJOBHAMSData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXJOBHAMSData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Job_Code_TbXJOBHAMS", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The job code is kept only when it is numeric.
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Job_Code_TbXJOBHAMS = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Job_Desc_TbXJOBHAMS", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' Job_Desc is the text field for this table. It is written
                                        ' with the row, but only Job_Code reaches the search
                                        ' template.
                                        InfoTable._Job_Desc_TbXJOBHAMS = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXJOBHAMSData.InfoTable
                            ' Matched on the job code alone.
                            varInfoTable._Job_Code_TbXJOBHAMS = InfoTable._Job_Code_TbXJOBHAMS

                            ' For example, in a six-row unfiltered view, suppose CancelAsync is
                            ' called while the third row is being read. Its columns are still
                            ' read, the check before this search skips its database calls,
                            ' progress (6, 3) is sent, the loop ends, and e.Result stays Nothing.
                            Dim dtResult As ClsTbXJOBHAMSData = New ClsTbXJOBHAMSAccess()._Search_ClsTbXJOBHAMSData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXJOBHAMSAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXJOBHAMS = dtResult.Rows(0)("ID_TbXJOBHAMS")
                                Dim result As Boolean = New ClsTbXJOBHAMSAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XLaw import reads code and text only and matches on the code.
                Case ClsGlobal._BaseTables._XLaw
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXLawData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXLawData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXLaw", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXLaw = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXLaw", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXLaw = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXLawData.InfoTable
                            ' Matched on the code. A row with an empty code is looked up with the
                            ' InfoTable default.
                            varInfoTable._Code_TbXLaw = InfoTable._Code_TbXLaw

                            ' The code is the only key here, so when exactly one stored row has
                            ' the same code, the source text is passed to _Update for that row
                            ' instead of creating a second entry.
                            Dim dtResult As ClsTbXLawData = New ClsTbXLawAccess()._Search_ClsTbXLawData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXLawAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXLaw = dtResult.Rows(0)("ID_TbXLaw")
                                Dim result As Boolean = New ClsTbXLawAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XMadrak import reads code, text, search text and Need, and matches on the
                ' code.
                Case ClsGlobal._BaseTables._XMadrak
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXMadrakData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXMadrakData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXMadrak", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXMadrak = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXMadrak", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXMadrak = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXMadrak", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXMadrak = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                ' Need is kept only when it is numeric. Otherwise it keeps the
                                ' InfoTable default, and that default is written on insert or
                                ' update.
                                Case "Need_TbXMadrak", ClsGlobal._FixFarsi_Hokm("نیاز")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                               Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' For example, a Need cell of "1" is converted and
                                            ' stored. "yes" fails IsNumeric and leaves Need at its
                                            ' default, and an empty cell does the same.
                                            InfoTable._Need_TbXMadrak = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXMadrakData.InfoTable
                            ' Matched on the code. The search text is written but not used for the
                            ' lookup here.
                            varInfoTable._Code_TbXMadrak = InfoTable._Code_TbXMadrak

                            ' Four fields are written on insert or update, but only the code
                            ' reaches this search. A change to the text, search text or Need alone
                            ' therefore never leads to a new row being inserted.
                            Dim dtResult As ClsTbXMadrakData = New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXMadrakAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXMadrak = dtResult.Rows(0)("ID_TbXMadrak")
                                Dim result As Boolean = New ClsTbXMadrakAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Read with code, text and search text, and matched on the search text.
                Case ClsGlobal._BaseTables._XMadrakExtra
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXMadrakExtraData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXMadrakExtraData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXMadrakExtra", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXMadrakExtra = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXMadrakExtra", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXMadrakExtra = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXMadrakExtra", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' Unlike the _XMadrak import, this import uses the search
                                        ' text as the key, and it reads no Need column.
                                        InfoTable._Index_TbXMadrakExtra = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXMadrakExtraData.InfoTable
                            ' Only the search text is copied into the template.
                            varInfoTable._Index_TbXMadrakExtra = InfoTable._Index_TbXMadrakExtra

                            Dim dtResult As ClsTbXMadrakExtraData = New ClsTbXMadrakExtraAccess()._Search_ClsTbXMadrakExtraData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXMadrakExtraAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                ' ID_TbXMadrakExtra is read only when exactly one row matched.
                                ' With two or more matches this line is not reached and the source
                                ' row is not written.
                                InfoTable._ID_TbXMadrakExtra = dtResult.Rows(0)("ID_TbXMadrakExtra")
                                Dim result As Boolean = New ClsTbXMadrakExtraAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XMartial import reads code, text and search text and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._XMartial
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXMartialData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXMartialData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXMartial", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXMartial = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXMartial", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXMartial = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXMartial", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The search cell is taken as given and becomes the lookup
                                        ' key below. The code read above is written with the row
                                        ' but is not searched on.
                                        InfoTable._Index_TbXMartial = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXMartialData.InfoTable
                            ' Matched on the search text. A changed code in the source replaces
                            ' the stored code.
                            varInfoTable._Index_TbXMartial = InfoTable._Index_TbXMartial

                            Dim dtResult As ClsTbXMartialData = New ClsTbXMartialAccess()._Search_ClsTbXMartialData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXMartialAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXMartial = dtResult.Rows(0)("ID_TbXMartial")
                                Dim result As Boolean = New ClsTbXMartialAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Same fields as the _XMartial import, also matched on the search text.
                Case ClsGlobal._BaseTables._XMilitary
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXMilitaryData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXMilitaryData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXMilitary", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXMilitary = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXMilitary", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXMilitary = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXMilitary", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' Rows of this table are told apart by the search text
                                        ' alone. For example, take two source rows with search
                                        ' text "m1" and codes 1 and 2. If the first insert is
                                        ' visible to the second search, the later row updates the
                                        ' same stored row and code 2 remains.
                                        InfoTable._Index_TbXMilitary = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXMilitaryData.InfoTable
                            ' Only the search text is copied. Rows without one share the default
                            ' key.
                            varInfoTable._Index_TbXMilitary = InfoTable._Index_TbXMilitary

                            Dim dtResult As ClsTbXMilitaryData = New ClsTbXMilitaryAccess()._Search_ClsTbXMilitaryData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXMilitaryAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXMilitary = dtResult.Rows(0)("ID_TbXMilitary")
                                Dim result As Boolean = New ClsTbXMilitaryAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XPost import reads code, text, search text and Rasteh, and matches on the
                ' code. It is separate from the _Post import further down, which repairs
                ' duplicates.
                Case ClsGlobal._BaseTables._XPost
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXPostData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXPostData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXPost", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXPost = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXPost", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXPost = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXPost", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXPost = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                ' Rasteh is kept only when it is numeric, in the same way as the
                                ' code.
                                Case "Rasteh_TbXPost", ClsGlobal._FixFarsi_Hokm("رسته")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' For example, a Rasteh cell of 4 is converted and
                                            ' written. "4b" fails IsNumeric and Rasteh keeps the
                                            ' default, yet the row is still inserted or updated.
                                            InfoTable._Rasteh_TbXPost = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXPostData.InfoTable
                            ' Matched on the code. Unlike the _Post import, two or more matches
                            ' here skip the row.
                            varInfoTable._Code_TbXPost = InfoTable._Code_TbXPost

                            ' The code is the key here even though a search text and Rasteh are
                            ' also read. Both are written with the row but play no part in the
                            ' lookup.
                            Dim dtResult As ClsTbXPostData = New ClsTbXPostAccess()._Search_ClsTbXPostData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXPostAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXPost = dtResult.Rows(0)("ID_TbXPost")
                                Dim result As Boolean = New ClsTbXPostAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XProv import reads code, text, search text and a numeric Prov_TbXProv, and
                ' matches on the search text.
                Case ClsGlobal._BaseTables._XProv
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXProvData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXProvData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXProv", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXProv = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXProv", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXProv = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXProv", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXProv = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                ' This column has its own Farsi header, distinct from the one used
                                ' for the units' province. The value is kept only when it is
                                ' numeric.
                                Case "Prov_TbXProv", ClsGlobal._FixFarsi_Hokm("استان قبل")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                               Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' Prov_TbXProv is written with the row but does not
                                            ' take part in the lookup, which uses only the search
                                            ' text.
                                            InfoTable._Prov_TbXProv = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXProvData.InfoTable
                            ' Matched on the search text only.
                            varInfoTable._Index_TbXProv = InfoTable._Index_TbXProv

                            Dim dtResult As ClsTbXProvData = New ClsTbXProvAccess()._Search_ClsTbXProvData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXProvAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXProv = dtResult.Rows(0)("ID_TbXProv")
                                Dim result As Boolean = New ClsTbXProvAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XProv2 import reads code, text and search text and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._XProv2
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXProv2Data.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXProv2Data._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXProv2", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXProv2 = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXProv2", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXProv2 = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXProv2", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' This table reads no province column. Code, text and
                                        ' search text are the only fields filled, and the search
                                        ' text is the key.
                                        InfoTable._Index_TbXProv2 = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXProv2Data.InfoTable
                            ' Only the search text is copied into the template.
                            varInfoTable._Index_TbXProv2 = InfoTable._Index_TbXProv2

                            Dim dtResult As ClsTbXProv2Data = New ClsTbXProv2Access()._Search_ClsTbXProv2Data(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXProv2Access()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXProv2 = dtResult.Rows(0)("ID_TbXProv2")
                                Dim result As Boolean = New ClsTbXProv2Access()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _xRasteh import reads code, text and search text and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._xRasteh
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXRastehData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXRastehData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXRasteh", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXRasteh = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXRasteh", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXRasteh = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXRasteh", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The search text is taken as given and is the lookup key.
                                        ' An empty cell leaves the default key; no value is built
                                        ' from the text.
                                        InfoTable._Index_TbXRasteh = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXRastehData.InfoTable
                            ' Matched on the search text. The code is written as read, or as the
                            ' default when it was not numeric.
                            varInfoTable._Index_TbXRasteh = InfoTable._Index_TbXRasteh

                            Dim dtResult As ClsTbXRastehData = New ClsTbXRastehAccess()._Search_ClsTbXRastehData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXRastehAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXRasteh = dtResult.Rows(0)("ID_TbXRasteh")
                                Dim result As Boolean = New ClsTbXRastehAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XRESHJOB import reads code, text and search text and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._XRESHJOB
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    ' If objView has no rows, this While never runs and ReportProgress is never
                    ' called. With no failure and no cancel, the test after the loop still sets
                    ' e.Result to True although nothing was written.
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXRESHJOBData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXRESHJOBData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXRESHJOB", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXRESHJOB = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXRESHJOB", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXRESHJOB = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXRESHJOB", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXRESHJOB = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXRESHJOBData.InfoTable
                            ' Only the search text is copied into the template.
                            varInfoTable._Index_TbXRESHJOB = InfoTable._Index_TbXRESHJOB

                            Dim dtResult As ClsTbXRESHJOBData = New ClsTbXRESHJOBAccess()._Search_ClsTbXRESHJOBData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXRESHJOBAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXRESHJOB = dtResult.Rows(0)("ID_TbXRESHJOB")
                                Dim result As Boolean = New ClsTbXRESHJOBAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XRotbeh import reads code, text and search text and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._XRotbeh
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXRotbehData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXRotbehData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXRotbeh", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXRotbeh = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXRotbeh", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXRotbeh = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXRotbeh", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXRotbeh = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXRotbehData.InfoTable
                            ' Matched on the search text alone.
                            varInfoTable._Index_TbXRotbeh = InfoTable._Index_TbXRotbeh

                            ' Each row costs one search call and at most one insert or update
                            ' call. Rows are written one at a time in view order.
                            Dim dtResult As ClsTbXRotbehData = New ClsTbXRotbehAccess()._Search_ClsTbXRotbehData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXRotbehAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXRotbeh = dtResult.Rows(0)("ID_TbXRotbeh")
                                Dim result As Boolean = New ClsTbXRotbehAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XSex import reads code, text and search text and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._XSex
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXSexData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXSexData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXSex", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXSex = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXSex", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXSex = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXSex", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXSex = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXSexData.InfoTable
                            ' Only the search text is copied into the template.
                            varInfoTable._Index_TbXSex = InfoTable._Index_TbXSex

                            Dim dtResult As ClsTbXSexData = New ClsTbXSexAccess()._Search_ClsTbXSexData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            ' Rows are processed in objView order, which follows the view's sort
                            ' and filter. When two source rows share a search text, the one later
                            ' in that order leaves its values.
                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXSexAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXSex = dtResult.Rows(0)("ID_TbXSex")
                                Dim result As Boolean = New ClsTbXSexAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XSort import reads code and text only and matches on the code.
                Case ClsGlobal._BaseTables._XSort
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXSortData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXSortData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXSort", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXSort = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXSort", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' Only code and text are read. The code alone is searched,
                                        ' so when the source gives a new text under an existing
                                        ' code, that text is passed to _Update for the single
                                        ' stored row with that code.
                                        InfoTable._Text_TbXSort = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXSortData.InfoTable
                            ' Matched on the code.
                            varInfoTable._Code_TbXSort = InfoTable._Code_TbXSort

                            Dim dtResult As ClsTbXSortData = New ClsTbXSortAccess()._Search_ClsTbXSortData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXSortAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXSort = dtResult.Rows(0)("ID_TbXSort")
                                Dim result As Boolean = New ClsTbXSortAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _XState import reads code, text and search text and matches on the search
                ' text.
                Case ClsGlobal._BaseTables._XState
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXStateData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXStateData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXState", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXState = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXState", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The text cell is stored as read with no spaces removed,
                                        ' and this import builds no search text from it.
                                        InfoTable._Text_TbXState = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                Case "Index_TbXState", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXState = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXStateData.InfoTable
                            ' Matched on the search text alone.
                            varInfoTable._Index_TbXState = InfoTable._Index_TbXState

                            Dim dtResult As ClsTbXStateData = New ClsTbXStateAccess()._Search_ClsTbXStateData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXStateAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXState = dtResult.Rows(0)("ID_TbXState")
                                Dim result As Boolean = New ClsTbXStateAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Units are read with code, text and a numeric province, and matched on the code.
                ' No search column is read.
                Case ClsGlobal._BaseTables._XUNITS
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXUNITSData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXUNITSData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXUNITS", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXUNITS = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Text_TbXUNITS", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Text_TbXUNITS = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    End If
                                ' The province is kept only when it is numeric. Otherwise the
                                ' field keeps its default, and that default is written on insert
                                ' or update.
                                Case "Prov_TbXUNITS", ClsGlobal._FixFarsi_Hokm("استان")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                               Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' For example, a province cell of 11 is stored. "11.5"
                                            ' also passes IsNumeric and is converted to the
                                            ' province field's type on assignment.
                                            InfoTable._Prov_TbXUNITS = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXUNITSData.InfoTable
                            ' Matched on the code.
                            varInfoTable._Code_TbXUNITS = InfoTable._Code_TbXUNITS

                            ' Units are searched on code alone. The province read above can change
                            ' on update, but it never decides whether a row is inserted.
                            Dim dtResult As ClsTbXUNITSData = New ClsTbXUNITSAccess()._Search_ClsTbXUNITSData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXUNITSAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXUNITS = dtResult.Rows(0)("ID_TbXUNITS")
                                Dim result As Boolean = New ClsTbXUNITSAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Work states are matched on the search text. When the source gives no search
                ' text, it is derived from the text.
                Case ClsGlobal._BaseTables._XWorkState
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXWorkStateData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXWorkStateData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXWorkState", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXWorkState = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "TeXt_TbXWorkState", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The text is stored as given. Its spaces are removed only
                                        ' when the text is copied into the search text.
                                        InfoTable._Text_TbXWorkState = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                If IsDBNull(objView(bgCounter).Item("IndeX_TbXWorkState".Replace("_TbXWorkState", "").ToLower)) And IsNothing(objView(bgCounter).Item("IndeX_TbXWorkState".Replace("_TbXWorkState", "").ToLower)) Then
                                                    InfoTable._Index_TbXWorkState = InfoTable._Text_TbXWorkState.Replace(" ", "")
                                                End If
                                            Else
                                                If IsDBNull(objView(bgCounter).Item("IndeX_TbXWorkState")) And IsNothing(objView(bgCounter).Item("IndeX_TbXWorkState")) Then
                                                    InfoTable._Index_TbXWorkState = InfoTable._Text_TbXWorkState.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            If IsDBNull(objView(bgCounter).Item("IndeX_TbXWorkState")) And IsNothing(objView(bgCounter).Item("IndeX_TbXWorkState")) Then
                                                InfoTable._Index_TbXWorkState = InfoTable._Text_TbXWorkState.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                                ' The search text is taken as given when present. When the cell is
                                ' empty, it is built from the text column with plain spaces
                                ' removed. For example, "On Leave" becomes "OnLeave". The text is
                                ' read from the row itself, so column order does not matter.
                                Case "IndeX_TbXWorkState", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    ' A present search cell is taken as given. Only a DBNull or
                                    ' Nothing cell sends control to the fallback in the Else
                                    ' below.
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        InfoTable._Index_TbXWorkState = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    Else
                                        ' Only Calrorio_Receive sources change the column name with
                                        ' the file type. All other source types read the text
                                        ' under its full field name.
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            ' The extension is upper-cased before comparing, so
                                            ' ".xls", ".Xls" and ".XLS" all match. The file named
                                            ' in _FileNames must exist for GetFileInfo to return
                                            ' its extension.
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                ' "TeXt_TbXWorkState" with "_TbXWorkState" removed
                                                ' and lower-cased is "text". A spreadsheet source
                                                ' must have a column named "text", or DataRowView
                                                ' throws ArgumentException and the worker ends with
                                                ' e.Error set.
                                                If Not IsDBNull(objView(bgCounter).Item("TeXt_TbXWorkState".Replace("_TbXWorkState", "").ToLower)) And Not IsNothing(objView(bgCounter).Item("TeXt_TbXWorkState".Replace("_TbXWorkState", "").ToLower)) Then
                                                    ' For example, a text cell "On Duty Now" gives the
                                                    ' search text "OnDutyNow". ToString is applied
                                                    ' before Replace, so a numeric text cell such as 12
                                                    ' becomes "12".
                                                    InfoTable._Index_TbXWorkState = objView(bgCounter).Item("TeXt_TbXWorkState".Replace("_TbXWorkState", "").ToLower).ToString.Replace(" ", "")
                                                End If
                                            Else
                                                ' A Calrorio_Receive source that is not a spreadsheet is
                                                ' read under the full name "TeXt_TbXWorkState".
                                                If Not IsDBNull(objView(bgCounter).Item("TeXt_TbXWorkState")) And Not IsNothing(objView(bgCounter).Item("TeXt_TbXWorkState")) Then
                                                    ' A Calrorio_Receive file that is not .xls or .xlsx
                                                    ' takes the text from the column named exactly
                                                    ' "TeXt_TbXWorkState". For example, "states.csv"
                                                    ' gives ".CSV" and "states.xlsm" gives ".XLSM";
                                                    ' neither matches the spreadsheet test, so this
                                                    ' branch runs. The Or in that test does not
                                                    ' short-circuit, so GetFileInfo runs twice for each
                                                    ' empty search cell.
                                                    InfoTable._Index_TbXWorkState = objView(bgCounter).Item("TeXt_TbXWorkState").ToString.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            ' Any other source type also uses the full name
                                            ' "TeXt_TbXWorkState". That column must be present
                                            ' whenever the search cell is empty.
                                            If Not IsDBNull(objView(bgCounter).Item("TeXt_TbXWorkState")) And Not IsNothing(objView(bgCounter).Item("TeXt_TbXWorkState")) Then
                                                InfoTable._Index_TbXWorkState = objView(bgCounter).Item("TeXt_TbXWorkState").ToString.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXWorkStateData.InfoTable
                            ' Work states are matched on the search text, which may have come from
                            ' the fallback above. Two rows whose texts differ only in spaces
                            ' produce the same key.
                            varInfoTable._Index_TbXWorkState = InfoTable._Index_TbXWorkState

                            ' For example, the texts "Day Shift" and "DayShift" with empty search
                            ' cells both give "DayShift". If the first insert is visible to the
                            ' second search, the second row updates that entry instead of adding a
                            ' new one.
                            Dim dtResult As ClsTbXWorkStateData = New ClsTbXWorkStateAccess()._Search_ClsTbXWorkStateData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXWorkStateAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXWorkState = dtResult.Rows(0)("ID_TbXWorkState")
                                Dim result As Boolean = New ClsTbXWorkStateAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' This table fills an empty search text from the text, as the work-state import
                ' does, but looks rows up by code.
                Case ClsGlobal._BaseTables._XDastgah
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbXDastgahData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbXDastgahData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbXDastgah", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbXDastgah = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "TeXt_TbXDastgah", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The text is stored unchanged; only the derived search
                                        ' text loses its spaces.
                                        InfoTable._Text_TbXDastgah = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                If IsDBNull(objView(bgCounter).Item("IndeX_TbXDastgah".Replace("_TbXDastgah", "").ToLower)) And IsNothing(objView(bgCounter).Item("IndeX_TbXDastgah".Replace("_TbXDastgah", "").ToLower)) Then
                                                    InfoTable._Index_TbXDastgah = InfoTable._Text_TbXDastgah.Replace(" ", "")
                                                End If
                                            Else
                                                If IsDBNull(objView(bgCounter).Item("IndeX_TbXDastgah")) And IsNothing(objView(bgCounter).Item("IndeX_TbXDastgah")) Then
                                                    InfoTable._Index_TbXDastgah = InfoTable._Text_TbXDastgah.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            If IsDBNull(objView(bgCounter).Item("IndeX_TbXDastgah")) And IsNothing(objView(bgCounter).Item("IndeX_TbXDastgah")) Then
                                                InfoTable._Index_TbXDastgah = InfoTable._Text_TbXDastgah.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                                ' The search text is built from the text when its cell is empty,
                                ' with plain spaces removed. For example, "Main Unit" becomes
                                ' "MainUnit".
                                Case "IndeX_TbXDastgah", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' A present search cell wins, and the text is read only in
                                        ' the Else branch. A source can therefore still supply its
                                        ' own search text, spaces included.
                                        InfoTable._Index_TbXDastgah = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    Else
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            ' The extension test is case-insensitive, as in the
                                            ' work-state import, so "Units.XLSX" counts as a
                                            ' spreadsheet.
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                ' "TeXt_TbXDastgah" reduced the same way gives
                                                ' "text". A spreadsheet source without a "text"
                                                ' column throws here when a row has no search text.
                                                If Not IsDBNull(objView(bgCounter).Item("TeXt_TbXDastgah".Replace("_TbXDastgah", "").ToLower)) And Not IsNothing(objView(bgCounter).Item("TeXt_TbXDastgah".Replace("_TbXDastgah", "").ToLower)) Then
                                                    ' For example, a text cell "Main  Hall" with two
                                                    ' spaces gives "MainHall", because Replace removes
                                                    ' every plain space, not just the first.
                                                    InfoTable._Index_TbXDastgah = objView(bgCounter).Item("TeXt_TbXDastgah".Replace("_TbXDastgah", "").ToLower).ToString.Replace(" ", "")
                                                End If
                                            Else
                                                If Not IsDBNull(objView(bgCounter).Item("TeXt_TbXDastgah")) And Not IsNothing(objView(bgCounter).Item("TeXt_TbXDastgah")) Then
                                                    ' A Calrorio_Receive file other than .xls or .xlsx
                                                    ' reads the text from the column named exactly
                                                    ' "TeXt_TbXDastgah". If that column is absent,
                                                    ' DataRowView throws ArgumentException and the
                                                    ' worker ends with e.Error set.
                                                    InfoTable._Index_TbXDastgah = objView(bgCounter).Item("TeXt_TbXDastgah").ToString.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            ' Non-spreadsheet and non-Calrorio_Receive sources read
                                            ' the full name "TeXt_TbXDastgah".
                                            If Not IsDBNull(objView(bgCounter).Item("TeXt_TbXDastgah")) And Not IsNothing(objView(bgCounter).Item("TeXt_TbXDastgah")) Then
                                                InfoTable._Index_TbXDastgah = objView(bgCounter).Item("TeXt_TbXDastgah").ToString.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbXDastgahData.InfoTable
                            ' This table is matched on the code alone. The search text filled in
                            ' above is written with the row but plays no part in the lookup.
                            varInfoTable._Code_TbXDastgah = InfoTable._Code_TbXDastgah


                            ' Dastgah rows are found by code. Two source rows with the same code
                            ' but different texts therefore update the same stored row, and the
                            ' stored search text is the one derived from the later row.
                            Dim dtResult As ClsTbXDastgahData = New ClsTbXDastgahAccess()._Search_ClsTbXDastgahData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbXDastgahAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbXDastgah = dtResult.Rows(0)("ID_TbXDastgah")
                                Dim result As Boolean = New ClsTbXDastgahAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' The _Post import reads code, name and search text. Its name column is
                ' "Name_TbPost", not a "Text_" field.
                Case ClsGlobal._BaseTables._Post
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbPostData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbPostData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbPost", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            ' A code cell that is empty or not numeric leaves the
                                            ' code at the InfoTable default. Every such row is
                                            ' then looked up with that same default code.
                                            InfoTable._Code_TbPost = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Name_TbPost", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The name is assigned from the cell as it is. The
                                        ' search-text fallback reads the name again from the row
                                        ' rather than from this field.
                                        InfoTable._Name_TbPost = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                If IsDBNull(objView(bgCounter).Item(ClsTbPostData._GetStringName("Index_TbPost").ToLower)) And IsNothing(objView(bgCounter).Item(ClsTbPostData._GetStringName("Index_TbPost").ToLower)) Then
                                                    InfoTable._Index_TbPost = InfoTable._Name_TbPost.Replace(" ", "")
                                                End If
                                            Else
                                                If IsDBNull(objView(bgCounter).Item("Index_TbPost")) And IsNothing(objView(bgCounter).Item("Index_TbPost")) Then
                                                    InfoTable._Index_TbPost = InfoTable._Name_TbPost.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            If IsDBNull(objView(bgCounter).Item("Index_TbPost")) And IsNothing(objView(bgCounter).Item("Index_TbPost")) Then
                                                InfoTable._Index_TbPost = InfoTable._Name_TbPost.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                                ' When the search cell is empty, the search text is built from the
                                ' post's name with every space character removed. For example,
                                ' "Head Office" becomes "HeadOffice", so a row without its own
                                ' search text still gets one. Only plain spaces are removed; tabs
                                ' and other whitespace stay.
                                Case "Index_TbPost", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' A present search cell is stored as read, with no spaces
                                        ' removed. Only a search text built from the name is sure
                                        ' to contain no plain spaces.
                                        InfoTable._Index_TbPost = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    Else
                                        ' The name is read straight from the row, not from
                                        ' InfoTable. The fallback therefore works whichever of the
                                        ' name and search columns comes first in the source.
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            ' The extension is compared in upper case. For
                                            ' example, "Posts.xlsx" gives ".XLSX", which matches.
                                            ' Only .xls and .xlsx files read the name under the
                                            ' column name built here; any other Calrorio_Receive file
                                            ' uses the full field name "Name_TbPost".
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                ' For spreadsheets the column is looked up under
                                                ' ClsTbPostData._GetStringName("Name_TbPost") in
                                                ' lower case. The row must have a column of that
                                                ' name, or DataRowView throws ArgumentException and
                                                ' the run ends with that error in e.Error.
                                                If Not IsDBNull(objView(bgCounter).Item(ClsTbPostData._GetStringName("Name_TbPost").ToLower)) And Not IsNothing(objView(bgCounter).Item(ClsTbPostData._GetStringName("Name_TbPost").ToLower)) Then
                                                    ' For example, a spreadsheet row with the name "Head
                                                    ' Office " and an empty search cell stores
                                                    ' "HeadOffice"; the trailing space is removed too.
                                                    InfoTable._Index_TbPost = objView(bgCounter).Item(ClsTbPostData._GetStringName("Name_TbPost").ToLower).ToString.Replace(" ", "")
                                                End If
                                            Else
                                                If Not IsDBNull(objView(bgCounter).Item("Name_TbPost")) And Not IsNothing(objView(bgCounter).Item("Name_TbPost")) Then
                                                    ' A Calrorio_Receive file that is not a spreadsheet
                                                    ' reads the column named exactly "Name_TbPost", not
                                                    ' the lower-cased mapped name used for .xls and
                                                    ' .xlsx.
                                                    InfoTable._Index_TbPost = objView(bgCounter).Item("Name_TbPost").ToString.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            ' Sources other than Calrorio_Receive always name the
                                            ' column "Name_TbPost". If that column is missing, the
                                            ' row lookup throws.
                                            If Not IsDBNull(objView(bgCounter).Item("Name_TbPost")) And Not IsNothing(objView(bgCounter).Item("Name_TbPost")) Then
                                                InfoTable._Index_TbPost = objView(bgCounter).Item("Name_TbPost").ToString.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbPostData.InfoTable
                            ' Posts are matched on the code alone. The search text built above is
                            ' stored with the row but is not copied into the search template.
                            varInfoTable._Code_TbPost = InfoTable._Code_TbPost


                            ' The result set is kept for the duplicate branch below, which reads
                            ' ID_TbPost from each of its rows.
                            Dim dtResult As ClsTbPostData = New ClsTbPostAccess()._Search_ClsTbPostData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            ' Zero matches inserts the row and one match updates it, as in the
                            ' other tables. Two or more matches take the duplicate repair in the
                            ' Else below.
                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbPostAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbPost = dtResult.Rows(0)("ID_TbPost")
                                Dim result As Boolean = New ClsTbPostAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                                ' Only the _Post import repairs duplicates. With two or more
                                ' matches, every match after the first is deleted, and the first
                                ' is then updated from the source row. Example: three rows share
                                ' the code, so rows(1) and rows(2) are deleted and rows(0) takes
                                ' the new values.
                                For i As Integer = 1 To dtResult.Rows.Count - 1
                                    ' For example, with two matches i takes only the value 1,
                                    ' deleting rows(1); with five, rows(1) through rows(4) are
                                    ' deleted and rows(0) survives. Which stored row survives
                                    ' depends on the order in which _Search_ClsTbPostData returns
                                    ' them.
                                    Dim resultDel As Boolean = New ClsTbPostAccess()._Delete(dtResult.Rows(i)("ID_TbPost"), IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                    ' A failed delete does not leave the For. The remaining
                                    ' duplicates are still attempted, and the failure prevents the
                                    ' update below.
                                    If resultDel = False Then
                                        ' Each failed delete sets _result and shows its own
                                        ' message. Two failed deletes in one row therefore show
                                        ' two messages, one after the other, before the loop ends.
                                        _result = False
                                        MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                    End If
                                Next
                                ' _result was True when this row began, because the While tests
                                ' it. Here it can only be False because a delete above failed. In
                                ' that case the surviving row is not updated, the loop ends after
                                ' this row, and e.Result stays unset.
                                If _result = True Then
                                    ' The surviving row keeps its own ID. Only its values are
                                    ' replaced by those read from the source row.
                                    InfoTable._ID_TbPost = dtResult.Rows(0)("ID_TbPost")
                                    ' For example, with three matches and both deletes succeeding,
                                    ' _result stays True and this update runs with the ID from
                                    ' rows(0). If it fails, the run ends exactly as after a failed
                                    ' single update.
                                    Dim result As Boolean = New ClsTbPostAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                    If result = False Then
                                        _result = False
                                        MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                    End If

                                End If

                            End If
                        End If

                        bgCounter += 1
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
                ' Work fields are read with code, name and search text, and matched on the code.
                ' An empty search text is filled from the name.
                Case ClsGlobal._BaseTables._ReshteShoghli
                    Dim bgCounter As Integer

                    _Check_Return = True
                    bgCounter = 0 : bgCounter = 0
                    Dim _result As Boolean = True
                    While (bgCounter < objView.Count) And _result = True And (BgwRec.CancellationPending = False)

                        Dim InfoTable As New ClsTbReshteShoghliData.InfoTable
                        For counter As Integer = 0 To objView.Table.Columns.Count - 1
                            Select Case ClsTbReshteShoghliData._GetStringName(objView.Table.Columns(counter).ColumnName)
                                Case "Code_TbReshteShoghli", ClsGlobal._FixFarsi_Hokm("کد")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        If IsNumeric(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                            InfoTable._Code_TbReshteShoghli = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        End If
                                    End If
                                Case "Name_TbReshteShoghli", ClsGlobal._FixFarsi_Hokm("شرح")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' The name is stored unchanged; only the search text
                                        ' derived from it loses its spaces.
                                        InfoTable._Name_TbReshteShoghli = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                If IsDBNull(objView(bgCounter).Item(ClsTbReshteShoghliData._GetStringName("Index_TbReshteShoghli"))) And IsNothing(objView(bgCounter).Item(ClsTbReshteShoghliData._GetStringName("Index_TbReshteShoghli"))) Then
                                                    InfoTable._Index_TbReshteShoghli = InfoTable._Name_TbReshteShoghli.Replace(" ", "")
                                                End If
                                            Else
                                                If IsDBNull(objView(bgCounter).Item("Index_TbReshteShoghli")) And IsNothing(objView(bgCounter).Item("Index_TbReshteShoghli")) Then
                                                    InfoTable._Index_TbReshteShoghli = InfoTable._Name_TbReshteShoghli.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            If IsDBNull(objView(bgCounter).Item("Index_TbReshteShoghli")) And IsNothing(objView(bgCounter).Item("Index_TbReshteShoghli")) Then
                                                InfoTable._Index_TbReshteShoghli = InfoTable._Name_TbReshteShoghli.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                                ' When the search cell is empty, the search text comes from the
                                ' name with plain spaces removed. For example, "Field Work"
                                ' becomes "FieldWork".
                                Case "Index_TbReshteShoghli", ClsGlobal._FixFarsi_Hokm("جستجو")
                                    If Not IsDBNull(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) And _
                                        Not IsNothing(objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)) Then
                                        ' A present search cell is stored as read. The fallback
                                        ' below runs only when the cell is DBNull or Nothing.
                                        InfoTable._Index_TbReshteShoghli = objView(bgCounter).Item(objView.Table.Columns(counter).ColumnName)
                                    Else
                                        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then
                                            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                                                ' For spreadsheets the name column is looked up
                                                ' under
                                                ' ClsTbReshteShoghliData._GetStringName("Name_TbReshteShoghli")
                                                ' exactly as returned, without the lower-casing the
                                                ' _Post import applies. That column must exist.
                                                If Not IsDBNull(objView(bgCounter).Item(ClsTbReshteShoghliData._GetStringName("Name_TbReshteShoghli"))) And Not IsNothing(objView(bgCounter).Item(ClsTbReshteShoghliData._GetStringName("Name_TbReshteShoghli"))) Then
                                                    ' For example, a name cell "Field Work A" gives
                                                    ' "FieldWorkA", and a numeric name such as 101 is
                                                    ' turned into "101" by ToString first.
                                                    InfoTable._Index_TbReshteShoghli = objView(bgCounter).Item(ClsTbReshteShoghliData._GetStringName("Name_TbReshteShoghli")).ToString.Replace(" ", "")
                                                End If
                                            Else
                                                If Not IsDBNull(objView(bgCounter).Item("Name_TbReshteShoghli")) And Not IsNothing(objView(bgCounter).Item("Name_TbReshteShoghli")) Then
                                                    ' A Calrorio_Receive file that is not a spreadsheet
                                                    ' uses the column named exactly
                                                    ' "Name_TbReshteShoghli". If that column is missing,
                                                    ' DataRowView throws ArgumentException and the
                                                    ' worker ends with e.Error set.
                                                    InfoTable._Index_TbReshteShoghli = objView(bgCounter).Item("Name_TbReshteShoghli").ToString.Replace(" ", "")
                                                End If
                                            End If

                                        Else
                                            ' Other source types read the full name
                                            ' "Name_TbReshteShoghli".
                                            If Not IsDBNull(objView(bgCounter).Item("Name_TbReshteShoghli")) And Not IsNothing(objView(bgCounter).Item("Name_TbReshteShoghli")) Then
                                                InfoTable._Index_TbReshteShoghli = objView(bgCounter).Item("Name_TbReshteShoghli").ToString.Replace(" ", "")
                                            End If
                                        End If
                                    End If
                            End Select
                        Next

                        If BgwRec.CancellationPending = False Then
                            Dim varInfoTable As New ClsTbReshteShoghliData.InfoTable
                            ' Matched on the code alone. Rows whose code is empty or not numeric
                            ' all share the InfoTable default code in the lookup.
                            varInfoTable._Code_TbReshteShoghli = InfoTable._Code_TbReshteShoghli


                            ' For example, take two source rows with code 5 and the names "Field
                            ' Work" and "Fieldwork". If the first insert is visible to the second
                            ' search, the second row updates that entry, so "Fieldwork" and its
                            ' derived search text remain.
                            Dim dtResult As ClsTbReshteShoghliData = New ClsTbReshteShoghliAccess()._Search_ClsTbReshteShoghliData(varInfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)

                            If dtResult.Rows.Count = 0 Then
                                Dim result As Long = New ClsTbReshteShoghliAccess()._Insert(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = -1 Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If
                            ElseIf dtResult.Rows.Count = 1 Then
                                InfoTable._ID_TbReshteShoghli = dtResult.Rows(0)("ID_TbReshteShoghli")
                                Dim result As Boolean = New ClsTbReshteShoghliAccess()._Update(InfoTable, IIf(_VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive, ClsGlobal._TypeDataBase.None, _VAR_TypeDataBase), TxtFile.Text)
                                If result = False Then
                                    _result = False
                                    MsgBox("خطا در دریافت اطلاعات", MsgBoxStyle.Critical, "هشدار")
                                End If

                            Else
                            End If
                        End If

                        bgCounter += 1
                        ' This is the last Case. A _Current_Tables value that matches none of the
                        ' Cases never reaches any ReportProgress call, so the progress handler
                        ' receives nothing for such a run.
                        BgwRec.ReportProgress(objView.Table.Rows.Count, bgCounter)
                    End While

                    ' Same completion rule as every other case: e.Result is True only after every
                    ' row was handled with no failure and no cancel.
                    If e.Cancel = False And BgwRec.CancellationPending = False And _result = True Then
                        e.Result = True
                    End If
            End Select
        End If

    End Sub

#End Region

End Class
