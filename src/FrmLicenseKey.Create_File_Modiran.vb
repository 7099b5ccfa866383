' Writes the rows of the form's grdinfo grid to a file as a hidden HTML table whose cells hold
' encrypted values. For every grid row, thirteen text columns are each encrypted with
' ClsDataBase._Set_ValueEncrypt. Each result is then decrypted again with
' ClsDataBase._Set_ValueDecrypt. A row is written only when every decrypted value equals the text
' read from the grid. Encryption and decryption run only when the form's _Type_Data_Proccess
' member is _License or _License_For_Site, and the per-column variables are declared once before
' the loop, so their values carry over from one row to the next.
Imports Janus.Windows.GridEX
Imports System.IO
Partial Public Class FrmLicenseKey
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Creates or overwrites the file at _Var_Path with a table whose id is TbInfoModiran and
    ''' returns nothing. Exceptions raised inside the Try are caught and not rethrown, so the caller
    ''' gets no signal about how many rows were written. _var_Type_Descrypt and _Var_Type_WebPage
    ''' are passed unchanged to every encrypt and decrypt call. _For_Web is given only to the
    ''' decrypt calls, while the encrypt calls always receive True in that position.
    ''' </summary>
    Public Sub _Create_File_Modiran(ByVal _Var_Path As String _
   , ByVal _var_Type_Descrypt As ClsGlobal._Type_Descrypt _
   , ByVal _For_Web As Boolean _
       , ByVal _Var_Type_WebPage As ClsGlobal._Type_WebPage)
        ' The writer is opened before the Try, so an invalid or inaccessible path throws straight
        ' to the caller and no file is produced. With this constructor an existing file at the
        ' path is replaced, and the text is written as UTF-8.
        Dim _TextWriter As New StreamWriter(_Var_Path)
        Try
            Dim _TableName As String = "TbInfoModiran"
            ' The opening tag is written with Write, not WriteLine, so it and the tbody tag share
            ' one line. Each """" literal is a one-character string holding a double quote, used
            ' to wrap every attribute value. The hidden attribute keeps the table from being
            ' displayed when the file is opened in a browser, while its cells stay in the markup.
            _TextWriter.Write("<table Id=" & """" & _TableName & """" & " cellspacing=" & """" & "1" & """" & " cellpadding=" & """" & "1" & """" & " style=" & """" & "border-collapse: collapse; width: 100%; border: 1px solid rgb(0, 0, 0);" & """" & " hidden=" & """" & "true" & """" & ">")
            _TextWriter.Write("<tbody>")
            ' Each of the thirteen columns uses three variables. The _Tmp one holds the plain text
            ' read from the grid, with DBNull turned into an empty string. The _Encrypt one holds
            ' the value returned by ClsDataBase._Set_ValueEncrypt. The unsuffixed one holds that
            ' value decrypted again, for the round-trip comparison made before the row is written.
            Dim _Manteghe_Tmp As String = String.Empty
            Dim _Manteghe_Encrypt As String = String.Empty
            Dim _Manteghe As String = String.Empty

            ' The remaining twelve triples follow the same pattern for the Form580 One and Two
            ' name, family and post columns, and for the misarel and Riyasat name, family and post
            ' columns, in the same order as the cells written for each row.
            Dim _valName_580_Tmp As String = String.Empty
            Dim _valName_580_Encrypt As String = String.Empty
            Dim _valName_580 As String = String.Empty
            Dim _valFamily_580_Tmp As String = String.Empty
            Dim _valFamily_580_Encrypt As String = String.Empty
            Dim _valFamily_580 As String = String.Empty
            Dim _valPost_580_Tmp As String = String.Empty
            Dim _valPost_580_Encrypt As String = String.Empty
            Dim _valPost_580 As String = String.Empty
            Dim _valName_580two_Tmp As String = String.Empty
            Dim _valName_580two_Encrypt As String = String.Empty
            Dim _valName_580two As String = String.Empty
            Dim _valFamily_580two_Tmp As String = String.Empty
            Dim _valFamily_580two_Encrypt As String = String.Empty
            Dim _valFamily_580two As String = String.Empty
            Dim _valPost_580two_Tmp As String = String.Empty
            Dim _valPost_580two_Encrypt As String = String.Empty
            Dim _valPost_580two As String = String.Empty
            Dim _valNamemisarel_Tmp As String = String.Empty
            Dim _valNamemisarel_Encrypt As String = String.Empty
            Dim _valNamemisarel As String = String.Empty
            Dim _valFamilymisarel_Tmp As String = String.Empty
            Dim _valFamilymisarel_Encrypt As String = String.Empty
            Dim _valFamilymisarel As String = String.Empty
            Dim _valPostmisarel_Tmp As String = String.Empty
            Dim _valPostmisarel_Encrypt As String = String.Empty
            Dim _valPostmisarel As String = String.Empty
            Dim _valNameRiyasat_Tmp As String = String.Empty
            Dim _valNameRiyasat_Encrypt As String = String.Empty
            Dim _valNameRiyasat As String = String.Empty
            Dim _valFamilyRiyasat_Tmp As String = String.Empty
            Dim _valFamilyRiyasat_Encrypt As String = String.Empty
            Dim _valFamilyRiyasat As String = String.Empty
            Dim _valPostRiyasat_Tmp As String = String.Empty
            Dim _valPostRiyasat_Encrypt As String = String.Empty
            Dim _valPostRiyasat As String = String.Empty

            ' _Tmp_Var_Data_Proccess is handed to every encrypt and decrypt call and reset to an
            ' empty string before each one. Whenever it is non-empty after a call, the value
            ' returned in _Value is ignored and the target variable keeps its old content.
            Dim _Tmp_Var_Data_Proccess As String
            Dim _Value As String
            ' _Radif counts grid rows, not written rows, because it is incremented before any
            ' check. For example, with three grid rows where the second fails the comparison, the
            ' written rows carry the numbers 1 and 3.
            Dim _Radif As Integer = 0


            ' The loop walks every row GetRows returns, and each cell is looked up by its column
            ' key string, so the keys used below must match the grid's column keys exactly.
            For Each _RDR As GridEXRow In Me.grdinfo.GetRows

                _Radif += 1
                ' _Type_Data_Proccess is not a parameter of this method. Outside the two license
                ' modes none of the variables below change, so the comparison further down sees
                ' whatever the previous row left. On the first row all of them are empty strings,
                ' so the comparison succeeds and a row with only its number and empty cells is
                ' written.
                If _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License_For_Site _
                    Or _Type_Data_Proccess = ClsGlobal._TypeData_Proccess._License Then


                    ' IIf evaluates both branches, so the cell is read twice whichever way the
                    ' test goes. Its result is an Object, and ToString turns a non-null cell value
                    ' into its text while a DBNull cell yields the empty string chosen here.
                    _Manteghe_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_Region_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_Region_TbEncryptDecrypt").Value).ToString

                    ' The status is cleared before the call so that a status left by the previous
                    ' call cannot be mistaken for the outcome of this one.
                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    ' The row's Id_TbMantaghe value goes with every value of the row, in both the
                    ' encrypt and the decrypt calls. CInt throws for a DBNull or non-numeric id,
                    ' which jumps to the Catch, ends the loop and leaves the table without its
                    ' closing tags.
                    _Value = ClsDataBase._Set_ValueEncrypt(_Manteghe_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                      , _Tmp_Var_Data_Proccess _
                      , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    ' The encrypted value is stored only when the status is still empty and a
                    ' value came back. Otherwise _Manteghe_Encrypt keeps what the previous row
                    ' stored, or its initial empty string on the first row. VB's And evaluates
                    ' both tests without short-circuiting.
                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _Manteghe_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    ' The decrypt call takes the stored encrypted variable rather than the fresh
                    ' return value. After a failed encrypt it therefore works on the previous
                    ' row's encrypted text, whose decryption will normally not match this row's
                    ' grid text.
                    _Value = ClsDataBase._Set_ValueDecrypt(_Manteghe_Encrypt _
                    , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                     , _Tmp_Var_Data_Proccess _
                    , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    ' _Manteghe keeps the decrypted text only on a clean status. It is later
                    ' compared with _Manteghe_Tmp, so a failed or stale decryption makes the whole
                    ' row be skipped, unless the previous row held the same text.
                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _Manteghe = _Value
                    End If


                    ' The NameOne column repeats the read, encrypt, store, decrypt, store sequence
                    ' used for the region value, with its own three variables and the same region
                    ' id.
                    _valName_580_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_Form580_NameOne_TbEncryptDecrypt").Value).ToString


                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valName_580_Tmp _
                       , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                       , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valName_580_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    ' Decrypting right after encrypting proves that the stored cipher text reads
                    ' back to the grid text under the same region id and type settings. Only the
                    ' encrypted form is kept for output.
                    _Value = ClsDataBase._Set_ValueDecrypt(_valName_580_Encrypt _
                     , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                      , _Tmp_Var_Data_Proccess _
                     , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valName_580 = _Value
                    End If



                    ' The FamilyOne column follows the same round trip; a mismatch in this column
                    ' alone is enough to keep the row out of the file.
                    _valFamily_580_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_Form580_FamilyOne_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valFamily_580_Tmp _
                     , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                      , _Tmp_Var_Data_Proccess _
                       , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamily_580_Encrypt = _Value
                    End If


                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valFamily_580_Encrypt _
                    , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                     , _Tmp_Var_Data_Proccess _
                       , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamily_580 = _Value
                    End If


                    ' The PostOne column follows the same round trip, completing the three Form580
                    ' One columns written as the third to fifth data cells.
                    _valPost_580_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_Form580_PostOne_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valPost_580_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                        , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPost_580_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valPost_580_Encrypt _
                    , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                     , _Tmp_Var_Data_Proccess _
                    , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPost_580 = _Value
                    End If


                    ' The three Form580 Two columns repeat the pattern, starting with NameTwo, and
                    ' become the sixth to eighth data cells.
                    _valName_580two_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_Form580_NameTwo_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valName_580two_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                        , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valName_580two_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valName_580two_Encrypt _
                    , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                    , _Tmp_Var_Data_Proccess _
                        , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valName_580two = _Value
                    End If


                    ' The FamilyTwo column goes through the same encrypt-then-decrypt check.
                    _valFamily_580two_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_Form580_FamilyTwo_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valFamily_580two_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                      , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamily_580two_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valFamily_580two_Encrypt _
                    , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                     , _Tmp_Var_Data_Proccess _
                     , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamily_580two = _Value
                    End If


                    ' The PostTwo column goes through the same encrypt-then-decrypt check.
                    _valPost_580two_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_Form580_PostTwo_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valPost_580two_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                       , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPost_580two_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valPost_580two_Encrypt _
                   , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                    , _Tmp_Var_Data_Proccess _
                    , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPost_580two = _Value
                    End If

                    ' The three misarel columns read keys spelled Misarel and fill the misarel
                    ' variables, starting with NameMisarel.
                    _valNamemisarel_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_NameMisarel_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valNamemisarel_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                       , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valNamemisarel_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valNamemisarel_Encrypt _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                  , _Tmp_Var_Data_Proccess _
                  , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valNamemisarel = _Value
                    End If


                    ' The FamilyMisarel column follows the same round trip.
                    _valFamilymisarel_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_FamilyMisarel_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valFamilymisarel_Tmp _
                     , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                      , _Tmp_Var_Data_Proccess _
                      , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamilymisarel_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valFamilymisarel_Encrypt _
                    , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                        , _Tmp_Var_Data_Proccess _
                        , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamilymisarel = _Value
                    End If


                    ' The PostMisarel column follows the same round trip.
                    _valPostmisarel_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_PostMisarel_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valPostmisarel_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                       , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPostmisarel_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valPostmisarel_Encrypt _
                   , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                    , _Tmp_Var_Data_Proccess _
                    , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPostmisarel = _Value
                    End If


                    ' The last three columns read keys spelled Riasat and fill variables spelled
                    ' Riyasat, starting with NameRiasat.
                    _valNameRiyasat_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_NameRiasat_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valNameRiyasat_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                       , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valNameRiyasat_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valNameRiyasat_Encrypt _
                   , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                    , _Tmp_Var_Data_Proccess _
                    , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valNameRiyasat = _Value
                    End If


                    ' The FamilyRiasat column follows the same round trip.
                    _valFamilyRiyasat_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_FamilyRiasat_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valFamilyRiyasat_Tmp _
                      , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                       , _Tmp_Var_Data_Proccess _
                       , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamilyRiyasat_Encrypt = _Value
                    End If

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueDecrypt(_valFamilyRiyasat_Encrypt _
                     , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                      , _Tmp_Var_Data_Proccess _
                       , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valFamilyRiyasat = _Value
                    End If


                    ' The PostRiasat column is the last one processed and becomes the final cell
                    ' of the written row.
                    _valPostRiyasat_Tmp = IIf(IsDBNull(_RDR.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value) = True _
, "" _
, _RDR.Cells("Reference_PostRiasat_TbEncryptDecrypt").Value).ToString

                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    _Value = ClsDataBase._Set_ValueEncrypt(_valPostRiyasat_Tmp _
                     , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                      , _Tmp_Var_Data_Proccess _
                    , True, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPostRiyasat_Encrypt = _Value
                    End If


                    _Tmp_Var_Data_Proccess = String.Empty
                    _Value = String.Empty
                    ' This is the last decrypt of the row; after it, all thirteen decrypted
                    ' variables are ready for the comparison that follows.
                    _Value = ClsDataBase._Set_ValueDecrypt(_valPostRiyasat_Encrypt _
                   , CInt(_RDR.Cells("Id_TbMantaghe").Value) _
                    , _Tmp_Var_Data_Proccess _
                     , _For_Web, _var_Type_Descrypt, _Var_Type_WebPage)

                    If _Tmp_Var_Data_Proccess = String.Empty And IsNothing(_Value) = False Then
                        _valPostRiyasat = _Value
                    End If


                End If
                ' The row is written only when all thirteen decrypted values equal the text read
                ' from the grid, compared under the project's Option Compare setting. For example,
                ' if the PostRiasat cell reads "A" but its decrypted value comes back different,
                ' the whole row is omitted while _Radif has still advanced. And is not
                ' short-circuiting, so all thirteen comparisons always run.
                If _Manteghe = _Manteghe_Tmp And _
                    _valName_580 = _valName_580_Tmp And _
                    _valFamily_580 = _valFamily_580_Tmp And _
                    _valPost_580 = _valPost_580_Tmp And _
                    _valName_580two = _valName_580two_Tmp And _
                    _valFamily_580two = _valFamily_580two_Tmp And _
                    _valPost_580two = _valPost_580two_Tmp And _
                    _valNamemisarel = _valNamemisarel_Tmp And _
                    _valFamilymisarel = _valFamilymisarel_Tmp And _
                    _valPostmisarel = _valPostmisarel_Tmp And _
                    _valNameRiyasat = _valNameRiyasat_Tmp And _
                    _valFamilyRiyasat = _valFamilyRiyasat_Tmp And _
                     _valPostRiyasat = _valPostRiyasat_Tmp Then

                    ' Row content uses WriteLine, so each tr and td tag sits on its own line,
                    ' unlike the opening and closing table tags.
                    _TextWriter.WriteLine("<tr>")

                    ' The first cell is the row counter; concatenating the Integer with & turns it
                    ' into its decimal text. Each of the fourteen cells asks for width 9%, so the
                    ' requested widths add up to 14 × 9 = 126 percent of a table declared 100%
                    ' wide.
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _Radif & _
                                          "</td>")
                    ' Only the encrypted forms reach the file; the plain and decrypted texts stay
                    ' in memory. The cell order here matches the order in which the columns were
                    ' processed above.
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _Manteghe_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valName_580_Encrypt & _
                                          "</td>")

                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valFamily_580_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valPost_580_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valName_580two_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valFamily_580two_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valPost_580two_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valNamemisarel_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valFamilymisarel_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valPostmisarel_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valNameRiyasat_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valFamilyRiyasat_Encrypt & _
                                          "</td>")
                    _TextWriter.WriteLine("<td style=" & """" & "border: 1px solid rgb(0, 0, 0); width: 9%;" & """" & ">" & _
                                          _valPostRiyasat_Encrypt & _
                                          "</td>")

                    ' Every written row has exactly fourteen cells, because each cell is written
                    ' unconditionally once the comparison has passed, even when its encrypted
                    ' value is empty.
                    _TextWriter.WriteLine("</tr>")


                End If

            Next

            ' The closing tags are reached only when the loop finished without an exception.
            ' Otherwise the file ends after the last complete or partial row. The end tag is
            ' spelled Table, which HTML parsers accept because tag names are case-insensitive.
            _TextWriter.Write("</tbody>")
            _TextWriter.Write("</Table>")

        Catch Exp As Exception

        End Try
        ' The Catch handles every Exception, so once the writer exists this line always runs. It
        ' flushes the buffered text to the file and releases it, whether or not the loop
        ' completed.
        _TextWriter.Close()
    End Sub


End Class
