' Handles ribbon commands on the main form. The main handler asks the user to pick a record in
' FrmSelectViewAllForm and then a save path. It loads that record from the ClsTbH580 view and the
' ClsHokm rows linked to it, and writes both into a hand-built Form580 XML file with one
' Page1Header block and one Page1Detail block per linked row. The check-box handlers copy ribbon
' states into shared ClsGlobal fields. The remaining buttons open other dialogs modally at the
' top-left corner of the screen.
Imports System.IO

Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in fixed order: record selection, save dialog, header query, writing the header, detail
    ''' query, writing one block per detail row. Cancelling either dialog, or a header query that
    ''' does not return exactly one row, leaves the method without creating any file.
    ''' </summary>
    Private Sub btnSendForm580ToSite_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnSendForm580ToSite.Click

        Dim _Frm As New FrmSelectViewAllForm
        ' Both properties are set before ShowDialog so the dialog opens as an insert-state
        ' selector in SendToSite mode. The chosen record is read back from its grid after the
        ' dialog closes.
        _Frm._Form_State = ClsGlobal._state._insert
        _Frm._Selection = ClsPrintAllFormView.Selection.SendToSite

        ' WinForms ignores Location unless StartPosition is Manual, so both lines together pin the
        ' dialog to the screen's top-left corner.
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        ' Only an OK result goes on to the save dialog. Any other result ends the handler with
        ' nothing written.
        If _Frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Sfd As New SaveFileDialog

            Sfd.Filter = "ٍXml Files|*.Xml"
            Sfd.AddExtension = False
            ' The save dialog only supplies a path here. The file is opened further down, after
            ' the record has been found.
            If Sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim _InfoTbH580view As New ClsTbH580View.InfoTable
                ' The record id is taken from the ID_ClsPrintAllForm cell of whichever grid row
                ' was current when the selection dialog closed. The same cell is read again later
                ' for the detail query, so both queries use one id.
                _InfoTbH580view._ID_TbH580 = CType(_Frm.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value, Long)
                Dim acc580 As New ClsTbH580Access
                ' Both optional arguments are passed as Nothing, so the lookup is filtered only by
                ' the _ID_TbH580 value set just above.
                Dim _TbH580view As ClsTbH580View = acc580._SearchView(_InfoTbH580view, Nothing, Nothing)
                ' Export goes ahead only when exactly one view row matches. Zero or several
                ' matches skip all writing silently, with no message to the user.
                If _TbH580view.Rows.Count = 1 Then
                    ' The path is the dialog's file name with ".Xml" appended, e.g. "report"
                    ' becomes "report.Xml". A StreamWriter opened this way overwrites an existing
                    ' file and writes UTF-8.
                    Dim sWr As New StreamWriter(Sfd.FileName & ".Xml")
                    ' Write, not WriteLine, is used here, so the XML declaration and the <Form580>
                    ' root tag end up on the same first line of the file.
                    sWr.Write("<?xml version=" & """" & "1.0" & """" & " standalone=" & """" & "yes" & """" & "?>")
                    sWr.WriteLine("<Form580>")
                    sWr.WriteLine("<Page1Header>")
                    ' Every header field follows the same pattern. A DBNull column becomes a
                    ' self-closing empty element; any other value is converted with CStr and
                    ' wrapped in the element named for the target format.
                    If Not IsDBNull(_TbH580view.Rows(0)("Code")) Then
                        sWr.WriteLine("<Empid>" & CStr(_TbH580view.Rows(0)("Code")) & "</Empid>")
                    Else
                        sWr.WriteLine("<Empid />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("SnDaftarKol")) Then
                        sWr.WriteLine("<Baz_No>" & CStr(_TbH580view.Rows(0)("SnDaftarKol")) & "</Baz_No>")
                    Else
                        sWr.WriteLine("<Baz_No />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("CMeli")) Then
                        sWr.WriteLine("<NationalCode>" & CStr(_TbH580view.Rows(0)("CMeli")) & "</NationalCode>")
                    Else
                        sWr.WriteLine("<NationalCode />")
                    End If
                    ' Unit_Code comes from the shared ClsGlobal._CurrentMantaghe value rather than
                    ' from the record, so it is always written with content.
                    sWr.WriteLine("<Unit_Code>" & CStr(ClsGlobal._CurrentMantaghe) & "</Unit_Code>")
                    If Not IsDBNull(_TbH580view.Rows(0)("Name")) Then
                        ' SecurityElement.Escape replaces &, <, >, quotes and apostrophes with XML
                        ' entities. It is applied to the free-text columns Name, Family, NFather,
                        ' MSodor, Post, ReshteMadrak and Address.
                        sWr.WriteLine("<Name>" & System.Security.SecurityElement.Escape(CStr(_TbH580view.Rows(0)("Name"))) & "</Name>")
                    Else
                        sWr.WriteLine("<Name />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Family")) Then
                        sWr.WriteLine("<Family>" & System.Security.SecurityElement.Escape(CStr(_TbH580view.Rows(0)("Family"))) & "</Family>")
                    Else
                        sWr.WriteLine("<Family />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("NFather")) Then
                        sWr.WriteLine("<Father>" & System.Security.SecurityElement.Escape(CStr(_TbH580view.Rows(0)("NFather"))) & "</Father>")
                    Else
                        sWr.WriteLine("<Father />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("DtBorn")) Then
                        sWr.WriteLine("<Birth_Date>" & CStr(_TbH580view.Rows(0)("DtBorn")) & "</Birth_Date>")
                    Else
                        sWr.WriteLine("<Birth_Date />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("ShSh")) Then
                        sWr.WriteLine("<Id_No>" & CStr(_TbH580view.Rows(0)("ShSh")) & "</Id_No>")
                    Else
                        sWr.WriteLine("<Id_No />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("MSodor")) Then
                        sWr.WriteLine("<Sodur_City>" & System.Security.SecurityElement.Escape(CStr(_TbH580view.Rows(0)("MSodor"))) & "</Sodur_City>")
                    Else
                        sWr.WriteLine("<Sodur_City />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Jensiat")) Then
                        sWr.WriteLine("<Sex>" & CStr(_TbH580view.Rows(0)("Jensiat")) & "</Sex>")
                    Else
                        sWr.WriteLine("<Sex />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("madrak")) Then
                        sWr.WriteLine("<Edu_Grade>" & CStr(_TbH580view.Rows(0)("madrak")) & "</Edu_Grade>")
                    Else
                        sWr.WriteLine("<Edu_Grade />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("dtEstekhdam")) Then
                        sWr.WriteLine("<Emp_Date>" & CStr(_TbH580view.Rows(0)("dtEstekhdam")) & "</Emp_Date>")
                    Else
                        sWr.WriteLine("<Emp_Date />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Post")) Then
                        sWr.WriteLine("<Post>" & System.Security.SecurityElement.Escape(CStr(_TbH580view.Rows(0)("Post"))) & "</Post>")
                    Else
                        sWr.WriteLine("<Post />")
                    End If
                    ' Unit_City and, further down, Pay_City are both filled from the same
                    ' ClsGlobal._NameShahrestanHogh value, never from the record.
                    sWr.WriteLine("<Unit_City>" & ClsGlobal._NameShahrestanHogh & "</Unit_City>")
                    If Not IsDBNull(_TbH580view.Rows(0)("TypeEstekhdam")) Then
                        sWr.WriteLine("<Emp_State>" & CStr(_TbH580view.Rows(0)("TypeEstekhdam")) & "</Emp_State>")
                    Else
                        sWr.WriteLine("<Emp_State />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Ave_TbH580")) Then
                        sWr.WriteLine("<Salary_Avg>" & CStr(_TbH580view.Rows(0)("Ave_TbH580")) & "</Salary_Avg>")
                    Else
                        sWr.WriteLine("<Salary_Avg />")
                    End If
                    sWr.WriteLine("<Pay_City>" & ClsGlobal._NameShahrestanHogh & "</Pay_City>")
                    If Not IsDBNull(_TbH580view.Rows(0)("dtEjra")) Then
                        sWr.WriteLine("<Retire_Date>" & CStr(_TbH580view.Rows(0)("dtEjra")) & "</Retire_Date>")
                    Else
                        sWr.WriteLine("<Retire_Date />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Hogh_TbH580")) Then
                        sWr.WriteLine("<First_Salary>" & CStr(_TbH580view.Rows(0)("Hogh_TbH580")) & "</First_Salary>")
                    Else
                        sWr.WriteLine("<First_Salary />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Tabaghe")) Then
                        sWr.WriteLine("<Groop>" & CStr(_TbH580view.Rows(0)("Tabaghe")) & "</Groop>")
                    Else
                        sWr.WriteLine("<Groop />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("DtFot")) Then
                        sWr.WriteLine("<Death_Date>" & CStr(_TbH580view.Rows(0)("DtFot")) & "</Death_Date>")
                    Else
                        sWr.WriteLine("<Death_Date />")
                    End If
                    ' Mov_Establish_Date, MaritalState, DependNo, Base and Erfaghi_Moddat are
                    ' fixed at 0 in the header whatever the record holds.
                    sWr.WriteLine("<Mov_Establish_Date>0</Mov_Establish_Date>")
                    If Not IsDBNull(_TbH580view.Rows(0)("MsBargharari")) Then
                        sWr.WriteLine("<First_Establish_Dot>" & CStr(_TbH580view.Rows(0)("MsBargharari")) & "</First_Establish_Dot>")
                    Else
                        sWr.WriteLine("<First_Establish_Dot />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("ShMostakhdem")) Then
                        sWr.WriteLine("<Mostakh_No>" & CStr(_TbH580view.Rows(0)("ShMostakhdem")) & "</Mostakh_No>")
                    Else
                        sWr.WriteLine("<Mostakh_No />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("ReshteMadrak")) Then
                        sWr.WriteLine("<Course>" & System.Security.SecurityElement.Escape(CStr(_TbH580view.Rows(0)("ReshteMadrak"))) & "</Course>")
                    Else
                        sWr.WriteLine("<Course />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("DtMadrak")) Then
                        sWr.WriteLine("<Madrak_date>" & CStr(_TbH580view.Rows(0)("DtMadrak")) & "</Madrak_date>")
                    Else
                        sWr.WriteLine("<Madrak_date />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Isar")) Then
                        sWr.WriteLine("<Isarghari>" & CStr(_TbH580view.Rows(0)("Isar")) & "</Isarghari>")
                    Else
                        sWr.WriteLine("<Isarghari />")
                    End If
                    ' Branch_Id and Payer_City_Code are always written as empty elements.
                    sWr.WriteLine("<Branch_Id />")
                    sWr.WriteLine("<Payer_City_Code />")
                    If Not IsDBNull(_TbH580view.Rows(0)("Isar")) Then
                        sWr.WriteLine("<Isarghari>" & CStr(_TbH580view.Rows(0)("Isar")) & "</Isarghari>")
                    Else
                        sWr.WriteLine("<Isarghari />")
                    End If
                    sWr.WriteLine("<MaritalState>0</MaritalState>")
                    sWr.WriteLine("<DependNo>0</DependNo>")
                    If Not IsDBNull(_TbH580view.Rows(0)("ShHesab")) Then
                        sWr.WriteLine("<SepehrAccNo>" & CStr(_TbH580view.Rows(0)("ShHesab")) & "</SepehrAccNo>")
                    Else
                        sWr.WriteLine("<SepehrAccNo />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Tel")) Then
                        sWr.WriteLine("<Tel>" & CStr(_TbH580view.Rows(0)("Tel")) & "</Tel>")
                    Else
                        sWr.WriteLine("<Tel />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Address")) Then
                        sWr.WriteLine("<Address>" & System.Security.SecurityElement.Escape(CStr(_TbH580view.Rows(0)("Address"))) & "</Address>")
                    Else
                        sWr.WriteLine("<Address />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("serialSh")) Then
                        sWr.WriteLine("<BDoc_Serial>" & CStr(_TbH580view.Rows(0)("serialSh")) & "</BDoc_Serial>")
                    Else
                        sWr.WriteLine("<BDoc_Serial />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("SeriHarf")) Then
                        sWr.WriteLine("<BDoc_Seri>" & CStr(_TbH580view.Rows(0)("SeriHarf")) & "</BDoc_Seri>")
                    Else
                        sWr.WriteLine("<BDoc_Seri />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("kPosti")) Then
                        sWr.WriteLine("<ZipCode>" & CStr(_TbH580view.Rows(0)("kPosti")) & "</ZipCode>")
                    Else
                        sWr.WriteLine("<ZipCode />")
                    End If
                    sWr.WriteLine("<Base>0</Base>")
                    sWr.WriteLine("<Erfaghi_Moddat>0</Erfaghi_Moddat>")
                    If Not IsDBNull(_TbH580view.Rows(0)("Mob")) Then
                        sWr.WriteLine("<MobileNo>" & CStr(_TbH580view.Rows(0)("Mob")) & "</MobileNo>")
                    Else
                        sWr.WriteLine("<MobileNo />")
                    End If
                    If Not IsDBNull(_TbH580view.Rows(0)("Bimeh")) Then
                        sWr.WriteLine("<Takmili_Insurance>" & CStr(_TbH580view.Rows(0)("Bimeh")) & "</Takmili_Insurance>")
                    Else
                        sWr.WriteLine("<Takmili_Insurance />")
                    End If
                    ' The header block must be closed before the detail loop starts, because every
                    ' Page1Detail element is written as a sibling of Page1Header under Form580.
                    sWr.WriteLine("</Page1Header>")
                    Dim _InfoHokm As New ClsHokm.InfoTable
                    ' The detail query selects rows by header: the same id read from the grid,
                    ' restricted to the Form580 form type.
                    _InfoHokm._selected = ClsGlobal._Selection._By_Header
                    _InfoHokm._ID_TbH580 = CType(_Frm.GrdInfo.CurrentRow.Cells("ID_ClsPrintAllForm").Value, Long)
                    _InfoHokm._Type_For_Form_Hokm = ClsGlobal._Type_For_Form._Form580
                    Dim Pu As New ClsHokmAccess
                    ' Passes no connection, the None database type and an empty string. The
                    ' returned ClsHokm rows are written in the order the search returns them.
                    Dim _Rows As ClsHokm = Pu._Search(_InfoHokm, Nothing, ClsGlobal._TypeDataBase.None, "")
                    ' If the search returns no rows, the loop body never runs and the file holds
                    ' only the header block and the closing root tag.
                    For V As Integer = 0 To _Rows.Rows.Count - 1
                        sWr.WriteLine("<Page1Detail>")
                        ' Each detail block repeats the employee code from the header row. Unlike
                        ' the header, a missing code becomes the literal 0 instead of an empty
                        ' element.
                        If Not IsDBNull(_TbH580view.Rows(0)("Code")) Then
                            sWr.WriteLine("<EmpID>" & CStr(_TbH580view.Rows(0)("Code")) & "</EmpID>")
                        Else
                            sWr.WriteLine("<EmpID>0</EmpID>")
                        End If

                        ' Row is the 1-based position in the result, e.g. the third returned row
                        ' (V = 2) is written as <Row>3</Row>.
                        sWr.WriteLine("<Row>" & CStr(V + 1) & "</Row>")
                        ' From here on, a DBNull detail column is written as the value 0 inside
                        ' its element rather than as an empty element, so the detail fields always
                        ' carry content.
                        If Not IsDBNull(_Rows.Rows(V)("Dtstart")) Then
                            sWr.WriteLine("<FromDate>" & CStr(_Rows.Rows(V)("Dtstart")) & "</FromDate>")
                        Else
                            sWr.WriteLine("<FromDate>0</FromDate>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("DtEnd")) Then
                            sWr.WriteLine("<ToDate>" & CStr(_Rows.Rows(V)("DtEnd")) & "</ToDate>")
                        Else
                            sWr.WriteLine("<ToDate>0</ToDate>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("RotbeShoghli")) Then
                            sWr.WriteLine("<JobRankCode>" & CStr(_Rows.Rows(V)("RotbeShoghli")) & "</JobRankCode>")
                        Else
                            sWr.WriteLine("<JobRankCode>0</JobRankCode>")
                        End If

                        ' Reads the Tabaghe column of the detail row, not of the header view. A
                        ' header value and a detail value can therefore differ in the same file.
                        If Not IsDBNull(_Rows.Rows(V)("Tabaghe")) Then
                            sWr.WriteLine("<Groop>" & CStr(_Rows.Rows(V)("Tabaghe")) & "</Groop>")
                        Else
                            sWr.WriteLine("<Groop>0</Groop>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("Shoghl")) Then
                            sWr.WriteLine("<BaseSalary>" & CStr(_Rows.Rows(V)("Shoghl")) & "</BaseSalary>")
                        Else
                            sWr.WriteLine("<BaseSalary>0</BaseSalary>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("Shaghel")) Then
                            sWr.WriteLine("<YearlyInc>" & CStr(_Rows.Rows(V)("Shaghel")) & "</YearlyInc>")
                        Else
                            sWr.WriteLine("<YearlyInc>0</YearlyInc>")
                        End If

                        If Not IsDBNull(_Rows.Rows(V)("FogholadeShoghl")) Then
                            sWr.WriteLine("<FoghShogl>" & CStr(_Rows.Rows(V)("FogholadeShoghl")) & "</FoghShogl>")
                        Else
                            sWr.WriteLine("<FoghShogl>0</FoghShogl>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("Barjestegi")) Then
                            sWr.WriteLine("<Barjastegi>" & CStr(_Rows.Rows(V)("Barjestegi")) & "</Barjastegi>")
                        Else
                            sWr.WriteLine("<Barjastegi>0</Barjastegi>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("KhGang")) Then
                            sWr.WriteLine("<Jazb>" & CStr(_Rows.Rows(V)("KhGang")) & "</Jazb>")
                        Else
                            sWr.WriteLine("<Jazb>0</Jazb>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("FogholadeIsarGari51")) Then
                            sWr.WriteLine("<Isargari51>" & CStr(_Rows.Rows(V)("FogholadeIsarGari51")) & "</Isargari51>")
                        Else
                            sWr.WriteLine("<Isargari51>0</Isargari51>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("MabeoTefavoteT2BandZM87Isaragran")) Then
                            sWr.WriteLine("<MabeoTefavoteT2BandZM87Isaragran>" & CStr(_Rows.Rows(V)("MabeoTefavoteT2BandZM87Isaragran")) & "</MabeoTefavoteT2BandZM87Isaragran>")
                        Else
                            sWr.WriteLine("<MabeoTefavoteT2BandZM87Isaragran>0</MabeoTefavoteT2BandZM87Isaragran>")
                        End If


                        ' The Tadil column is exported under the element name Sayer3. The element
                        ' name and the column name do not match, so use this line when mapping the
                        ' two.
                        If Not IsDBNull(_Rows.Rows(V)("Tadil")) Then
                            sWr.WriteLine("<Sayer3>" & CStr(_Rows.Rows(V)("Tadil")) & "</Sayer3>")
                        Else
                            sWr.WriteLine("<Sayer3>0</Sayer3>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("Post")) Then
                            ' Post is joined with + on the row's Object value, not with & and
                            ' CStr. It is the only detail field that falls back to an empty
                            ' element instead of 0.
                            sWr.WriteLine("<Post>" + _Rows.Rows(V)("Post") + "</Post>")
                        Else
                            sWr.WriteLine("<Post />")
                        End If
                        ' Base is always an empty element in the detail blocks, while the header
                        ' writes Base with the value 0.
                        sWr.WriteLine("<Base />")
                        If Not IsDBNull(_Rows.Rows(V)("FogholadeModiriat")) Then
                            sWr.WriteLine("<Sarparasti>" & CStr(_Rows.Rows(V)("FogholadeModiriat")) & "</Sarparasti>")
                        Else
                            sWr.WriteLine("<Sarparasti>0</Sarparasti>")
                        End If
                        ' Takhassosi carries no data from the row and is always 0.
                        sWr.WriteLine("<Takhassosi>0</Takhassosi>")
                        If Not IsDBNull(_Rows.Rows(V)("FogholadeSakhtiKar")) Then
                            sWr.WriteLine("<Sakhtikar>" & CStr(_Rows.Rows(V)("FogholadeSakhtiKar")) & "</Sakhtikar>")
                        Else
                            sWr.WriteLine("<Sakhtikar>0</Sakhtikar>")
                        End If
                        If Not IsDBNull(_Rows.Rows(V)("TafavotTatbigh")) Then
                            sWr.WriteLine("<TafavotTatbig>" & CStr(_Rows.Rows(V)("TafavotTatbigh")) & "</TafavotTatbig>")
                        Else
                            sWr.WriteLine("<TafavotTatbig>0</TafavotTatbig>")
                        End If

                        If Not IsDBNull(_Rows.Rows(V)("Vige")) Then
                            sWr.WriteLine("<SPFogh>" & CStr(_Rows.Rows(V)("Vige")) & "</SPFogh>")
                        Else
                            sWr.WriteLine("<SPFogh>0</SPFogh>")
                        End If

                        ' Each iteration closes its own Page1Detail block, so every detail row
                        ' produces one complete block no matter which of its columns were null.
                        sWr.WriteLine("</Page1Detail>")
                    Next
                    sWr.WriteLine("</Form580>")
                    ' Closing the writer flushes its buffer and releases the file. Output still
                    ' buffered when an exception escapes before this line may never reach the
                    ' disk.
                    sWr.Close()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the Boolean check state into the ClsGlobal._Visible enumeration. Checked stores Show
    ''' and unchecked stores Hide in the shared _Form5802_Hoghogh field, which keeps the choice for
    ''' the whole process.
    ''' </summary>
    Private Sub CkbViewHoghoghForm580_CheckedChanged(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles CkbViewHoghoghForm580.CheckedChanged
        If CkbViewHoghoghForm580.Checked = True Then
            ClsGlobal._Form5802_Hoghogh = ClsGlobal._Visible.Show
        Else
            ClsGlobal._Form5802_Hoghogh = ClsGlobal._Visible.Hide
        End If
    End Sub
    ''' <summary>
    ''' Uses the same Show/Hide mapping as the handler above, but stores the result in
    ''' _Form580_ShowHeaderPrs_IN_Form2.
    ''' </summary>
    Private Sub CkbViewInfoForm580_CheckedChanged(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles CkbViewInfoForm580.CheckedChanged

        If CkbViewInfoForm580.Checked = True Then
            ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Show
        Else
            ClsGlobal._Form580_ShowHeaderPrs_IN_Form2 = ClsGlobal._Visible.Hide
        End If
    End Sub

    ''' <summary>
    ''' Unlike the two visibility handlers, this one copies the Boolean straight into
    ''' ClsGlobal._PrintOKForm580 with no enumeration mapping.
    ''' </summary>
    Private Sub CkbPrintOkForm580_CheckedChanged(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles CkbPrintOkForm580.CheckedChanged
        ClsGlobal._PrintOKForm580 = CkbPrintOkForm580.Checked
    End Sub

    ''' <summary>
    ''' Stores the check state as a Boolean in the shared ClsGlobal._BedehiKosor_Print_OK field.
    ''' </summary>
    Private Sub CkbPrintOkBedehi_CheckedChanged(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles CkbPrintOkBedehi.CheckedChanged
        ClsGlobal._BedehiKosor_Print_OK = CkbPrintOkBedehi.Checked
    End Sub

    ''' <summary>
    ''' Opens FrmReportOne in its _BedehiKosor_All mode. _Type_Select has to be set before
    ''' ShowDialog so the form can use it while it loads.
    ''' </summary>
    Private Sub BtnAmalKardeBedehiKosor_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnAmalKardeBedehiKosor.Click
        Dim _Frm As New FrmReportOne
        _Frm._Type_Select = FrmReportOne.Type_Select._BedehiKosor_All
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' _Initialize is called before the form is shown so it is ready when the dialog opens. Close
    ''' after ShowDialog returns dismisses the form once the modal session ends.
    ''' </summary>
    Private Sub BtnPishHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPishHokm.Click
        Dim _Frm As New FrmInsertHokmJanus
        _Frm._Initialize()
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
        _Frm.Close()

    End Sub
    ''' <summary>
    ''' Sets the form's state to _Pish before showing it, so FrmOkHokm opens in that state.
    ''' </summary>
    Private Sub BtnOKHokm_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnOKHokm.Click
        Dim _Frm As New FrmOkHokm
        _Frm._StateForm = FrmOkHokm._State._Pish
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()


    End Sub


    ''' <summary>
    ''' Opens the person-selection form in its FormPrintHesabVaghfe mode. The mode is set before
    ''' ShowDialog, so the form knows which printout the selection is for.
    ''' </summary>
    Private Sub BtnPrintHesab_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles BtnPrintHesab.Click
        Dim _Frm As New FrmSelectPrsJanus

        _Frm._SelectedType = ClsPrs._SelectedType.FormPrintHesabVaghfe
        _Frm.StartPosition = FormStartPosition.Manual
        _Frm.Location = New Point(0, 0)
        _Frm.ShowDialog()
    End Sub
End Class
