' Reads the license table or the update table out of the page loaded in a WebBrowser, and turns
' each HTML row into one row of a ClsParameterView. It first checks through the DOM that the table
' element exists. It then works on the raw DocumentText: it cuts the text from the table's id to
' its closing tag, peels rows off one after another, and peels cells off each row in a fixed
' order. Every cell except the first is decrypted by ClsDataBase, first with the AscW routine and
' then, if that fails, with the Asc routine. Which column each cell lands in depends on whether a
' license page or an update page is read, and any exception during parsing turns the whole result
' into Nothing.
Imports misarel.ClsGlobal
Imports System.Security.Cryptography

Partial Public Class FrmConnectLicense
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so it needs no form instance, and it only reads obj_WebBrowser. There are three
    ''' kinds of result. An empty ClsParameterView comes back when the element is absent or its id
    ''' text can't be found in the source. A filled one comes back when every row parses. Nothing
    ''' comes back when anything throws, for example on a row with fewer cells than the branch
    ''' expects, an unknown column name or a browser with no document loaded. Callers must tell
    ''' these three outcomes apart.
    ''' </summary>
    Public Shared Function _Create_ClsParameterView(ByVal obj_WebBrowser As System.Windows.Forms.WebBrowser, _
                                           ByVal _var_Type_File_Recieve_From_Site As _Type_File_Recieve_From_Site, _
                                           ByVal _var_Type_WebPage As _Type_WebPage) As ClsParameterView
        '' _var_Type_File_Recieve_From_Site param is for if _var_Type_File_Recieve_From_Site is License=true or Update=False
        '' _var_Type_WebPage param is encryption Page If Unicode recieve true or disable false


        Try
            ' Its columns come from ClsParameterView itself, and every column name written below
            ' must exist there. A DataRow indexer with an unknown name throws, and the Catch then
            ' turns the whole call into Nothing.
            Dim obj_ClsParameterView As New ClsParameterView
            ' Reused for each parsed row. NewRow reassigns it at the top of every loop pass, and
            ' it is added to the table only after all of its cells have been read.
            Dim obj_DataRowParameterView As DataRow
            ' The id depends on the page kind: TbLicenseKey for the license page and TbInfoModiran
            ' for anything else. The same name drives the DOM check, the source-text search and
            ' the loop's continue test.
            Dim var_IDTableName As String = IIf(_var_Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._License, "TbLicenseKey", "TbInfoModiran")
            ' Running counter written to ID_TbParameterView. The first parsed row gets 0, the
            ' second 1, and so on, in the order the rows appear in the HTML source.
            Dim var_ID_TbParameterView As Integer = 0
            ' The DOM lookup only confirms that the table exists; the parsing itself works on the
            ' raw source text. If obj_WebBrowser.Document is Nothing, this line throws and the
            ' function returns Nothing.
            If Not IsNothing(obj_WebBrowser.Document.GetElementById(var_IDTableName)) Then
                ' Both hold 1-based positions from InStr, where 0 means the search text was not
                ' found.
                Dim var_FindFirstTable As Integer
                Dim var_FindSecoundTable As Integer
                ' Both the page and the pattern are upper-cased, so id="TbLicenseKey" matches
                ' however the source writes its case. The quoted form id="name" is tried first.
                var_FindFirstTable = InStr(obj_WebBrowser.DocumentText.ToUpper, String.Concat("id=", Chr(34), var_IDTableName, Chr(34)).ToUpper)
                If var_FindFirstTable = 0 Then
                    ' Fallback for markup that writes the attribute without quotes, as id=name.
                    ' Single-quoted ids, or spaces around the equals sign, match neither form.
                    ' var_FindFirstTable then stays 0 and an empty table is returned.
                    var_FindFirstTable = InStr(obj_WebBrowser.DocumentText.ToUpper, String.Concat("id=", var_IDTableName).ToUpper)
                End If
                ' Positions found in the upper-cased copy are applied to the original text below.
                ' This relies on upper-casing keeping the length of each character.
                If var_FindFirstTable <> 0 Then
                    ' Converts the 1-based hit into a 0-based start and keeps everything from
                    ' there to the end of the page. Example: for a 100-character page with the id
                    ' at position 11, this is Substring(10, 90), which covers characters 10 to 99,
                    ' so the cut text begins at id=.
                    Dim var_StrPageAfterID As String = obj_WebBrowser.DocumentText.Substring(var_FindFirstTable - 1, obj_WebBrowser.DocumentText.Length - var_FindFirstTable + 1)
                    ' Finds the first closing table tag after the id. A table nested inside a cell
                    ' would therefore end the cut at the inner table's close.
                    var_FindSecoundTable = InStr(var_StrPageAfterID.ToUpper, "</TABLE>".ToUpper)
                    ' Drops everything after </TABLE>, so later searches can't reach into the rest
                    ' of the page. Example: in a 200-character cut with </TABLE> at position 150,
                    ' the tag fills indices 149 to 156, and Remove(157, 43) deletes indices 157 to
                    ' 199. This step runs before the found test that follows it.
                    var_StrPageAfterID = var_StrPageAfterID.Remove(var_FindSecoundTable + "</TABLE>".Length - 1, var_StrPageAfterID.Length - var_FindSecoundTable - "</TABLE>".Length + 1)
                    ' Parsing goes on only when a closing table tag was found.
                    If var_FindSecoundTable <> 0 Then
                        ' The first row must start with a bare <TR>. If InStr returns 0 here,
                        ' Remove(0, -1) throws and the function returns Nothing. Later rows are
                        ' found by their closing </TR> instead, so their opening tags may carry
                        ' attributes.
                        Dim var_FindRow As Integer = InStr(var_StrPageAfterID.ToUpper, "<TR>".ToUpper)
                        ' Discards the rest of the opening table tag and anything else in front of
                        ' the first <TR>, then trims so the text starts exactly at that row.
                        var_StrPageAfterID = var_StrPageAfterID.Remove(0, var_FindRow - 1).Trim
                        ' Each pass consumes one row, from its start to its </TR>, off the front
                        ' of var_StrPageAfterID. The loop ends when that text becomes empty, or
                        ' when the element is no longer found in the live document. Because And is
                        ' used, both tests are evaluated on every pass.
                        While var_StrPageAfterID.Length <> 0 And Not IsNothing(obj_WebBrowser.Document.GetElementById(var_IDTableName))
                            ' A fresh row for each HTML row. A column whose cell fails both
                            ' decryptions keeps whatever value NewRow gave it.
                            obj_DataRowParameterView = obj_ClsParameterView.NewRow
                            Dim var_StrPageInsideRow As String = String.Empty

                            ' Rows are delimited by their closing tag. The opening tag of each
                            ' row, with any attributes it has, therefore stays at the front of its
                            ' own slice.
                            Dim var_FindEndRow As Integer = InStr(var_StrPageAfterID.ToUpper, "</TR>".ToUpper)
                            ' pos + 4 keeps the five-character </TR> itself. Example: a </TR>
                            ' found at position 50 fills indices 49 to 53, and Substring(0, 54)
                            ' ends exactly after it.
                            var_StrPageInsideRow = var_StrPageAfterID.Substring(0, var_FindEndRow + 4)
                            ' The same count is removed from the remaining table text. Trim then
                            ' drops the whitespace or line breaks between rows, so the next slice
                            ' starts at its row tag and the end-of-table test below can compare
                            ' exactly.
                            var_StrPageAfterID = var_StrPageAfterID.Remove(0, var_FindEndRow + 4).Trim
                            ' Assigned before any cell is read, so the counter moves on even for a
                            ' row whose cells later fail to decrypt.
                            obj_DataRowParameterView("ID_TbParameterView") = var_ID_TbParameterView
                            var_ID_TbParameterView += 1

                            ' Reused for every search inside a row: first it holds the 1-based
                            ' position of the next </TD>, then the position of the > that ends a
                            ' cell's opening tag.
                            Dim var_FindRowTableInside As Integer


                            ' StrA holds the raw cell text while its tags are stripped. Strb
                            ' receives each decryption result before that result is checked and
                            ' stored.
                            Dim StrA As String
                            Dim Strb As String

                            ' Start of the cell routine that is repeated for every column. It
                            ' finds the next </TD>, takes the text before it as the cell, and then
                            ' cuts the cell and its closing tag off the row text.
                            var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                            ' Substring(0, pos - 1) stops just before </TD>. When the row has no
                            ' cells left, pos is 0, this call throws, and the whole function
                            ' returns Nothing.
                            StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                            ' pos + 4 removes everything up to and including </TD>, so the search
                            ' for the next cell starts after it.
                            var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                            ' The first cell still carries the row's opening tag in front of its
                            ' own tag, so two tags are stripped here. Example: <TR><TD>7</TD>
                            ' gives StrA = <TR><TD>7. The first > is at position 4, leaving <TD>7.
                            ' The next one is again at 4, leaving 7.
                            var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                            StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                            ' Stripping up to a > also drops any attributes on the tags, so <td
                            ' align=center>7 still yields 7. A > inside the value itself would cut
                            ' the value as well.
                            var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                            StrA = StrA.Remove(0, var_FindRowTableInside)

                            ' ID_Region is stored as the plain cell text. It is the only cell that
                            ' is not passed through decryption.
                            obj_DataRowParameterView("ID_Region") = StrA

                            ' Cell 2, Region, present on both page kinds. From here on each cell
                            ' carries only its own tag, and any whitespace in front of that tag is
                            ' removed along with it by the single > strip.
                            var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                            StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                            var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                            ' Only one > is stripped now, because the row's opening tag was
                            ' removed with the first cell.
                            var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                            StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                            Strb = String.Empty
                            ' Passed to each decryption call and tested after it. A value is
                            ' stored only while this text stays empty.
                            Dim var_Message As String = String.Empty
                            ' The AscW routine is tried first. The cell text, the 0, the True and
                            ' _var_Type_WebPage are passed unchanged, both here and in every later
                            ' call.
                            Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                            ' Both conditions are needed. A Nothing result with no message counts
                            ' as a failure, and so does a message alongside a result; either case
                            ' leads to the second attempt.
                            If var_Message = String.Empty And Not IsNothing(Strb) Then
                                obj_DataRowParameterView("Region") = Strb
                            Else
                                ' Fallback with the Asc routine on the same cell text and
                                ' arguments. If this also fails, the column is left unwritten: no
                                ' error is raised, and parsing carries on with the next cell.
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("Region") = Strb
                                End If
                            End If

                            ' After Region, license rows carry sixteen more cells and update rows
                            ' twelve. Each branch reads them strictly in the HTML column order.
                            ' Adding, removing or reordering a column on the page needs the same
                            ' change here, or values shift into the wrong columns.
                            If _var_Type_File_Recieve_From_Site = _Type_File_Recieve_From_Site._License Then
                                ' Cell 3 of a license row, NameComputer. It is read before
                                ' TypeDataBase, which matters because the upper-casing step
                                ' further down rewrites this column.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                ' var_Message was cleared just above, so a failure on one cell
                                ' does not make the first attempt on the next cell look failed.
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("NameComputer") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("NameComputer") = Strb
                                    End If
                                End If

                                ' Cell 4, IP. The decrypted text is stored as it is, with no check
                                ' of its format.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("IP") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("IP") = Strb
                                    End If
                                End If

                                ' Cell 5, EndDateLicense. The decrypted text is handed to the
                                ' column as a string. If the column is typed, the DataRow converts
                                ' it on assignment, and a text it can't convert throws, which ends
                                ' in Nothing.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("EndDateLicense") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("EndDateLicense") = Strb
                                    End If
                                End If

                                ' Cell 6, VersionSoftware. It uses the same two-step attempt, and
                                ' the Asc fallback is tried only after the AscW result has been
                                ' rejected.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("VersionSoftware") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("VersionSoftware") = Strb
                                    End If
                                End If

                                ' Cells 7 to 10 are two pairs of report and software download
                                ' addresses, the One pair first and then the Two pair. This is
                                ' cell 7, AddressDownloadReportOne.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("AddressDownloadReportOne") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("AddressDownloadReportOne") = Strb
                                    End If
                                End If

                                ' Cell 8, AddressDownloadSoftwareOne, which completes the first
                                ' pair of addresses.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("AddressDownloadSoftwareOne") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("AddressDownloadSoftwareOne") = Strb
                                    End If
                                End If

                                ' Cell 9, AddressDownloadReportTwo, where the second pair of
                                ' addresses begins.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("AddressDownloadReportTwo") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("AddressDownloadReportTwo") = Strb
                                    End If
                                End If

                                ' Cell 10, AddressDownloadSoftwareTwo, which closes the second
                                ' pair of addresses.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("AddressDownloadSoftwareTwo") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("AddressDownloadSoftwareTwo") = Strb
                                    End If
                                End If

                                ' Cell 11, DirectFromAddressDownload. It is stored as decrypted
                                ' text, and nothing in this method interprets it.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("DirectFromAddressDownload") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("DirectFromAddressDownload") = Strb
                                    End If
                                End If

                                ' Cell 12, CaptionVersionSoftware. It is a separate column from
                                ' the VersionSoftware value read in cell 6.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("CaptionVersionSoftware") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("CaptionVersionSoftware") = Strb
                                    End If
                                End If

                                ' Cell 13, MaxValue. It is kept as text here, and the DataRow
                                ' converts it if the column is typed.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("MaxValue") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("MaxValue") = Strb
                                    End If
                                End If
                                'TypeDataBase
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                ' Cell 14, TypeDataBase, the only license cell that is given a
                                ' default when its decrypted value is empty.
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    ' Strb is a String, so IsDBNull is False and the test reduces
                                    ' to Strb = "". An empty decrypted value is therefore replaced
                                    ' by "2" before it is stored.
                                    If IIf(IsDBNull(Strb), _TypeDataBase.Local, Strb) = CStr("") Then
                                        Strb = (2).ToString
                                    End If
                                    obj_DataRowParameterView("TypeDataBase") = Strb
                                Else
                                    ' In this fallback path, the default is applied before the
                                    ' Nothing and message check rather than after it. The value
                                    ' still needs an empty var_Message to be stored.
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If IIf(IsDBNull(Strb), _TypeDataBase.Local, Strb) = CStr("") Then
                                        Strb = (2).ToString
                                    End If
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("TypeDataBase") = Strb
                                    End If
                                End If

                                ' Needs both TypeDataBase and NameComputer to be read already,
                                ' which the cell order guarantees. When the stored type is 2, the
                                ' computer name is stored upper-cased, so server01 becomes
                                ' SERVER01. Other types keep the name as it was decrypted. The
                                ' comparison is late-bound, so the stored text "2" compares equal
                                ' to the number 2.
                                If obj_DataRowParameterView("TypeDataBase") = 2 Then
                                    obj_DataRowParameterView("NameComputer") = obj_DataRowParameterView("NameComputer").ToString.ToUpper
                                End If

                                ' Cell 15, IS_Main. It is stored as the decrypted text, with no
                                ' conversion in this method.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("IS_Main") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("IS_Main") = Strb
                                    End If
                                End If

                                ' Cell 16, Date_Max, passed to the column as text like
                                ' EndDateLicense.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("Date_Max") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("Date_Max") = Strb
                                    End If
                                End If

                                ' Cell 17, Date_Max_For_Edition, which comes right after Date_Max
                                ' in the page's column order.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("Date_Max_For_Edition") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("Date_Max_For_Edition") = Strb
                                    End If
                                End If

                                ' Cell 18, Relation, the last cell of a license row. Anything
                                ' between its </TD> and the row's </TR> is skipped by the row-end
                                ' handling below.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("Relation") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("Relation") = Strb
                                    End If
                                End If

                            Else

                                ' Update page. Cells 3 to 14 come in four groups of name, family
                                ' and post: first One, then Two, then Misarel, then Riasat. This
                                ' is cell 3, NameOne.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("NameOne") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("NameOne") = Strb
                                    End If
                                End If

                                ' Cell 4, FamilyOne, the second field of the first group.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("FamilyOne") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("FamilyOne") = Strb
                                    End If
                                End If

                                ' Cell 5, PostOne, which completes the first group.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("PostOne") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("PostOne") = Strb
                                    End If
                                End If

                                ' Cell 6, NameTwo, the start of the second group.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("NameTwo") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("NameTwo") = Strb
                                    End If
                                End If

                                ' Cell 7, FamilyTwo.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("FamilyTwo") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("FamilyTwo") = Strb
                                    End If
                                End If

                                ' Cell 8, PostTwo, which ends the second group.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("PostTwo") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("PostTwo") = Strb
                                    End If
                                End If


                                ' Cell 9, NameMisarel, the start of the third group.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("NameMisarel") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("NameMisarel") = Strb
                                    End If
                                End If


                                ' Cell 10, FamilyMisarel.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("FamilyMisarel") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("FamilyMisarel") = Strb
                                    End If
                                End If

                                ' Cell 11, PostMisarel, which ends the third group.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("PostMisarel") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("PostMisarel") = Strb
                                    End If
                                End If

                                ' Cell 12, NameRiasat, the start of the last group.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("NameRiasat") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("NameRiasat") = Strb
                                    End If
                                End If

                                ' Cell 13, FamilyRiasat.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("FamilyRiasat") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("FamilyRiasat") = Strb
                                    End If
                                End If

                                ' Cell 14, PostRiasat, the last cell of an update row. A row with
                                ' fewer than fourteen cells throws at one of these Substring
                                ' calls, and the whole result becomes Nothing.
                                var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TD>".ToUpper)
                                StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1) 'Crate String For First TableInside
                                var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                                var_FindRowTableInside = InStr(StrA.ToUpper, ">".ToUpper)
                                StrA = StrA.Remove(0, var_FindRowTableInside) 'Remove From Sign Title for Find (> Value </TD> and Get Value)
                                Strb = String.Empty
                                var_Message = String.Empty
                                Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_AscW(StrA, 0, var_Message, True, _var_Type_WebPage)
                                If var_Message = String.Empty And Not IsNothing(Strb) Then
                                    obj_DataRowParameterView("PostRiasat") = Strb
                                Else
                                    Strb = ClsDataBase._CreateFileTableForSite_DecryptByPassPhrase_By_Asc(StrA, 0, var_Message, True, _var_Type_WebPage)
                                    If var_Message = String.Empty And Not IsNothing(Strb) Then
                                        obj_DataRowParameterView("PostRiasat") = Strb
                                    End If
                                End If

                            End If

                            ' The row slice was cut to end with </TR>, so this search finds it.
                            ' Whatever lies between the last cell read and </TR>, such as extra
                            ' cells beyond the expected count, is dropped.
                            var_FindRowTableInside = InStr(var_StrPageInsideRow.ToUpper, "</TR>".ToUpper)
                            StrA = var_StrPageInsideRow.Substring(0, var_FindRowTableInside - 1)
                            ' A row is added only after all of its cells have been read. A row
                            ' that throws part way through is never added, and the Catch then
                            ' discards the whole table anyway.
                            obj_ClsParameterView.Rows.Add(obj_DataRowParameterView)
                            ' The next pass slices a new row from var_StrPageAfterID, so this
                            ' leftover row text is not used again.
                            var_StrPageInsideRow = var_StrPageInsideRow.Remove(0, var_FindRowTableInside + 4) ' Remove First TableInside from page for After For 
                            ' After the last row, the trimmed remainder is exactly the closing
                            ' tbody and table tags, and emptying it ends the loop. The comparison
                            ' ignores case but needs the two tags to be adjacent. Any other
                            ' trailer, such as a table with no tbody close, starts one more pass
                            ' that finds no </TD> and ends in Nothing.
                            If var_StrPageAfterID.ToUpper = "</TBODY></Table>".ToUpper Then
                                var_StrPageAfterID = String.Empty
                            End If
                        End While
                    End If
                End If
            End If
            ' Reached with an empty table when the element or its id text was not found, and
            ' otherwise with one row per parsed HTML row, in source order.
            Return obj_ClsParameterView
        Catch ex As Exception
            ' Every failure, from a missing document to a malformed cell or an unknown column,
            ' collapses to Nothing. The exception itself is neither kept nor reported here.
            Return Nothing
        End Try
    End Function


End Class
