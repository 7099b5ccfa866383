' Reads base-table data for the import form from a file the user picked. _FindSheets finds
' worksheet names in the workbook at _FileNames, either by scanning the raw bytes of an .xls file
' or by querying a named sheet of an .xlsx file through OLE DB. Validation checks the grid for a
' repeated choice. _ReadData returns the rows of the table chosen by _Current_Tables. The methods
' share the form fields _FileNames, _Current_Tables, _VAR_TypeDataBase and _Selection, so these
' must be set before either reader is called.
Imports System.IO
Imports System.IO.Path
Imports System.Data
Imports OleDb
Imports misarel.ClsGlobal
Imports System.Data.SqlServerCe


Partial Public Class FrmInsertData_Base
    Inherits System.Windows.Forms.Form

#Region "Member"

#End Region

#Region "Method"

    ''' <summary>
    ''' Appends any sheet names it finds to the caller's list and returns that same list object.
    ''' Nothing is added when _FileNames has no dot, when its extension is neither xls nor xlsx, or
    ''' when every attempt fails. Exceptions inside the reading steps are caught here.
    ''' </summary>
    Public Function _FindSheets(ByRef _LstSheet As List(Of String)) As List(Of String)

        Dim _SheetName As String = String.Empty

        Dim ok As Boolean
        ' The extension is the text after the last dot, trimmed and lower-cased, so "Book.v2.XLS "
        ' counts as xls. A path with no dot skips every branch.
        If _FileNames.Split(".").Length <> 1 Then
            'xls file
            If _FileNames.Split(".")(_FileNames.Split(".").Length - 1).Trim.ToLower = "xls" Then
                Try
                    ' The whole file is loaded into memory. If another program has the workbook
                    ' locked, this call throws, and the handler below reports it.
                    Dim tmp_data() As Byte = File.ReadAllBytes(_FileNames)   'array of bytes of the file
                    Dim i As Long = tmp_data.Length - 1                     'position variable for walking backward in the byte array
                    ok = True
                    ' The match tests the byte at i and the nine bytes before it. The decrement
                    ' still runs after ok is cleared, so the loop ends with i one step below the
                    ' final s of the word. If the word is absent, the lookback index goes negative
                    ' once i drops under nine. The resulting exception is caught below, and no
                    ' names are added.
                    While ok And (i > 0)                        'move i backward until the word Worksheets is found
                        If _
                            tmp_data(i) = 115 And      's
                            tmp_data(i - 1) = 116 And  't
                            tmp_data(i - 2) = 101 And  'e
                            tmp_data(i - 3) = 101 And  'e
                            tmp_data(i - 4) = 104 And  'h
                            tmp_data(i - 5) = 115 And  's
                            tmp_data(i - 6) = 107 And  'k
                            tmp_data(i - 7) = 114 And  'r
                            tmp_data(i - 8) = 111 And  'o
                            tmp_data(i - 9) = 87 Then  'w

                            ok = False
                        End If
                        i -= 1
                    End While

                    ' The search starts just below the match. It stops with i on a 16 byte that is
                    ' directly preceded by a 12, so the name scan begins on that 16 byte, which is
                    ' below 48 and adds nothing.
                    While Not (tmp_data(i - 1) = 12 And tmp_data(i) = 16)      'walk backward until the values (0C & 10) are met
                        i -= 1
                    End While

                    ' The scan stops as soon as the byte before i is 16, and the byte at i is then
                    ' left unread. Bytes are read last-first, so each kept byte is prepended. For
                    ' file bytes A B 0 C D, read as D C 0 B A, the list gets "CD" and then "AB",
                    ' in reverse file order. Any byte below 48, space included, ends a name.
                    Do While (tmp_data(i - 1) <> 16)            '10 is start of sheetname values. readable bytes are added to SheetName, any other byte
                        'ends the current sheet name
                        If tmp_data(i) >= 48 Then
                            _SheetName = Chr(tmp_data(i)) + _SheetName
                        ElseIf _SheetName <> String.Empty Then
                            _LstSheet.Add(_SheetName)
                            _SheetName = String.Empty
                        End If
                        i -= 1
                    Loop
                    ' Adds the name still being built when the loop stops. In the example above,
                    ' that is the earliest name in the file.
                    If _SheetName <> String.Empty Then _LstSheet.Add(_SheetName)
                Catch ex As Exception
                    ' Only a file-in-use failure is reported to the user, and it is detected by
                    ' matching the English text of the exception message. The Persian box asks the
                    ' user to close the other program and try again. Every other exception,
                    ' including the out-of-range index from a missing marker, is dropped without a
                    ' message.
                    If ex.Message.Contains("because it is being used by another process.") Then
                        MsgBox("فایل انتخاب شده توسط نرم افزار دیگری در حال استفاده می باشد . ابتدا نرم افزار ای که فایل در آن در حال استفاده می باشد را بسته و دوباره امتحان نمایید", MsgBoxStyle.Critical, "")
                    End If
                End Try
            ElseIf _FileNames.Split(".")(_FileNames.Split(".").Length - 1).Trim.ToLower = "xlsx" Then
                ' _CheckSheet records whether a probe succeeded, so the fallback probe runs only
                ' when the first probe is skipped or fails.
                Dim _CheckSheet As Boolean = False
                ' Strips the extension and its dot. For C:\Data\XCity.xlsx the last segment xlsx
                ' has length 4, so five characters are removed starting at the string length minus
                ' 5, leaving C:\Data\XCity.
                _SheetName = _FileNames.Remove((_FileNames.Length - _FileNames.Split(".")(_FileNames.Split(".").Length - 1).Length) - 1, _FileNames.Split(".")(_FileNames.Split(".").Length - 1).Length + 1)
                If _SheetName.Split("\").Length <> 1 Then
                    ' Keeps only the text after the last backslash, giving XCity for the example.
                    ' A path with no backslash skips this first probe entirely.
                    _SheetName = _SheetName.Remove(0, (_SheetName.Length - _SheetName.Split("\")(_SheetName.Split("\").Length - 1).Length))

                    Try
                        Dim _DS As New DataSet
                        ' The ACE provider with Excel 12.0 Xml opens the workbook as an OpenXML
                        ' file. The worksheet is queried with the [name$] form that this provider
                        ' uses for sheets.
                        Dim _OleDbConnection As OleDbConnection = New OleDbConnection("Provider=Microsoft Office 16.0 Access Database Engine OLE DB Provider;Data Source=" & _FileNames & ";Extended Properties=Excel 12.0 Xml;")
                        Dim _OleDbDataAdapter As New OleDbDataAdapter("select * from [" + _SheetName + "$]", _OleDbConnection)
                        _OleDbDataAdapter.TableMappings.Add("Table", "Tb86")
                        ' The fill only proves that the sheet exists. The DataSet and the Tb86
                        ' mapping are thrown away, and the name is added only if Fill did not
                        ' throw.
                        _OleDbDataAdapter.Fill(_DS)
                        _LstSheet.Add(_SheetName)
                        _OleDbConnection.Close()
                        _CheckSheet = True
                    Catch ex As Exception
                        If ex.Message.Contains("because it is being used by another process.") Then
                            MsgBox("فایل انتخاب شده توسط نرم افزار دیگری در حال استفاده می باشد . ابتدا نرم افزار ای که فایل در آن در حال استفاده می باشد را بسته و دوباره امتحان نمایید", MsgBoxStyle.Critical, "")
                        End If
                    End Try
                End If
                ' Fallback: queries the sheet whose name _Match_BaseTablesName_By_SheetName gives
                ' for _Current_Tables, and adds that name when the query succeeds.
                If _CheckSheet = False Then
                    Try
                        Dim _DS As New DataSet
                        Dim _OleDbConnection As OleDbConnection = New OleDbConnection("Provider=Microsoft Office 16.0 Access Database Engine OLE DB Provider;Data Source=" & _FileNames & ";Extended Properties=Excel 12.0 Xml;")
                        ' The sheet name is computed here and again when it is added. Both calls
                        ' must return the same text for the list to hold the name that was
                        ' actually queried.
                        Dim _OleDbDataAdapter As New OleDbDataAdapter("select * from [" + _Match_BaseTablesName_By_SheetName(_Current_Tables) + "$]", _OleDbConnection)
                        _OleDbDataAdapter.TableMappings.Add("Table", "Tb86")
                        _OleDbDataAdapter.Fill(_DS)
                        _LstSheet.Add(_Match_BaseTablesName_By_SheetName(_Current_Tables))

                        _CheckSheet = True
                        _OleDbConnection.Close()
                    Catch ex As Exception
                        If ex.Message.Contains("because it is being used by another process.") Then
                            MsgBox("فایل انتخاب شده توسط نرم افزار دیگری در حال استفاده می باشد . ابتدا نرم افزار ای که فایل در آن در حال استفاده می باشد را بسته و دوباره امتحان نمایید", MsgBoxStyle.Critical, "")
                        End If
                    End Try
                End If
            End If
        End If
        ' Returns the list that was passed in, with zero names appended, one for .xlsx, or
        ' possibly several for .xls.
        Return _LstSheet

    End Function
    ''' <summary>
    ''' Returns True when the column 1 value of row _index also appears in column 1 of another row,
    ''' after showing an error box saying the record was already chosen. Otherwise the function ends
    ''' without a Return and yields False, the Boolean default.
    ''' </summary>
    Public Function Validation(ByVal _index As Integer) As Boolean

        ' The loop stops at RowCount - 2, so the last grid row is never compared; with five rows,
        ' only rows 0 to 3 are checked. Row _index itself is skipped so it cannot match itself.
        For i As Integer = 0 To grdinfo.RowCount - 2
            If i <> _index Then
                ' Cell values are compared as objects with =, so the match follows Visual Basic's
                ' late-bound comparison rules rather than a typed equality.
                If grdinfo.GetRow(i).Cells(1).Value = grdinfo.GetRow(_index).Cells(1).Value Then
                    MsgBox("این ركورد قبلاً انتخاب شده است", MsgBoxStyle.Critical, "خطا")
                    ' Stops at the first duplicate, so at most one message is shown per call.
                    Return True
                End If
            End If
        Next

    End Function

