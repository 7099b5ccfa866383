' Prepares the spreadsheet import form and reads sheet data. _Inialize binds an empty name/caption
' grid and fills its value list from the record class chosen by _Selection. _FindSheets gathers
' sheet names for the workbook path in _FileNames, and _ReadData loads the sheet named by
' _ActiveSheet into a DataSet whose table is mapped to Tb22. Validation checks the mapping grid
' for a row chosen twice. None of these methods assign _Selection, _FileNames or _ActiveSheet, so
' callers set those fields before calling.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class FrmInsertDataExcel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the column-mapping grid. GridTable is the empty grid data source, and ValueListTable
    ''' feeds the value list that shows Col_Caption for each stored Col_Name, filled from the record
    ''' class matching _Selection. A _Selection with no Case here leaves the value list unfilled.
    ''' </summary>
    Public Sub _Inialize()

        ' The check box is only made visible here; in any other mode its visibility is left as it
        ' already was.
        If _Current_Software = _Faraiand.Official Then CkbInsert.Visible = True

        ' ______________________initial grid________________________
        Dim ValueListTable As New DataTable
        ' Column order is name then caption, and both tables use the same two columns.
        ValueListTable.Columns.Add(_Col_Name)
        ValueListTable.Columns.Add(_Col_Caption)

        ' The grid starts with no rows; only its value list is filled below.
        Dim GridTable As New DataTable
        GridTable.Columns.Add(_Col_Name)
        GridTable.Columns.Add(_Col_Caption)
        grdinfo.DataSource = GridTable

        ' ______________________initial value list_____________________
        Select Case _Selection
            ' Each Case below follows one pattern: make an instance of a record class, walk its
            ' columns, turn each column name into a caption with _GetStringName and a stored name
            ' with _AddColumns, and keep the pair only when both are present.
            Case _Select.Prs
                Dim t As New ClsPrs
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsPrs._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsPrs._AddColumns(t.Columns(i11).ColumnName)

                    ' And evaluates every operand, unlike AndAlso, which is harmless here because
                    ' IsNothing and IsDBNull accept any value; a row missing either its name or
                    ' its caption is dropped.
                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                ' The value list is bound to the view of ValueListTable with _Col_Name as the
                ' stored value and _Col_Caption as the shown text.
                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)
            Case _Select.Transfer
                Dim t As New ClsTbPrsEnteghalData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbPrsEnteghalData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbPrsEnteghalData._AddColumns(t.Columns(i11).ColumnName)

                    ' Only the name is tested in this case, so a row with a stored name but a null
                    ' caption is still added.
                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)

            ' These five selections all map against the same record class and so share one value
            ' list.
            Case _Select.Header_by_Item_Hokm_TafavotTatbigh, _Select.Header_by_Item_Hokm_Form580_DeleteAll, _Select.Header_by_Item_Hokm_Form580_UpdateAll, _Select.Header_by_Item_Hokm_BedehiKosor_DeleteAll, _Select.Header_by_Item_Hokm_BedehiKosor_UpdateAll
                Dim t As New ClsTbInputFiHokmBazneshastegiView
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbInputFiHokmBazneshastegiView._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbInputFiHokmBazneshastegiView._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)

            Case _Select.RowHokm_Khadamat
                Dim t As New ClsTbInputRowHokm_ForForm580Data
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbInputRowHokm_ForForm580Data._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbInputRowHokm_ForForm580Data._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)

            Case _Select.RowHokm_Full
                Dim t As New ClsTbInputRowHokm_FullItemData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbInputRowHokm_FullItemData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbInputRowHokm_FullItemData._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)

            Case _Select.Maghta
                Dim t As New ClsTbMaghtaData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbMaghtaData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbMaghtaData._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)
            Case _Select.Eblagh
                Dim t As New ClsTbDetailEblaghData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbDetailEblaghData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbDetailEblaghData._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)
            Case _Select.VahedSazmani
                Dim t As New ClsTbVahedData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbVahedData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbVahedData._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)
            Case _Select.Savabegh502
                Dim t As New ClsTbSavabegh502Data
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbSavabegh502Data._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbSavabegh502Data._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)

            Case _Select.SakhtiKar
                Dim t As New ClsTbSakhtikarData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbSakhtikarData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbSakhtikarData._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)

            Case _Select.TempInsurance
                Dim t As New ClsTbTempInsuranceData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbTempInsuranceData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbTempInsuranceData._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)

            Case _Select.TempTakafol
                Dim t As New ClsTbTempTakafolData
                For i11 As Integer = 0 To t.Columns.Count - 1
                    Dim r As DataRow = ValueListTable.NewRow
                    r(_Col_Caption) = ClsTbTempTakafolData._GetStringName(t.Columns(i11).ColumnName)
                    r(_Col_Name) = ClsTbTempTakafolData._AddColumns(t.Columns(i11).ColumnName)

                    If Not IsNothing(r(_Col_Name)) And Not IsDBNull(r(_Col_Name)) And _
                        Not IsNothing(r(_Col_Caption)) And Not IsDBNull(r(_Col_Caption)) _
                    Then ValueListTable.Rows.Add(r)
                Next

                grdinfo.RootTable.Columns(_Col_Name).ValueList.PopulateValueList(ValueListTable.DefaultView, _Col_Name, _Col_Caption)
        End Select

    End Sub

    ''' <summary>
    ''' Adds sheet names to the list passed in and returns that same list, so a caller may use
    ''' either. A file whose name has no dot, or whose extension is neither xls nor xlsx, adds
    ''' nothing. Every exception is caught inside; only a file locked by another process produces a
    ''' message, and any other failure leaves the list as it was.
    ''' </summary>
    Public Function _FindSheets(ByRef _LstSheet As List(Of String)) As List(Of String)
        'get sheets
        Dim _sheetName As String = String.Empty

        'list sheet in xls
        If _FileNames.Split(New [Char]() {"."c}).Length <> 1 Then

            'list sheet in xls
            If _FileNames.Split(New [Char]() {"."c})(_FileNames.Split(New [Char]() {"."c}).Length - 1).Trim.ToLower = "xls" Then
                ' The xls branch reads the raw file bytes instead of opening a data connection.
                Try
                    Dim _Byte() As Byte = File.ReadAllBytes(_FileNames)

                    ' The scan runs backward from the last byte toward the start of the file.
                    Dim i As Long = _Byte.Length - 1
                    Dim _CheckStr As Boolean = True

                    ' Stops at the first match, counting from the end, of a fixed ten-byte
                    ' sequence whose last byte sits at index i; bytes are compared one at a time
                    ' from i down to i - 9.
                    While _CheckStr And i > 0
                        If _Byte(i) = 115 And _
                           _Byte(i - 1) = 116 And _
                           _Byte(i - 2) = 101 And _
                           _Byte(i - 3) = 101 And _
                           _Byte(i - 4) = 104 And _
                           _Byte(i - 5) = 115 And _
                           _Byte(i - 6) = 107 And _
                           _Byte(i - 7) = 114 And _
                           _Byte(i - 8) = 111 And _
                           _Byte(i - 9) = 87 Then

                            ' Clearing the flag ends the loop, but the decrement below still runs,
                            ' so i ends one below the last byte of the match.
                            _CheckStr = False

                        End If
                        i -= 1
                    End While

                    ' Walks further back until the byte at i is 16 and the byte just before it is
                    ' 12; the names are read backward from that point.
                    While Not (_Byte(i - 1) = 12 And _Byte(i) = 16)
                        i -= 1
                    End While

                    ' Stops once the byte before i is 16. Bytes of 48 or more are prepended to the
                    ' current name, so names keep their forward order. Any smaller byte ends a
                    ' name. Example: bytes 16, 65, 66, 5, 67, 12, 16 with i on the last 16 yield
                    ' Chr(67), then Chr(66). Chr(65), the byte right after the stopping 16, is
                    ' never read.
                    While _Byte(i - 1) <> 16
                        If _Byte(i) >= 48 Then
                            _sheetName = Chr(_Byte(i)) & _sheetName
                        Else
                            If _sheetName <> String.Empty Then
                                ' A run of low bytes ends at most one name, because the name is
                                ' emptied after it is added.
                                _LstSheet.Add(_sheetName)
                                _sheetName = String.Empty
                            End If
                        End If

                        i -= 1
                    End While

                    ' The name being read when the loop stops has no low byte after it and is
                    ' added here.
                    If _sheetName <> String.Empty Then _LstSheet.Add(_sheetName)

                Catch ex As Exception
                    ' Matches the text of the exception raised when another process holds the
                    ' file; any other failure is ignored.
                    If ex.Message.Contains("because it is being used by another process.") Then
                        MsgBox("فایل انتخاب شده توسط نرم افزار دیگری در حال استفاده می باشد . ابتدا نرم افزار ای که فایل در آن در حال استفاده می باشد را بسته و دوباره امتحان نمایید", MsgBoxStyle.Critical, "")
                    End If
                End Try

                'list sheet in xlsx   
            ElseIf _FileNames.Split(New [Char]() {"."c})(_FileNames.Split(New [Char]() {"."c}).Length - 1).Trim.ToLower = "xlsx" Then
                ' Tracks whether a sheet named after the file was read, which decides whether the
                ' Sheet1 fallback runs.
                Dim SheetFound As Boolean = False
                ' Removes the extension and its dot. Example: "Book.xlsx" has length 9 and
                ' extension length 4, so 5 characters are removed from index 4, leaving "Book".
                Dim _TablName As String = _FileNames.Remove(_FileNames.Length - (_FileNames.Split(New [Char]() {"."c})(_FileNames.Split(New [Char]() {"."c}).Length - 1).Length) - 1, _FileNames.Split(New [Char]() {"."c})(_FileNames.Split(New [Char]() {"."c}).Length - 1).Length + 1)
                ' The sheet-named-after-file attempt runs only when the path contains a backslash.
                ' For a bare file name SheetFound stays False and only Sheet1 is tried.
                If _TablName.Split(New [Char]() {"\"c}).Length <> 1 Then
                    ' Keeps only the last path segment. Example: "C:\data\Book" becomes "Book".
                    _TablName = _TablName.Remove(0, _TablName.Length - _TablName.Split(New [Char]() {"\"c})(_TablName.Split(New [Char]() {"\"c}).Length - 1).Length)

                    Try

                        Dim Ds As New DataSet
                        ' Declaring the OpenXML Excel format lets the provider open the .xlsx
                        ' file.
                        Dim Cnn As New OleDb.OleDbConnection("Provider=Microsoft Office 16.0 Access Database Engine OLE DB Provider;Data Source=" & _FileNames & ";Extended Properties=Excel 12.0 Xml;")
                        ' The sheet name is put inside brackets with a trailing $, the form the
                        ' provider uses to select a worksheet.
                        Dim Dad As New OleDb.OleDbDataAdapter("select * from [" & _TablName & "$]", Cnn)
                        Dad.TableMappings.Add("Table", "Tb22")

                        ' The adapter opens and closes the connection itself during Fill. Any
                        ' error, including a missing sheet, jumps to Catch before the name is
                        ' added.
                        Dad.Fill(Ds)
                        _LstSheet.Add(_TablName)
                        Cnn.Close()

                        SheetFound = True
                    Catch ex As Exception
                        If ex.Message.Contains("because it is being used by another process.") Then
                            MsgBox("فایل انتخاب شده توسط نرم افزار دیگری در حال استفاده می باشد . ابتدا نرم افزار ای که فایل در آن در حال استفاده می باشد را بسته و دوباره امتحان نمایید", MsgBoxStyle.Critical, "")
                        End If
                    End Try
                End If

                ' Reached when no backslash was present or when the sheet named after the file
                ' could not be read.
                If SheetFound = False Then
                    Try

                        Dim Ds As New DataSet
                        Dim Cnn As New OleDb.OleDbConnection("Provider=Microsoft Office 16.0 Access Database Engine OLE DB Provider;Data Source=" & _FileNames & ";Extended Properties=Excel 12.0 Xml;")
                        ' A fixed sheet name is tried as the last resort. If it also fails, the
                        ' returned list has no entry from this branch.
                        Dim Dad As New OleDb.OleDbDataAdapter("select * from [Sheet1$]", Cnn)
                        Dad.TableMappings.Add("Table", "Tb22")

                        Dad.Fill(Ds)
                        ' Records Sheet1, the sheet the query above found.
                        _LstSheet.Add("Sheet1")
                        SheetFound = True
                        Cnn.Close()
                    Catch ex As Exception
                        If ex.Message.Contains("because it is being used by another process.") Then
                            MsgBox("فایل انتخاب شده توسط نرم افزار دیگری در حال استفاده می باشد . ابتدا نرم افزار ای که فایل در آن در حال استفاده می باشد را بسته و دوباره امتحان نمایید", MsgBoxStyle.Critical, "")
                        End If
                    End Try
                End If
            End If
        End If
        ' Returns the same list object that was passed in.
        Return _LstSheet
    End Function

    ''' <summary>
    ''' Returns True and shows an error when the cell at index 1 of row _index equals the same cell
    ''' in another row. Otherwise the loop ends without a Return, so the Boolean default False comes
    ''' back.
    ''' </summary>
    Public Function Validation(ByVal _index As Integer) As Boolean
        ' The loop stops at RowCount - 2, so the row at index RowCount - 1 is never compared with
        ' row _index.
        For i11 As Integer = 0 To grdinfo.RowCount - 2
            If i11 <> _index Then
                ' Values are compared with =, and row _index is skipped so that it is not matched
                ' against itself.
                If grdinfo.GetRow(i11).Cells(1).Value = grdinfo.GetRow(_index).Cells(1).Value Then
                    MsgBox("این ركورد قبلاً انتخاب شده است", MsgBoxStyle.Critical, "خطا")
                    ' Returns at the first duplicate, so only one message is shown.
                    Return True
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Reads every row of the sheet _ActiveSheet from _FileNames. The older Jet provider is tried
    ''' first, then the newer provider, and the DataSet is returned with its table mapped to Tb22.
    ''' </summary>
    Public Function _ReadData() As DataSet
        Dim _CheckRead As Boolean = False

        ' Jet with Excel 8.0 handles the older xls format; a failure here is expected for other
        ' files and is swallowed below.
        Dim Cnn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _FileNames & ";Extended Properties=Excel 8.0;")
        Dim Dad As New OleDb.OleDbDataAdapter("select * from [" & _ActiveSheet & "$]", Cnn)
        Dad.TableMappings.Add("Table", "Tb22")

        Dim Ds As New DataSet

        ' An empty Catch means the only sign of failure is that _CheckRead stays False.
        Try
            Dad.Fill(Ds)
            _CheckRead = True
        Catch ex As Exception

        End Try

        ' The same DataSet is filled again, so whatever the first attempt left in it is kept.
        If _CheckRead = False Then
            ' The retry uses the newer provider on the same sheet, _ActiveSheet, declaring the
            ' OpenXML format for an .xlsx. Its Fill is not guarded, so a failure here reaches the
            ' caller.
            Cnn = New OleDb.OleDbConnection("Provider=Microsoft Office 16.0 Access Database Engine OLE DB Provider;Data Source=" & _FileNames & ";Extended Properties=" & If(_FileNames.Split(New [Char]() {"."c})(_FileNames.Split(New [Char]() {"."c}).Length - 1).Trim.ToLower = "xlsx", "Excel 12.0 Xml", "Excel 8.0") & ";")
            Dad = New OleDb.OleDbDataAdapter("select * from [" & _ActiveSheet & "$]", Cnn)
            Dad.TableMappings.Add("Table", "Tb22")
            Dad.Fill(Ds)
            _CheckRead = True
        End If

        ' If the retry ran, this closes the newer connection and the first one is simply replaced.
        Cnn.Close()
        ' The table in the returned DataSet is named Tb22 because of the mapping added before each
        ' Fill.
        Return Ds

    End Function

End Class
