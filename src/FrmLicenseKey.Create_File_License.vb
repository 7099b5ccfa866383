' Builds an HTML file of encrypted license fields from the rows of grdinfo, with a check that each
' value can be recovered. One StreamWriter is opened first and stays open for the whole run. The
' opening table and tbody tags are written before the row loop and the closing tags after it.
' Inside the loop, each of seventeen fields goes through the same steps: read the cell text,
' encrypt it, decrypt the accepted ciphertext, then keep the recovered text for a row-wide
' comparison. All field values are locals declared once outside the loop, so a field whose call is
' not accepted keeps its value from an earlier row. A row's cells are written only after every
' field of that row has been processed and compared.
Imports System.Data.SqlServerCe
Imports Janus.Windows.GridEX
Imports System.IO
Imports System.Security.Cryptography
Imports Janus.Data

Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every row of grdinfo as one row of a hidden HTML table in the file at _Var_Path. Each
    ''' field is encrypted and then decrypted again using the same Id_TbMantaghe value. The row is
    ''' written only when every decrypted value equals its source text. _Var_Type_Descrypt and
    ''' _Var_Type_WebPage go to both the encrypt and the decrypt calls. _For_Web goes only to the
    ''' decrypt calls. _Var_Type_WebPage also chooses between styled and plain cells.
    ''' </summary>
    Public Sub _Create_File_License(ByVal _Var_Path As String, _
                                    ByVal _Var_Type_Descrypt As ClsGlobal._Type_Descrypt, _
                                    ByVal _For_Web As Boolean, _
                                    ByVal _Var_Type_WebPage As ClsGlobal._Type_WebPage)
        ' The writer is opened before the Try, so a bad path or a locked file throws straight to
        ' the caller and no file is written. StreamWriter(path) creates the file or overwrites an
        ' existing one, and writes UTF-8 by default.
        Dim _w As New StreamWriter(_Var_Path)
        ' Any exception inside this block ends the export at that point, and the empty Catch hides
        ' it from the caller. The Close below still runs, so the file keeps whatever was written
        ' so far, without the closing tbody and table tags.
        Try

            ' This becomes the id attribute of the table tag written below.
            Dim _Table_Name As String = "TbLicenseKey"
            ' This counts every grid row, not only the written ones, so the numbers in the file
            ' can have gaps. For example, if row 2 of three fails its check, the file holds rows
            ' numbered 1 and 3.
            Dim _NumberRow As Integer = 0

            ' All field variables are declared once, outside the row loop, so they keep their
            ' values from one row to the next. Each field has a set of five. _Decrypt is the plain
            ' cell text. _Encrypt is the ciphertext that goes into the file. _Check is that
            ' ciphertext decrypted again. The two _Var_ variables are scratch values for the call
            ' in progress.
            Dim _Reference_Region_Decrypt As String = String.Empty
            ' Only this value goes into the file, as cell 2 of the 18 cells in a written row. The
            ' plain and check values are never written. It is never Nothing, because it starts as
            ' String.Empty and is replaced only by a return that passed the IsNothing test. The &
            ' concatenation that writes the cell therefore always has a string.
            Dim _Reference_Region_Encrypt As String = String.Empty
            ' Holds the region text recovered from the ciphertext. The row test compares it with
            ' _Reference_Region_Decrypt, and a difference in this one field keeps the whole row
            ' out of the file.
            Dim _Reference_Region_Check As String = String.Empty
            ' The _Var_ValueDecrypt_ variable of each field is passed as the third argument of
            ' every encrypt and decrypt call. After the call, any non-empty value in it means the
            ' result is not accepted.
            Dim _Var_ValueDecrypt_Reference_Region_Decrypt As String = String.Empty
            ' Despite the Encrypt in its name, this variable first receives the return of the
            ' encrypt call and then, after being cleared, the return of the decrypt call. Its
            ' value is only copied into _Reference_Region_Encrypt or _Reference_Region_Check and
            ' is never written out directly.
            Dim _Var_ValueEncrypt_Reference_Region_Encrypt As String = String.Empty

            ' Plain computer-name text from the Reference_NameComputer_TbEncryptDecrypt cell. It
            ' is both the input to the encrypt call and the text the round trip must reproduce.
            Dim _Reference_NameComputer_Decrypt As String = String.Empty
            ' Computer-name ciphertext, written as cell 3 of a row. Between rows it keeps the last
            ' accepted value.
            Dim _Reference_NameComputer_Encrypt As String = String.Empty
            ' Recovered computer name. The row test needs it to equal the plain text under the
            ' file's string comparison.
            Dim _Reference_NameComputer_Check As String = String.Empty
            ' Error slot for the computer-name calls. The encrypt call and the decrypt call of the
            ' same row both use it, and it is cleared before each of them.
            Dim _Var_ValueDecrypt_Reference_NameComputer_Decrypt As String = String.Empty
            ' Raw return of the computer-name calls. It is copied onward only when the call is
            ' accepted.
            Dim _Var_ValueEncrypt_Reference_NameComputer_Encrypt As String = String.Empty

            ' Plain IP text from the Reference_IP_TbEncryptDecrypt cell. An IP stored with extra
            ' spaces is encrypted with those spaces, because nothing trims the text.
            Dim _Reference_IP_Decrypt As String = String.Empty
            ' IP ciphertext, written as cell 4 of a row.
            Dim _Reference_IP_Encrypt As String = String.Empty
            ' Recovered IP text, compared with the plain IP text in the row test.
            Dim _Reference_IP_Check As String = String.Empty
            ' Error slot for the two IP calls. Like every other field's slot, it belongs to this
            ' field alone.
            Dim _Var_ValueDecrypt_Reference_IP_Decrypt As String = String.Empty
            ' Raw return of the IP calls. It holds the decrypt result after the second call of a
            ' row.
            Dim _Var_ValueEncrypt_Reference_IP_Encrypt As String = String.Empty

            ' Plain end-date text from Reference_EndDateLicense_TbEncryptDecrypt. The row test
            ' compares text, so the round trip must give back the exact string, format included,
            ' for the row to pass.
            Dim _Reference_EndDateLicense_Decrypt As String = String.Empty
            ' End-date ciphertext, written as cell 5.
            Dim _Reference_EndDateLicense_Encrypt As String = String.Empty
            ' Recovered end-date text for the row test.
            Dim _Reference_EndDateLicense_Check As String = String.Empty
            ' Error slot for the end-date calls.
            Dim _Var_ValueDecrypt_Reference_EndDateLicense_Decrypt As String = String.Empty
            ' Raw return of the end-date calls.
            Dim _Var_ValueEncrypt_Reference_EndDateLicense_Encrypt As String = String.Empty

            ' Plain version text from Reference_VersionSoftware_TbEncryptDecrypt. It goes into
            ' cell 6, and the caption field that goes with it goes into cell 12.
            Dim _Reference_VersionSoftware_Decrypt As String = String.Empty
            ' Version ciphertext, written as cell 6.
            Dim _Reference_VersionSoftware_Encrypt As String = String.Empty
            ' Recovered version text for the row test.
            Dim _Reference_VersionSoftware_Check As String = String.Empty
            ' Error slot for the version calls.
            Dim _Var_ValueDecrypt_Reference_VersionSoftware_Decrypt As String = String.Empty
            ' Raw return of the version calls.
            Dim _Var_ValueEncrypt_Reference_VersionSoftware_Encrypt As String = String.Empty

            ' Plain text of the first report download address, from
            ' Reference_AddressDownloadReportOne_TbEncryptDecrypt. The four address fields are
            ' independent, and none of them is derived from another.
            Dim _Reference_AddressDownloadReportOne_Decrypt As String = String.Empty
            ' First report address ciphertext, written as cell 7.
            Dim _Reference_AddressDownloadReportOne_Encrypt As String = String.Empty
            ' Recovered first report address. In the row test it is compared after the relation
            ' field, although it is processed much earlier in the loop.
            Dim _Reference_AddressDownloadReportOne_Check As String = String.Empty
            ' Error slot for the first report address calls.
            Dim _Var_ValueDecrypt_Reference_AddressDownloadReportOne_Decrypt As String = String.Empty
            ' Raw return of the first report address calls.
            Dim _Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt As String = String.Empty

            ' Plain text of the first software download address, from
            ' Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt.
            Dim _Reference_AddressDownloadSoftwareOne_Decrypt As String = String.Empty
            ' First software address ciphertext, written as cell 8.
            Dim _Reference_AddressDownloadSoftwareOne_Encrypt As String = String.Empty
            ' Recovered first software address for the row test.
            Dim _Reference_AddressDownloadSoftwareOne_Check As String = String.Empty
            ' Error slot for the first software address calls.
            Dim _Var_ValueDecrypt_Reference_AddressDownloadSoftwareOne_Decrypt As String = String.Empty
            ' Raw return of the first software address calls.
            Dim _Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt As String = String.Empty

            ' Plain text of the second report download address, from
            ' Reference_AddressDownloadReportTwo_TbEncryptDecrypt.
            Dim _Reference_AddressDownloadReportTwo_Decrypt As String = String.Empty
            ' Second report address ciphertext, written as cell 9.
            Dim _Reference_AddressDownloadReportTwo_Encrypt As String = String.Empty
            ' Recovered second report address for the row test.
            Dim _Reference_AddressDownloadReportTwo_Check As String = String.Empty
            ' Error slot for the second report address calls.
            Dim _Var_ValueDecrypt_Reference_AddressDownloadReportTwo_Decrypt As String = String.Empty
            ' Raw return of the second report address calls.
            Dim _Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt As String = String.Empty

            ' Plain text of the second software download address, from
            ' Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt.
            Dim _Reference_AddressDownloadSoftwareTwo_Decrypt As String = String.Empty
            ' Second software address ciphertext, written as cell 10.
            Dim _Reference_AddressDownloadSoftwareTwo_Encrypt As String = String.Empty
            ' Recovered second software address for the row test.
            Dim _Reference_AddressDownloadSoftwareTwo_Check As String = String.Empty
            ' Error slot for the second software address calls.
            Dim _Var_ValueDecrypt_Reference_AddressDownloadSoftwareTwo_Decrypt As String = String.Empty
            ' Raw return of the second software address calls.
            Dim _Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt As String = String.Empty

            ' Plain text of the direct-download field, from
            ' Reference_DirectFromAddressDownload_TbEncryptDecrypt. Whatever the cell holds, it is
            ' treated as text here.
            Dim _Reference_DirectFromAddressDownload_Decrypt As String = String.Empty
            ' Direct-download ciphertext, written as cell 11.
            Dim _Reference_DirectFromAddressDownload_Encrypt As String = String.Empty
            ' Recovered direct-download text for the row test.
            Dim _Reference_DirectFromAddressDownload_Check As String = String.Empty
            ' Error slot for the direct-download calls.
            Dim _Var_ValueDecrypt_Reference_DirectFromAddressDownload_Decrypt As String = String.Empty
            ' Raw return of the direct-download calls.
            Dim _Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt As String = String.Empty

            ' Plain caption text from Reference_CaptionVersionSoftware_TbEncryptDecrypt. It is the
            ' last term of the row test.
            Dim _Reference_CaptionVersionSoftware_Decrypt As String = String.Empty
            ' Caption ciphertext, written as cell 12.
            Dim _Reference_CaptionVersionSoftware_Encrypt As String = String.Empty
            ' Recovered caption text for the row test.
            Dim _Reference_CaptionVersionSoftware_Check As String = String.Empty
            ' Error slot for the caption calls.
            Dim _Var_ValueDecrypt_Reference_CaptionVersionSoftware_Decrypt As String = String.Empty
            ' Raw return of the caption calls.
            Dim _Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt As String = String.Empty

            ' Plain max-value text from Reference_MaxValue_TbEncryptDecrypt. The comparison is
            ' between strings, so "10" and "10.0" count as different values.
            Dim _Reference_MaxValue_Decrypt As String = String.Empty
            ' Max-value ciphertext, written as cell 13.
            Dim _Reference_MaxValue_Encrypt As String = String.Empty
            ' Recovered max-value text for the row test.
            Dim _Reference_MaxValue_Check As String = String.Empty
            ' Error slot for the max-value calls.
            Dim _Var_ValueDecrypt_Reference_MaxValue_Decrypt As String = String.Empty
            ' Raw return of the max-value calls.
            Dim _Var_ValueEncrypt_Reference_MaxValue_Encrypt As String = String.Empty

            ' Plain database-type text from Reference_TypeDataBase_TbEncryptDecrypt.
            Dim _Reference_TypeDataBase_Decrypt As String = String.Empty
            ' Database-type ciphertext, written as cell 14.
            Dim _Reference_TypeDataBase_Encrypt As String = String.Empty
            ' Recovered database-type text for the row test.
            Dim _Reference_TypeDataBase_Check As String = String.Empty
            ' Error slot for the database-type calls.
            Dim _Var_ValueDecrypt_Reference_TypeDataBase_Decrypt As String = String.Empty
            ' Raw return of the database-type calls.
            Dim _Var_ValueEncrypt_Reference_TypeDataBase_Encrypt As String = String.Empty

            ' Plain IS_Main text from Reference_IS_Main_TbEncryptDecrypt.
            Dim _Reference_IS_Main_Decrypt As String = String.Empty
            ' IS_Main ciphertext, written as cell 15.
            Dim _Reference_IS_Main_Encrypt As String = String.Empty
            ' Recovered IS_Main text for the row test.
            Dim _Reference_IS_Main_Check As String = String.Empty
            ' Error slot for the IS_Main calls.
            Dim _Var_ValueDecrypt_Reference_IS_Main_Decrypt As String = String.Empty
            ' Raw return of the IS_Main calls.
            Dim _Var_ValueEncrypt_Reference_IS_Main_Encrypt As String = String.Empty

            ' Plain Date_Max text from Reference_Date_Max_TbEncryptDecrypt.
            Dim _Reference_Date_Max_Decrypt As String = String.Empty
            ' Date_Max ciphertext, written as cell 16.
            Dim _Reference_Date_Max_Encrypt As String = String.Empty
            ' Recovered Date_Max text for the row test.
            Dim _Reference_Date_Max_Check As String = String.Empty
            ' Error slot for the Date_Max calls.
            Dim _Var_ValueDecrypt_Reference_Date_Max_Decrypt As String = String.Empty
            ' Raw return of the Date_Max calls.
            Dim _Var_ValueEncrypt_Reference_Date_Max_Encrypt As String = String.Empty

            ' Plain Date_Max_For_Edition text from
            ' Reference_Date_Max_For_Edition_TbEncryptDecrypt. It is a separate field from
            ' Date_Max and has its own ciphertext.
            Dim _Reference_Date_Max_For_Edition_Decrypt As String = String.Empty
            ' Date_Max_For_Edition ciphertext, written as cell 17.
            Dim _Reference_Date_Max_For_Edition_Encrypt As String = String.Empty
            ' Recovered Date_Max_For_Edition text for the row test.
            Dim _Reference_Date_Max_For_Edition_Check As String = String.Empty
            ' Error slot for the Date_Max_For_Edition calls.
            Dim _Var_ValueDecrypt_Reference_Date_Max_For_Edition_Decrypt As String = String.Empty
            ' Raw return of the Date_Max_For_Edition calls.
            Dim _Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt As String = String.Empty

            ' Plain relation text from Reference_Relation_TbEncryptDecrypt. This is the last set
            ' of five. A new field needs its own set here, a block in the loop, a term in the row
            ' test and a cell in both write branches. If any of these is missing, the field is
            ' either never checked or never written.
            Dim _Reference_Relation_Decrypt As String = String.Empty
            ' Relation ciphertext, written as cell 18, the last cell of a row.
            Dim _Reference_Relation_Encrypt As String = String.Empty
            ' Recovered relation text for the row test.
            Dim _Reference_Relation_Check As String = String.Empty
            ' Error slot for the relation calls.
            Dim _Var_ValueDecrypt_Reference_Relation_Decrypt As String = String.Empty
            ' Raw return of the relation calls.
            Dim _Var_ValueEncrypt_Reference_Relation_Encrypt As String = String.Empty


            'Table Name
            Dim _Str_Create_Table As String = ("<table Id=" & Chr(34).ToString & _
                                                            _Table_Name & _
                                                            Chr(34).ToString & _
                                               " cellspacing=" & Chr(34).ToString & "1" & Chr(34).ToString & _
                                               " cellpadding=" & Chr(34).ToString & "1" & Chr(34).ToString & _
                                               " style=" & Chr(34).ToString & "border-collapse: collapse; width: 100%; border: 1px solid rgb(0, 0, 0);" & Chr(34).ToString & _
                                               " hidden=" & Chr(34).ToString & "true" & Chr(34).ToString & ">")
            ' The HTML hidden attribute keeps the table out of the rendered page, while the markup
            ' and cell text stay in the file.
            _w.Write(_Str_Create_Table)
            ' Write, not WriteLine, is used here, so the table tag, the tbody tag and the first
            ' row's tr tag all end up on the first line of the file. If no row passes, the closing
            ' tags follow on that same line and the whole file is one line.
            _w.Write("<tbody>")

            'Create Record
            For Each _Row As Janus.Windows.GridEX.GridEXRow In grdinfo.GetRows
                ' The count goes up before the process-type test and the round-trip test, so a row
                ' that is not written still uses up a number.
                _NumberRow += 1
                ' Fields are recomputed only for these two process types. For any other type this
                ' block is skipped, and the comparison below sees the values left by earlier rows.
                ' Before any row has been processed every variable is empty, so the comparison
                ' passes and a row of empty cells is written. Or evaluates both operands; that has
                ' no side effect here.
                If (_Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site) Or (_Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License) Then
                    ' A DBNull cell becomes an empty string. IIf always evaluates both branches
                    ' and returns Object. If the cell value were Nothing rather than DBNull, IIf
                    ' would return Nothing, ToString would throw, and the Catch would end the
                    ' whole export.
                    _Reference_Region_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_Region_TbEncryptDecrypt").Value), "", _
                                                    _Row.Cells("Reference_Region_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_Region_Decrypt = String.Empty
                    ' Both scratch values are cleared before each call, because the acceptance
                    ' test after the call treats a non-empty _Var_ValueDecrypt_ as failure. A
                    ' value left over from the previous call must not decide this one.
                    _Var_ValueEncrypt_Reference_Region_Encrypt = String.Empty
                    ' The region id from this same row is passed to both encrypt and decrypt, so
                    ' the round trip uses matching inputs. The fourth argument is always True for
                    ' encryption, whatever _For_Web is.
                    _Var_ValueEncrypt_Reference_Region_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_Region_Decrypt, _
                                                                                _Row.Cells("Id_TbMantaghe").Value, _
                                                                                _Var_ValueDecrypt_Reference_Region_Decrypt, _
                                                                                True, _
                                                                                _Var_Type_Descrypt, _
                                                                                _Var_Type_WebPage)
                    ' The result is accepted only when the scratch value is still empty and the
                    ' return is not Nothing. If it is not accepted, _Reference_Region_Encrypt
                    ' keeps its earlier value: the previous row's ciphertext, or empty on the
                    ' first row.
                    If _Var_ValueDecrypt_Reference_Region_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Region_Encrypt) = False Then _Reference_Region_Encrypt = _Var_ValueEncrypt_Reference_Region_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_Region_Decrypt = String.Empty
                    ' Clearing again keeps the encrypt call's scratch result out of the decrypt
                    ' call's acceptance test.
                    _Var_ValueEncrypt_Reference_Region_Encrypt = String.Empty
                    ' The input is the accepted ciphertext held in _Reference_Region_Encrypt, not
                    ' the raw return of the encrypt call. The fourth argument is _For_Web here
                    ' instead of True.
                    _Var_ValueEncrypt_Reference_Region_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_Region_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_Region_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' _Reference_Region_Check is only assigned on acceptance. A rejected decrypt
                    ' leaves the previous row's check value in place for the comparison below.
                    If _Var_ValueDecrypt_Reference_Region_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Region_Encrypt) = False Then _Reference_Region_Check = _Var_ValueEncrypt_Reference_Region_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_NameComputer_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_NameComputer_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_NameComputer_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_NameComputer_Decrypt = String.Empty
                    ' This repeats the region pattern for the computer name. Each field has its
                    ' own scratch pair, so a rejection on one field never changes the acceptance
                    ' test of another.
                    _Var_ValueEncrypt_Reference_NameComputer_Encrypt = String.Empty
                    ' Every encrypt call gets the raw Id_TbMantaghe cell value as an Object. It is
                    ' not converted to text and not checked for DBNull, unlike the field cells, so
                    ' what a DBNull id leads to is decided inside _Set_ValueEncrypt.
                    _Var_ValueEncrypt_Reference_NameComputer_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_NameComputer_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_NameComputer_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' A rejected encrypt leaves _Reference_NameComputer_Encrypt unchanged. The
                    ' decrypt below then works on that older ciphertext.
                    If _Var_ValueDecrypt_Reference_NameComputer_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_NameComputer_Encrypt) = False Then _Reference_NameComputer_Encrypt = _Var_ValueEncrypt_Reference_NameComputer_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_NameComputer_Decrypt = String.Empty
                    ' Without this clear, the encrypt result would still be in the variable when
                    ' the decrypt starts. If the decrypt then returned Nothing, the test would see
                    ' Nothing rather than the old ciphertext.
                    _Var_ValueEncrypt_Reference_NameComputer_Encrypt = String.Empty
                    ' The decrypt works on the stored ciphertext, not on the raw encrypt return.
                    ' So when the encrypt was rejected, this call round-trips the computer-name
                    ' ciphertext kept from an earlier row.
                    _Var_ValueEncrypt_Reference_NameComputer_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_NameComputer_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_NameComputer_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Trace: in row 1 the name "A" is accepted, so Encrypt is E1 and Check is "A".
                    ' In row 2 the name is "B" and the encrypt is rejected, so Encrypt stays E1.
                    ' If the decrypt of E1 is accepted and gives "A", Check is "A", which is not
                    ' "B", and row 2 is left out. If row 2's name were also "A", the row would
                    ' pass and be written with E1.
                    If _Var_ValueDecrypt_Reference_NameComputer_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_NameComputer_Encrypt) = False Then _Reference_NameComputer_Check = _Var_ValueEncrypt_Reference_NameComputer_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_IP_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_IP_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_IP_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_IP_Decrypt = String.Empty
                    ' The IP field follows the same clear, encrypt, accept, clear, decrypt, accept
                    ' order. Moving either clear after its call would let a stale scratch value
                    ' decide acceptance.
                    _Var_ValueEncrypt_Reference_IP_Encrypt = String.Empty
                    ' _For_Web has no part in the encrypt step, because the fourth argument here
                    ' is always True. Two exports that differ only in _For_Web therefore pass
                    ' identical arguments to this call, and only the decrypt call receives a
                    ' different value.
                    _Var_ValueEncrypt_Reference_IP_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_IP_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_IP_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' In VB, a Nothing string equals String.Empty under =. So if the error slot
                    ' comes back as Nothing, it counts as no error and the return is accepted.
                    If _Var_ValueDecrypt_Reference_IP_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_IP_Encrypt) = False Then _Reference_IP_Encrypt = _Var_ValueEncrypt_Reference_IP_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_IP_Decrypt = String.Empty
                    ' Clearing the raw return here also means that a decrypt which throws leaves
                    ' no stale value in it. The exception ends the export in any case.
                    _Var_ValueEncrypt_Reference_IP_Encrypt = String.Empty
                    ' The IP ciphertext decrypted here is the one that cell 4 will hold. The round
                    ' trip therefore checks the exact text that goes into the file.
                    _Var_ValueEncrypt_Reference_IP_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_IP_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_IP_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' The check value is compared with _Reference_IP_Decrypt, the plain cell text
                    ' read at the top of this block.
                    If _Var_ValueDecrypt_Reference_IP_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_IP_Encrypt) = False Then _Reference_IP_Check = _Var_ValueEncrypt_Reference_IP_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_EndDateLicense_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_EndDateLicense_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_EndDateLicense_Decrypt = String.Empty
                    ' If this cell holds a DateTime rather than text, ToString formats it with the
                    ' current culture. The text that is encrypted then depends on the machine's
                    ' regional settings.
                    _Var_ValueEncrypt_Reference_EndDateLicense_Encrypt = String.Empty
                    ' The end-date text goes to the encrypt call exactly as ToString produced it.
                    ' Any date formatting has already happened when the cell was read.
                    _Var_ValueEncrypt_Reference_EndDateLicense_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_EndDateLicense_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_EndDateLicense_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' This is the same acceptance test as the other fields, split with a line
                    ' continuation.
                    If _Var_ValueDecrypt_Reference_EndDateLicense_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_EndDateLicense_Encrypt) = False _
                        Then _Reference_EndDateLicense_Encrypt = _Var_ValueEncrypt_Reference_EndDateLicense_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_EndDateLicense_Decrypt = String.Empty
                    ' The encrypt's return is no longer needed at this point, because it has
                    ' already been copied into _Reference_EndDateLicense_Encrypt when accepted.
                    _Var_ValueEncrypt_Reference_EndDateLicense_Encrypt = String.Empty
                    ' The fourth argument of the decrypt is _For_Web, so the same file path and
                    ' grid can give different check results depending on that flag.
                    _Var_ValueEncrypt_Reference_EndDateLicense_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_EndDateLicense_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_EndDateLicense_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' An empty string returned with an empty error slot is accepted. For an empty
                    ' end-date cell the check is then "" = "" and passes.
                    If _Var_ValueDecrypt_Reference_EndDateLicense_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_EndDateLicense_Encrypt) = False Then _Reference_EndDateLicense_Check = _Var_ValueEncrypt_Reference_EndDateLicense_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_VersionSoftware_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_VersionSoftware_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_VersionSoftware_Decrypt = String.Empty
                    ' The version field is encrypted as text. Any non-string cell value reaches
                    ' the encrypt call only in its ToString form.
                    _Var_ValueEncrypt_Reference_VersionSoftware_Encrypt = String.Empty
                    ' If the version cell is DBNull, an empty string is encrypted here. That is a
                    ' different input from a cell holding a space.
                    _Var_ValueEncrypt_Reference_VersionSoftware_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_VersionSoftware_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_VersionSoftware_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' The acceptance test uses And, not AndAlso, so IsNothing is evaluated even
                    ' when the error slot is already non-empty. Neither side has an effect beyond
                    ' its result.
                    If _Var_ValueDecrypt_Reference_VersionSoftware_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_VersionSoftware_Encrypt) = False _
                        Then _Reference_VersionSoftware_Encrypt = _Var_ValueEncrypt_Reference_VersionSoftware_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_VersionSoftware_Decrypt = String.Empty
                    ' This clears the version scratch return so that only the decrypt result is
                    ' tested below.
                    _Var_ValueEncrypt_Reference_VersionSoftware_Encrypt = String.Empty
                    ' The version ciphertext from this row, or the one kept from an earlier row,
                    ' is the input here.
                    _Var_ValueEncrypt_Reference_VersionSoftware_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_VersionSoftware_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_VersionSoftware_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' A rejected version decrypt leaves the earlier check text in place. On the
                    ' first row that text is String.Empty, so an empty version cell would still
                    ' pass.
                    If _Var_ValueDecrypt_Reference_VersionSoftware_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_VersionSoftware_Encrypt) = False Then _Reference_VersionSoftware_Check = _Var_ValueEncrypt_Reference_VersionSoftware_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_AddressDownloadReportOne_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_AddressDownloadReportOne_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadReportOne_Decrypt = String.Empty
                    ' This is the first of the four download-address fields. Each one is handled
                    ' separately and compared separately below.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt = String.Empty
                    ' The first report address is encrypted with the same region id as every other
                    ' field of the row. A grid row whose region id changes between rows changes
                    ' the key input for all seventeen fields at once.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_AddressDownloadReportOne_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadReportOne_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' An accepted empty ciphertext is stored like any other. The file would then
                    ' show an empty cell 7 for a row that passed.
                    If _Var_ValueDecrypt_Reference_AddressDownloadReportOne_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt) = False Then _Reference_AddressDownloadReportOne_Encrypt = _Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadReportOne_Decrypt = String.Empty
                    ' Clears the report address scratch return before the second call.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt = String.Empty
                    ' The fourth argument is _For_Web. The other arguments repeat those of the
                    ' encrypt call, apart from the text.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_AddressDownloadReportOne_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadReportOne_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' After this line, the first report address's check value is ready for the row
                    ' test, which runs only after all seventeen blocks have finished.
                    If _Var_ValueDecrypt_Reference_AddressDownloadReportOne_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt) = False Then _Reference_AddressDownloadReportOne_Check = _Var_ValueEncrypt_Reference_AddressDownloadReportOne_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_AddressDownloadSoftwareOne_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadSoftwareOne_Decrypt = String.Empty
                    ' Clears the scratch return before the first software address is encrypted.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt = String.Empty
                    ' The first software address goes into the encrypt call with True as the
                    ' fourth argument, like every other encrypt call in this loop.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_AddressDownloadSoftwareOne_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadSoftwareOne_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' The software address ciphertext changes only here, on acceptance.
                    If _Var_ValueDecrypt_Reference_AddressDownloadSoftwareOne_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt) = False Then _Reference_AddressDownloadSoftwareOne_Encrypt = _Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadSoftwareOne_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt = String.Empty
                    ' Decrypts the stored first software address ciphertext.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_AddressDownloadSoftwareOne_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadSoftwareOne_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' After this line, the software-one address has both an _Encrypt and a _Check
                    ' value for the row test.
                    If _Var_ValueDecrypt_Reference_AddressDownloadSoftwareOne_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt) = False Then _Reference_AddressDownloadSoftwareOne_Check = _Var_ValueEncrypt_Reference_AddressDownloadSoftwareOne_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_AddressDownloadReportTwo_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_AddressDownloadReportTwo_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadReportTwo_Decrypt = String.Empty
                    ' Clears the scratch return before the second report address is encrypted.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt = String.Empty
                    ' The second report address is encrypted independently of the first. Equal
                    ' plain texts in both cells are encrypted separately, each with this row's
                    ' region id.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_AddressDownloadReportTwo_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadReportTwo_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the second report address ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_AddressDownloadReportTwo_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt) = False Then _Reference_AddressDownloadReportTwo_Encrypt = _Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadReportTwo_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt = String.Empty
                    ' Decrypts the stored second report address ciphertext with this row's region
                    ' id.
                    _Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_AddressDownloadReportTwo_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadReportTwo_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered second report address only on acceptance.
                    If _Var_ValueDecrypt_Reference_AddressDownloadReportTwo_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt) = False Then _Reference_AddressDownloadReportTwo_Check = _Var_ValueEncrypt_Reference_AddressDownloadReportTwo_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_AddressDownloadSoftwareTwo_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadSoftwareTwo_Decrypt = String.Empty
                    ' Same pattern. The decrypt below takes
                    ' _Reference_AddressDownloadSoftwareTwo_Encrypt as its input.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt = String.Empty
                    ' Encrypts the second software address, cell 10 in the file.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_AddressDownloadSoftwareTwo_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadSoftwareTwo_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' A rejection here leaves cell 10 holding the ciphertext from the last
                    ' accepted row.
                    If _Var_ValueDecrypt_Reference_AddressDownloadSoftwareTwo_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt) = False Then _Reference_AddressDownloadSoftwareTwo_Encrypt = _Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_AddressDownloadSoftwareTwo_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt = String.Empty
                    ' The decrypt of the second software address uses _For_Web in the fourth
                    ' position.
                    _Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_AddressDownloadSoftwareTwo_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_AddressDownloadSoftwareTwo_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered second software address only on acceptance.
                    If _Var_ValueDecrypt_Reference_AddressDownloadSoftwareTwo_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt) = False Then _Reference_AddressDownloadSoftwareTwo_Check = _Var_ValueEncrypt_Reference_AddressDownloadSoftwareTwo_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_DirectFromAddressDownload_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_DirectFromAddressDownload_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_DirectFromAddressDownload_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_DirectFromAddressDownload_Decrypt = String.Empty
                    ' Same pattern for the direct-download field.
                    _Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt = String.Empty
                    ' Encrypts the direct-download text, cell 11 in the file.
                    _Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_DirectFromAddressDownload_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_DirectFromAddressDownload_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the direct-download ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_DirectFromAddressDownload_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt) = False Then _Reference_DirectFromAddressDownload_Encrypt = _Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_DirectFromAddressDownload_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt = String.Empty
                    ' Decrypts the stored direct-download ciphertext.
                    _Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_DirectFromAddressDownload_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_DirectFromAddressDownload_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered direct-download text only on acceptance.
                    If _Var_ValueDecrypt_Reference_DirectFromAddressDownload_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt) = False Then _Reference_DirectFromAddressDownload_Check = _Var_ValueEncrypt_Reference_DirectFromAddressDownload_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_CaptionVersionSoftware_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_CaptionVersionSoftware_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_CaptionVersionSoftware_Decrypt = String.Empty
                    ' Same pattern for the caption of the software version.
                    _Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt = String.Empty
                    ' Encrypts the caption text, cell 12 in the file.
                    _Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_CaptionVersionSoftware_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_CaptionVersionSoftware_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the caption ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_CaptionVersionSoftware_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt) = False Then _Reference_CaptionVersionSoftware_Encrypt = _Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_CaptionVersionSoftware_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt = String.Empty
                    ' Decrypts the stored caption ciphertext.
                    _Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_CaptionVersionSoftware_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_CaptionVersionSoftware_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' The caption's recovered text is the last term checked in the row test.
                    If _Var_ValueDecrypt_Reference_CaptionVersionSoftware_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt) = False Then _Reference_CaptionVersionSoftware_Check = _Var_ValueEncrypt_Reference_CaptionVersionSoftware_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_MaxValue_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_MaxValue_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_MaxValue_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_MaxValue_Decrypt = String.Empty
                    ' If this cell holds a numeric type, ToString uses the current culture's
                    ' decimal separator. For example, 1.5 may become "1,5" before it is encrypted.
                    _Var_ValueEncrypt_Reference_MaxValue_Encrypt = String.Empty
                    ' Encrypts the max-value text in whatever form ToString gave it, cell 13 in
                    ' the file.
                    _Var_ValueEncrypt_Reference_MaxValue_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_MaxValue_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_MaxValue_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the max-value ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_MaxValue_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_MaxValue_Encrypt) = False Then _Reference_MaxValue_Encrypt = _Var_ValueEncrypt_Reference_MaxValue_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_MaxValue_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_MaxValue_Encrypt = String.Empty
                    ' Decrypts the stored max-value ciphertext. The result must equal the
                    ' culture-formatted text exactly.
                    _Var_ValueEncrypt_Reference_MaxValue_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_MaxValue_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_MaxValue_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered max-value text only on acceptance.
                    If _Var_ValueDecrypt_Reference_MaxValue_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_MaxValue_Encrypt) = False Then _Reference_MaxValue_Check = _Var_ValueEncrypt_Reference_MaxValue_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_TypeDataBase_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_TypeDataBase_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_TypeDataBase_Decrypt = String.Empty
                    ' Same pattern for the database type field.
                    _Var_ValueEncrypt_Reference_TypeDataBase_Encrypt = String.Empty
                    ' Encrypts the database-type text, cell 14 in the file.
                    _Var_ValueEncrypt_Reference_TypeDataBase_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_TypeDataBase_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_TypeDataBase_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the database-type ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_TypeDataBase_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_TypeDataBase_Encrypt) = False Then _Reference_TypeDataBase_Encrypt = _Var_ValueEncrypt_Reference_TypeDataBase_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_TypeDataBase_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_TypeDataBase_Encrypt = String.Empty
                    ' Decrypts the stored database-type ciphertext.
                    _Var_ValueEncrypt_Reference_TypeDataBase_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_TypeDataBase_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_TypeDataBase_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered database-type text only on acceptance.
                    If _Var_ValueDecrypt_Reference_TypeDataBase_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_TypeDataBase_Encrypt) = False Then _Reference_TypeDataBase_Check = _Var_ValueEncrypt_Reference_TypeDataBase_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_IS_Main_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_IS_Main_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_IS_Main_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_IS_Main_Decrypt = String.Empty
                    ' A Boolean cell would reach the encrypt call as "True" or "False", because
                    ' ToString is applied after IIf.
                    _Var_ValueEncrypt_Reference_IS_Main_Encrypt = String.Empty
                    ' Encrypts the IS_Main text, cell 15 in the file.
                    _Var_ValueEncrypt_Reference_IS_Main_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_IS_Main_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_IS_Main_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the IS_Main ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_IS_Main_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_IS_Main_Encrypt) = False Then _Reference_IS_Main_Encrypt = _Var_ValueEncrypt_Reference_IS_Main_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_IS_Main_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_IS_Main_Encrypt = String.Empty
                    ' Decrypts the stored IS_Main ciphertext. For a Boolean cell, the expected
                    ' result is "True" or "False" with that capitalisation.
                    _Var_ValueEncrypt_Reference_IS_Main_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_IS_Main_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_IS_Main_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered IS_Main text only on acceptance.
                    If _Var_ValueDecrypt_Reference_IS_Main_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_IS_Main_Encrypt) = False Then _Reference_IS_Main_Check = _Var_ValueEncrypt_Reference_IS_Main_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_Date_Max_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_Date_Max_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_Date_Max_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_Date_Max_Decrypt = String.Empty
                    ' If this cell holds a DateTime, the culture note on the end-date field
                    ' applies here too.
                    _Var_ValueEncrypt_Reference_Date_Max_Encrypt = String.Empty
                    ' Encrypts the Date_Max text, cell 16 in the file.
                    _Var_ValueEncrypt_Reference_Date_Max_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_Date_Max_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_Date_Max_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the Date_Max ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_Date_Max_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Date_Max_Encrypt) = False Then _Reference_Date_Max_Encrypt = _Var_ValueEncrypt_Reference_Date_Max_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_Date_Max_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_Date_Max_Encrypt = String.Empty
                    ' Decrypts the stored Date_Max ciphertext.
                    _Var_ValueEncrypt_Reference_Date_Max_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_Date_Max_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_Date_Max_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered Date_Max text only on acceptance.
                    If _Var_ValueDecrypt_Reference_Date_Max_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Date_Max_Encrypt) = False Then _Reference_Date_Max_Check = _Var_ValueEncrypt_Reference_Date_Max_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_Date_Max_For_Edition_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_Date_Max_For_Edition_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_Date_Max_For_Edition_Decrypt = String.Empty
                    ' Same pattern, and the same culture note applies if this cell holds a
                    ' DateTime.
                    _Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt = String.Empty
                    ' Encrypts the Date_Max_For_Edition text, cell 17 in the file.
                    _Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_Date_Max_For_Edition_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_Date_Max_For_Edition_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the Date_Max_For_Edition ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_Date_Max_For_Edition_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt) = False Then _Reference_Date_Max_For_Edition_Encrypt = _Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_Date_Max_For_Edition_Decrypt = String.Empty
                    ' Clears the scratch return before the decrypt.
                    _Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt = String.Empty
                    ' Decrypts the stored Date_Max_For_Edition ciphertext.
                    _Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_Date_Max_For_Edition_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_Date_Max_For_Edition_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the recovered Date_Max_For_Edition text only on acceptance.
                    If _Var_ValueDecrypt_Reference_Date_Max_For_Edition_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt) = False Then _Reference_Date_Max_For_Edition_Check = _Var_ValueEncrypt_Reference_Date_Max_For_Edition_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                    _Reference_Relation_Decrypt = IIf(IsDBNull(_Row.Cells("Reference_Relation_TbEncryptDecrypt").Value), "", _
                                                   _Row.Cells("Reference_Relation_TbEncryptDecrypt").Value).ToString
                    'Encrypt
                    _Var_ValueDecrypt_Reference_Relation_Decrypt = String.Empty
                    ' The relation field is the last of the seventeen encrypted fields.
                    _Var_ValueEncrypt_Reference_Relation_Encrypt = String.Empty
                    ' Encrypts the relation text, cell 18 in the file. After this block, each
                    ' field has made exactly two calls for this row, 34 calls in all.
                    _Var_ValueEncrypt_Reference_Relation_Encrypt = ClsDataBase._Set_ValueEncrypt(_Reference_Relation_Decrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_Relation_Decrypt, _
                                                                            True, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' Stores the relation ciphertext only on acceptance.
                    If _Var_ValueDecrypt_Reference_Relation_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Relation_Encrypt) = False Then _Reference_Relation_Encrypt = _Var_ValueEncrypt_Reference_Relation_Encrypt
                    'Decrypt
                    _Var_ValueDecrypt_Reference_Relation_Decrypt = String.Empty
                    ' Clears the scratch return before the last decrypt of the row.
                    _Var_ValueEncrypt_Reference_Relation_Encrypt = String.Empty
                    ' Decrypts the stored relation ciphertext. This is the last call before the
                    ' row test.
                    _Var_ValueEncrypt_Reference_Relation_Encrypt = ClsDataBase._Set_ValueDecrypt(_Reference_Relation_Encrypt, _
                                                                            _Row.Cells("Id_TbMantaghe").Value, _
                                                                            _Var_ValueDecrypt_Reference_Relation_Decrypt, _
                                                                            _For_Web, _
                                                                            _Var_Type_Descrypt, _
                                                                            _Var_Type_WebPage)
                    ' After this line, every _Check value is either this row's decrypted text or a
                    ' value kept from an earlier row.
                    If _Var_ValueDecrypt_Reference_Relation_Decrypt = String.Empty And IsNothing(_Var_ValueEncrypt_Reference_Relation_Encrypt) = False Then _Reference_Relation_Check = _Var_ValueEncrypt_Reference_Relation_Encrypt
                    '-------------------------------------------------------------------------------------------------------------------------------------
                End If

                'Create Row Record
                If _Reference_Region_Check = _Reference_Region_Decrypt And _
                   _Reference_NameComputer_Check = _Reference_NameComputer_Decrypt And _
                   _Reference_IP_Check = _Reference_IP_Decrypt And _
                   _Reference_EndDateLicense_Check = _Reference_EndDateLicense_Decrypt And _
                   _Reference_VersionSoftware_Check = _Reference_VersionSoftware_Decrypt And _
                   _Reference_MaxValue_Check = _Reference_MaxValue_Decrypt And _
                   _Reference_TypeDataBase_Check = _Reference_TypeDataBase_Decrypt And _
                   _Reference_IS_Main_Check = _Reference_IS_Main_Decrypt And _
                   _Reference_Date_Max_Check = _Reference_Date_Max_Decrypt And _
                   _Reference_Date_Max_For_Edition_Check = _Reference_Date_Max_For_Edition_Decrypt And _
                   _Reference_Relation_Check = _Reference_Relation_Decrypt And _
                   _Reference_AddressDownloadReportOne_Check = _Reference_AddressDownloadReportOne_Decrypt And _
                   _Reference_AddressDownloadSoftwareOne_Check = _Reference_AddressDownloadSoftwareOne_Decrypt And _
                   _Reference_AddressDownloadReportTwo_Check = _Reference_AddressDownloadReportTwo_Decrypt And _
                   _Reference_AddressDownloadSoftwareTwo_Check = _Reference_AddressDownloadSoftwareTwo_Decrypt And _
                   _Reference_DirectFromAddressDownload_Check = _Reference_DirectFromAddressDownload_Decrypt And _
                   _Reference_CaptionVersionSoftware_Check = _Reference_CaptionVersionSoftware_Decrypt Then

                    ' This is reached only when all seventeen _Check values equal their plain cell
                    ' text. The = on strings follows the file's Option Compare setting. Under
                    ' Option Compare Text, a round trip that changes only letter case would still
                    ' pass. And is not short-circuiting, so every comparison is evaluated.
                    _w.WriteLine("<tr>")
                    ' Only the BlogSky page type gets inline border and width styles on every
                    ' cell. Both branches write the same 18 cells in the same order: the row
                    ' number, then the seventeen ciphertexts. Keep the two branches matched when
                    ' adding or moving a field.
                    If _Var_Type_WebPage = ClsGlobal._Type_WebPage._BlogSky Then
                        ' The first cell is the running row number. It counts skipped rows too.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                     ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                     _NumberRow & "</td>")
                        ' Cell text is written as is, with no HTML encoding. A ciphertext that
                        ' contains <, > or & would be read as markup.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                             ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                      _Reference_Region_Encrypt & "</td>")
                        ' Cell 3, the computer-name ciphertext. Every styled cell repeats the same
                        ' style string, so a style change has to be made in all eighteen places.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                         ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                          _Reference_NameComputer_Encrypt & "</td>")
                        ' Cell 4, the IP ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                          ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                                       _Reference_IP_Encrypt & "</td>")

                        ' Cell 5, the end-date ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                     ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                      _Reference_EndDateLicense_Encrypt & "</td>")

                        ' Cell 6, the version ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                       ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                         _Reference_VersionSoftware_Encrypt & "</td>")

                        ' Cell 7, the first report address ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                     ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                     _Reference_AddressDownloadReportOne_Encrypt & "</td>")

                        ' Cell 8, the first software address ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                     ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                  _Reference_AddressDownloadSoftwareOne_Encrypt & "</td>")

                        ' Cell 9, the second report address ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                   ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                   _Reference_AddressDownloadReportTwo_Encrypt & "</td>")

                        ' Cell 10, the second software address ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                  ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                                 _Reference_AddressDownloadSoftwareTwo_Encrypt & "</td>")

                        ' Cell 11, the direct-download ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                 ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                               _Reference_DirectFromAddressDownload_Encrypt & "</td>")

                        ' Cell 12, the caption ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                   ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                               _Reference_CaptionVersionSoftware_Encrypt & "</td>")

                        ' The field order in the file differs from the order of the comparison
                        ' above. This cell comes after the caption field, not after the version
                        ' field.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                  ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                         _Reference_MaxValue_Encrypt & "</td>")

                        ' Cell 14, the database-type ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                  ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                      _Reference_TypeDataBase_Encrypt & "</td>")

                        ' Cell 15, the IS_Main ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                  ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                         _Reference_IS_Main_Encrypt & "</td>")
                        ' Cell 16, the Date_Max ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                 ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                         _Reference_Date_Max_Encrypt & "</td>")
                        ' Cell 17, the Date_Max_For_Edition ciphertext.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                 ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                         _Reference_Date_Max_For_Edition_Encrypt & "</td>")
                        ' Cell 18, the last styled cell. No cell holds the region id, so the
                        ' Id_TbMantaghe value used in every call does not appear in the file. A
                        ' written row takes 20 WriteLine calls: the tr tag, 18 cells and the
                        ' closing tag.
                        _w.WriteLine("<td style=" & Chr(34).ToString & _
                                                ("border: 1px solid rgb(0, 0, 0); width: 9%;") & Chr(34).ToString & ">" & _
                                         _Reference_Relation_Encrypt & "</td>")

                    Else
                        ' Plain cells without styles. The order must match the styled branch
                        ' above, cell for cell.
                        _w.WriteLine("<td>" & _NumberRow & "</td>")
                        ' The ciphertext is written, never the plain or the check value.
                        _w.WriteLine("<td>" & _Reference_Region_Encrypt & "</td>")
                        ' Cell 3, the computer-name ciphertext, at the same position as in the
                        ' styled branch.
                        _w.WriteLine("<td>" & _Reference_NameComputer_Encrypt & "</td>")
                        ' Cell 4, the IP ciphertext.
                        _w.WriteLine("<td>" & _Reference_IP_Encrypt & "</td>")
                        ' Cell 5, the end-date ciphertext.
                        _w.WriteLine("<td>" & _Reference_EndDateLicense_Encrypt & "</td>")
                        ' Cell 6, the version ciphertext.
                        _w.WriteLine("<td>" & _Reference_VersionSoftware_Encrypt & "</td>")
                        ' Cell 7, the first report address ciphertext.
                        _w.WriteLine("<td>" & _Reference_AddressDownloadReportOne_Encrypt & "</td>")
                        ' Cell 8, the first software address ciphertext.
                        _w.WriteLine("<td>" & _Reference_AddressDownloadSoftwareOne_Encrypt & "</td>")
                        ' Cell 9, the second report address ciphertext.
                        _w.WriteLine("<td>" & _Reference_AddressDownloadReportTwo_Encrypt & "</td>")
                        ' Cell 10, the second software address ciphertext.
                        _w.WriteLine("<td>" & _Reference_AddressDownloadSoftwareTwo_Encrypt & "</td>")
                        ' Cell 11, the direct-download ciphertext.
                        _w.WriteLine("<td>" & _Reference_DirectFromAddressDownload_Encrypt & "</td>")
                        ' Cell 12, the caption ciphertext.
                        _w.WriteLine("<td>" & _Reference_CaptionVersionSoftware_Encrypt & "</td>")
                        ' Cell 13, the max-value ciphertext. It follows the caption here too, so
                        ' both branches put the fields in loop order rather than in row-test
                        ' order.
                        _w.WriteLine("<td>" & _Reference_MaxValue_Encrypt & "</td>")
                        ' Cell 14, the database-type ciphertext.
                        _w.WriteLine("<td>" & _Reference_TypeDataBase_Encrypt & "</td>")
                        ' Cell 15, the IS_Main ciphertext.
                        _w.WriteLine("<td>" & _Reference_IS_Main_Encrypt & "</td>")
                        ' Cell 16, the Date_Max ciphertext.
                        _w.WriteLine("<td>" & _Reference_Date_Max_Encrypt & "</td>")
                        ' Cell 17, the Date_Max_For_Edition ciphertext.
                        _w.WriteLine("<td>" & _Reference_Date_Max_For_Edition_Encrypt & "</td>")
                        ' Cell 18, the relation ciphertext and the last cell of a plain row. Like
                        ' the styled branch, this branch writes 18 cells per row.
                        _w.WriteLine("<td>" & _Reference_Relation_Encrypt & "</td>")
                    End If
                    ' WriteLine puts each tag on its own line. The row is still closed before the
                    ' next grid row starts.
                    _w.WriteLine("</tr>")
                End If

            Next
            ' The tbody is closed only after the loop ends normally. An exception inside the loop
            ' skips this line.
            _w.Write("</tbody>")

            ' HTML tag names are not case sensitive, so </Table> closes the table opened in
            ' lowercase.
            _w.Write("</Table>")

        Catch ex As Exception
        End Try
        ' Close runs after both a normal finish and a caught exception, and flushes text still
        ' held in the writer's buffer. If the constructor failed, this line is never reached.
        _w.Close()
    End Sub


End Class