#End Region


    ''' <summary>
    ''' Returns the rows of the base table chosen by _Current_Tables. In receive mode the source is
    ''' the Excel workbook at _FileNames or, for a .kdf file, that table's access class. In send
    ''' mode the same access classes are called without a file. Any other combination yields an
    ''' empty table named Empty.
    ''' </summary>
    Public Function _ReadData() As DataTable

        If _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Receive Then

            ' The extension test compares upper-cased strings that include the dot, so .XLS, .xls
            ' and .Xlsx all qualify.
            If My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xls".ToUpper Or My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper Then
                Dim _Checking As Boolean = False

                ' The first attempt uses the Jet 4.0 provider with Excel 8.0 properties. It maps
                ' the result table to the name held in _Selection.
                Dim _OleDbConnection As OleDbConnection = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _FileNames & ";Extended Properties=Excel 8.0;")
                Dim _OleDbDataAdapter As New OleDbDataAdapter("select * from [" + _Match_BaseTablesName_By_SheetName(_Current_Tables) + "$]", _OleDbConnection)
                _OleDbDataAdapter.TableMappings.Add("Table", _Selection)
                Dim _DtSet As New DataSet


                ' Any failure of the Jet attempt is swallowed, and _Checking stays False so that
                ' the retry below runs.
                Try
                    _OleDbDataAdapter.Fill(_DtSet)
                    _Checking = True
                Catch ex As Exception

                End Try

                ' The retry uses the same sheet name, declaring the OpenXML format for an .xlsx. Only
                ' the table mapping name differs, which does not matter to the caller because
                ' Tables(0) is returned.
                If _Checking = False Then
                    ' For .xlsx the retry declares Excel 12.0 Xml. For .xls it keeps Excel 8.0 but
                    ' switches to the ACE 16.0 provider.
                    _OleDbConnection = New OleDbConnection("Provider=Microsoft Office 16.0 Access Database Engine OLE DB Provider;Data Source=" & _FileNames & ";Extended Properties=" & If(My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".Xlsx".ToUpper, "Excel 12.0 Xml", "Excel 8.0") & ";")
                    _OleDbDataAdapter = New OleDbDataAdapter("select * from [" + _Match_BaseTablesName_By_SheetName(_Current_Tables) + "$]", _OleDbConnection)
                    _OleDbDataAdapter.TableMappings.Add("Table", _Match_BaseTablesName_By_SheetName(_Current_Tables))
                    ' This Fill is outside any Try, so if the retry also fails, the exception
                    ' reaches the caller of _ReadData.
                    _OleDbDataAdapter.Fill(_DtSet)
                    _Checking = True
                End If
                ' A DataAdapter opens a closed connection for Fill and closes it again afterward.
                ' This Close acts only on whichever connection object the variable now holds.
                _OleDbConnection.Close()
                Return _DtSet.Tables(0)

            ElseIf My.Computer.FileSystem.GetFileInfo(_FileNames).Extension.ToUpper = ".kdf".ToUpper Then

                ' Each case builds a fresh access object for its table. It passes an empty
                ' InfoTable, the receive database type and the path in TxtFile.Text, not
                ' _FileNames. A table that is not listed falls out of the Select to the empty
                ' result at the end.
                Select Case _Current_Tables

                    Case _BaseTables._XCity

                        Return New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)

                    Case _BaseTables._XDec

                        Return New ClsTbXDecAccess()._Search_ClsTbXDecData(New ClsTbXDecData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XDEGREE

                        Return New ClsTbXDEGREEAccess()._Search_ClsTbXDEGREEData(New ClsTbXDEGREEData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XEduField

                        Return New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XHokm

                        Return New ClsTbXHokmAccess()._Search_ClsTbXHokmData(New ClsTbXHokmData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XHokmType

                        Return New ClsTbXHokmTypeAccess()._Search_ClsTbXHokmTypeData(New ClsTbXHokmTypeData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XInc

                        Return New ClsTbXIncAccess()._Search_ClsTbXIncData(New ClsTbXIncData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XIncScreen

                        Return New ClsTbXIncScreenAccess()._Search_ClsTbXIncScreenData(New ClsTbXIncScreenData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XIsar

                        Return New ClsTbXIsarAccess()._Search_ClsTbXIsarData(New ClsTbXIsarData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XIsarRel

                        Return New ClsTbXIsarRelAccess()._Search_ClsTbXIsarRelData(New ClsTbXIsarRelData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XJOBHAMS

                        Return New ClsTbXJOBHAMSAccess()._Search_ClsTbXJOBHAMSData(New ClsTbXJOBHAMSData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XLaw

                        Return New ClsTbXLawAccess()._Search_ClsTbXLawData(New ClsTbXLawData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XMadrak

                        Return New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(New ClsTbXMadrakData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XMadrakExtra

                        Return New ClsTbXMadrakExtraAccess()._Search_ClsTbXMadrakExtraData(New ClsTbXMadrakExtraData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XMartial

                        Return New ClsTbXMartialAccess()._Search_ClsTbXMartialData(New ClsTbXMartialData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XMilitary

                        Return New ClsTbXMilitaryAccess()._Search_ClsTbXMilitaryData(New ClsTbXMilitaryData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XPost

                        Return New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XProv2

                        Return New ClsTbXProv2Access()._Search_ClsTbXProv2Data(New ClsTbXProv2Data.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XProv

                        Return New ClsTbXProvAccess()._Search_ClsTbXProvData(New ClsTbXProvData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._xRasteh

                        Return New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XRESHJOB

                        Return New ClsTbXRESHJOBAccess()._Search_ClsTbXRESHJOBData(New ClsTbXRESHJOBData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XRotbeh

                        Return New ClsTbXRotbehAccess()._Search_ClsTbXRotbehData(New ClsTbXRotbehData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XSex

                        Return New ClsTbXSexAccess()._Search_ClsTbXSexData(New ClsTbXSexData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XSort

                        Return New ClsTbXSortAccess()._Search_ClsTbXSortData(New ClsTbXSortData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XState

                        Return New ClsTbXStateAccess()._Search_ClsTbXStateData(New ClsTbXStateData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XUNITS

                        Return New ClsTbXUNITSAccess()._Search_ClsTbXUNITSData(New ClsTbXUNITSData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XWorkState

                        Return New ClsTbXWorkStateAccess()._Search_ClsTbXWorkStateData(New ClsTbXWorkStateData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._XDastgah

                        Return New ClsTbXDastgahAccess()._Search_ClsTbXDastgahData(New ClsTbXDastgahData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._Post

                        Return New ClsTbPostAccess()._Search_ClsTbPostData(New ClsTbPostData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)
                    Case _BaseTables._ReshteShoghli

                        Return New ClsTbReshteShoghliAccess()._Search_ClsTbReshteShoghliData(New ClsTbReshteShoghliData.InfoTable, _TypeDataBase.Calrorio_Receive, TxtFile.Text)

                End Select

            End If

        ElseIf _VAR_TypeDataBase = ClsGlobal._TypeDataBase.Calrorio_Send Then

            ' Send mode reads no file. Each case calls the same search method used for receiving,
            ' but passes _TypeDataBase.None and an empty string, and returns that table directly.
            Select Case _Current_Tables

                Case _BaseTables._XCity

                    Return New ClsTbXCityAccess()._Search_ClsTbXCityData(New ClsTbXCityData.InfoTable, _TypeDataBase.None, "")

                Case _BaseTables._XDec

                    Return New ClsTbXDecAccess()._Search_ClsTbXDecData(New ClsTbXDecData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XDEGREE

                    Return New ClsTbXDEGREEAccess()._Search_ClsTbXDEGREEData(New ClsTbXDEGREEData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XEduField

                    Return New ClsTbXEduFieldAccess()._Search_ClsTbXEduFieldData(New ClsTbXEduFieldData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XHokm

                    Return New ClsTbXHokmAccess()._Search_ClsTbXHokmData(New ClsTbXHokmData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XHokmType

                    Return New ClsTbXHokmTypeAccess()._Search_ClsTbXHokmTypeData(New ClsTbXHokmTypeData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XInc

                    Return New ClsTbXIncAccess()._Search_ClsTbXIncData(New ClsTbXIncData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XIncScreen

                    Return New ClsTbXIncScreenAccess()._Search_ClsTbXIncScreenData(New ClsTbXIncScreenData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XIsar

                    Return New ClsTbXIsarAccess()._Search_ClsTbXIsarData(New ClsTbXIsarData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XIsarRel

                    Return New ClsTbXIsarRelAccess()._Search_ClsTbXIsarRelData(New ClsTbXIsarRelData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XJOBHAMS

                    Return New ClsTbXJOBHAMSAccess()._Search_ClsTbXJOBHAMSData(New ClsTbXJOBHAMSData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XLaw

                    Return New ClsTbXLawAccess()._Search_ClsTbXLawData(New ClsTbXLawData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XMadrak

                    Return New ClsTbXMadrakAccess()._Search_ClsTbXMadrakData(New ClsTbXMadrakData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XMadrakExtra

                    Return New ClsTbXMadrakExtraAccess()._Search_ClsTbXMadrakExtraData(New ClsTbXMadrakExtraData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XMartial

                    Return New ClsTbXMartialAccess()._Search_ClsTbXMartialData(New ClsTbXMartialData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XMilitary

                    Return New ClsTbXMilitaryAccess()._Search_ClsTbXMilitaryData(New ClsTbXMilitaryData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XPost

                    Return New ClsTbXPostAccess()._Search_ClsTbXPostData(New ClsTbXPostData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XProv2

                    Return New ClsTbXProv2Access()._Search_ClsTbXProv2Data(New ClsTbXProv2Data.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XProv

                    Return New ClsTbXProvAccess()._Search_ClsTbXProvData(New ClsTbXProvData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._xRasteh

                    Return New ClsTbXRastehAccess()._Search_ClsTbXRastehData(New ClsTbXRastehData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XRESHJOB

                    Return New ClsTbXRESHJOBAccess()._Search_ClsTbXRESHJOBData(New ClsTbXRESHJOBData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XRotbeh

                    Return New ClsTbXRotbehAccess()._Search_ClsTbXRotbehData(New ClsTbXRotbehData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XSex

                    Return New ClsTbXSexAccess()._Search_ClsTbXSexData(New ClsTbXSexData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XSort

                    Return New ClsTbXSortAccess()._Search_ClsTbXSortData(New ClsTbXSortData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XState

                    Return New ClsTbXStateAccess()._Search_ClsTbXStateData(New ClsTbXStateData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XUNITS

                    Return New ClsTbXUNITSAccess()._Search_ClsTbXUNITSData(New ClsTbXUNITSData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XWorkState

                    Return New ClsTbXWorkStateAccess()._Search_ClsTbXWorkStateData(New ClsTbXWorkStateData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._XDastgah

                    Return New ClsTbXDastgahAccess()._Search_ClsTbXDastgahData(New ClsTbXDastgahData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._Post

                    Return New ClsTbPostAccess()._Search_ClsTbPostData(New ClsTbPostData.InfoTable, _TypeDataBase.None, "")
                Case _BaseTables._ReshteShoghli

                    Return New ClsTbReshteShoghliAccess()._Search_ClsTbReshteShoghliData(New ClsTbReshteShoghliData.InfoTable, _TypeDataBase.None, "")

            End Select

        End If

        ' Reached when the database type is neither receive nor send, when a receive file's
        ' extension is not .xls, .xlsx or .kdf, or when _Current_Tables matches no case. Callers
        ' get an empty table named Empty rather than Nothing.
        Return New DataTable("Empty")

    End Function

End Class
