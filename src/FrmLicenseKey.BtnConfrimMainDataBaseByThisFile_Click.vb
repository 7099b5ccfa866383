' Imports licence entries from a user-chosen file into the encrypted-data store and keeps one
' stored record per region and main-flag pair. Control runs from the file dialog to the form's
' _Path field, then through _Validation_File and ClsParameterAccess._Search_View_License, which
' returns the entries to walk. Each entry becomes a ClsTbEncryptDecryptData.InfoTable whose plain,
' encrypted and reference copies are all produced here before any write. A DataView over the table
' already bound to grdinfo picks the branch, and ClsTbEncryptDecryptAccess performs the insert,
' update or delete. The form's _Default_Type_Descrypt is shared with FrmInsertLicenseKey_For_Site
' before every _Validation call, and _LoadData runs last.
Imports System.IO
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports Janus.Windows.GridEX
Imports System.Windows.Forms
Partial Public Class FrmLicenseKey
    
    ''' <summary>
    ''' Imports licence entries from a chosen .kgl file. For each entry it builds the plain,
    ''' encrypted and reference values, then matches stored records by region and main flag. No
    ''' match inserts a record, one match updates it, and several matches are reduced to one and
    ''' updated. The grid is reloaded once at the end.
    ''' </summary>
    Private Sub BtnConfrimMainDataBaseByThisFile_Click(sender As System.Object, e As Janus.Windows.UI.CommandBars.CommandEventArgs) Handles BtnConfrimMainDataBaseByThisFile.Click
        ' The dialog lives only for this click. Once it closes, the chosen file name is the only
        ' value kept from it, through _Path.
        Dim _OpenFileDialog As New OpenFileDialog
        ' The filter has a single entry, so the dialog lists only .kgl files unless the user types
        ' another name. Nothing in this method checks the extension afterwards.
        _OpenFileDialog.Filter = "Licenses Files|*.kgl"
        ' Any other result, such as Cancel, skips the whole body. No validation, database write or
        ' grid reload happens then.
        If _OpenFileDialog.ShowDialog = DialogResult.OK Then
            ' _Path is set before _Validation_File and _Search_View_License run, and both calls
            ' receive or use it, so it must be assigned first.
            _Path = _OpenFileDialog.FileName
            ' A file that fails validation ends the import before any row is read or written.
            If _Validation_File() = False Then Exit Sub

            'Fill file to Datatable
            Dim _View As DataView = New DataView
            ' Matching runs against the rows bound to grdinfo, not against a new query. The view
            ' has no Sort, so its rows keep the table's order, and that order decides which
            ' duplicate is kept below.
            _View.Table = grdinfo.DataSource
            ' This InfoTable is freshly constructed and not filled in before it is handed to the
            ' search. Any use of its contents is left to _Search_View_License.
            Dim _Info As ClsParameter.InfoTable = New ClsParameter.InfoTable
            ' This access object serves only the one search call below. Every insert, update and
            ' delete later creates its own ClsTbEncryptDecryptAccess.
            Dim _AccessData As New ClsParameterAccess
            ' Each row returned here is one licence entry from the file.
            Dim _DataSoursee As ClsParameterView = _AccessData._Search_View_License(_Info, _TypeDataBase.License, _Path, _Type_File_Recieve_From_Site._License)
            ' Each entry is fully built and written before the next one is read. An exception on a
            ' later entry leaves earlier entries already written and skips the final _LoadData. If
            ' the search returns no rows, the body never runs, but the grid is still reloaded.
            For Each _Row As DataRow In _DataSoursee.Rows
                ' A new info object for every entry keeps values and the record ID from the
                ' previous entry from carrying over.
                Dim _ClsTbEncryptDecryptData As New ClsTbEncryptDecryptData.InfoTable

                ' Every field below follows the same three steps. Decrypt_ holds the plain value
                ' from the file, Encrypt_ holds that value encrypted, and Reference_ holds the
                ' encrypted value decrypted again. A null Region falls back to 9999 as the key
                ' argument in every encrypt and decrypt call, so an entry without a region is
                ' always handled with that same key.
                _ClsTbEncryptDecryptData._Decrypt_EndDateLicense_TbEncryptDecrypt = IIf(IsDBNull(_Row("EndDateLicense")), String.Empty, _Row("EndDateLicense")).ToString
                ' The arguments after the value must stay identical to the decrypt call on the
                ' next line. Otherwise the reference copy would not be produced from the same
                ' settings.
                _ClsTbEncryptDecryptData._Encrypt_EndDateLicense_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("EndDateLicense")), String.Empty, _Row("EndDateLicense")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                ' The reference is taken from the encrypted text rather than the plain value, so
                ' it shows what decrypting the stored value gives back.
                _ClsTbEncryptDecryptData._Reference_EndDateLicense_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_EndDateLicense_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' IIf evaluates both arms before choosing, so _Row("IP") is read even when it is
                ' null. Reading a DBNull cell from a DataRow does not throw, and ToString turns
                ' the chosen arm into text. A null IP ends up as an empty string in the plain
                ' copy.
                _ClsTbEncryptDecryptData._Decrypt_IP_TbEncryptDecrypt = IIf(IsDBNull(_Row("IP")), String.Empty, _Row("IP")).ToString
                ' The key expression is written out again in every call of this block. A change to
                ' the 9999 fallback or to the CInt conversion has to be repeated in each encrypt
                ' and decrypt call, or fields of one entry would use different keys.
                _ClsTbEncryptDecryptData._Encrypt_IP_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("IP")), String.Empty, _Row("IP")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                ' The reference copy is taken from the value just encrypted on the line above.
                ' That is why these three assignments must stay in this order for every field.
                _ClsTbEncryptDecryptData._Reference_IP_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_IP_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' A missing main flag is stored as "0".
                _ClsTbEncryptDecryptData._Decrypt_IS_Main_TbEncryptDecrypt = IIf(IsDBNull(_Row("IS_Main")), 0, _Row("IS_Main")).ToString
                ' IsDBNull gives a Boolean, ToString turns it into "True" or "False", and CBool
                ' reads that text back. The test therefore equals IsDBNull alone. A null flag is
                ' encrypted as "0", the same text the plain copy holds.
                _ClsTbEncryptDecryptData._Encrypt_IS_Main_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(CStr(IIf(CBool(IsDBNull(_Row("IS_Main")).ToString), 0, _Row("IS_Main"))), CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                ' Once written, this value sits in Reference_IS_Main_TbEncryptDecrypt, which the
                ' row filter compares as text with the file's IS_Main. If decryption did not
                ' return the same text, a later import of the same region and flag would find no
                ' match and insert a new record.
                _ClsTbEncryptDecryptData._Reference_IS_Main_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_IS_Main_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' A null MaxValue becomes an empty string, not zero, in both the plain and the
                ' encrypted copy.
                _ClsTbEncryptDecryptData._Decrypt_MaxValue_TbEncryptDecrypt = IIf(IsDBNull(_Row("MaxValue")), String.Empty, _Row("MaxValue")).ToString
                ' The value to encrypt repeats the plain-copy expression instead of reading the
                ' field set on the line above, so a change to the fallback must be made in both
                ' expressions.
                _ClsTbEncryptDecryptData._Encrypt_MaxValue_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("MaxValue")), String.Empty, _Row("MaxValue")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_MaxValue_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_MaxValue_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' NameComputer uses the same empty-string fallback as IP and MaxValue.
                _ClsTbEncryptDecryptData._Decrypt_NameComputer_TbEncryptDecrypt = IIf(IsDBNull(_Row("NameComputer")), String.Empty, _Row("NameComputer")).ToString
                _ClsTbEncryptDecryptData._Encrypt_NameComputer_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("NameComputer")), String.Empty, _Row("NameComputer")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_NameComputer_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_NameComputer_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' Region is encrypted with itself as the key argument. A null region gives the
                ' text "9999" and the key 9999.
                _ClsTbEncryptDecryptData._Decrypt_Region_TbEncryptDecrypt = IIf(IsDBNull(_Row("Region")), 9999, _Row("Region")).ToString
                ' Every key goes through CInt. A Region that cannot be converted to an integer
                ' therefore throws while this entry is being built, before any write for it, and
                ' ends the import with earlier entries already stored.
                _ClsTbEncryptDecryptData._Encrypt_Region_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                ' Reference_Region_TbEncryptDecrypt is one half of the match key in the filter
                ' below. For a region of 12, the round trip must yield the text "12" again, or the
                ' stored record would not be found on the next import of that region.
                _ClsTbEncryptDecryptData._Reference_Region_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Region_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' For a null TypeDataBase the plain copy becomes "2", while the next line encrypts
                ' an empty string. For that case, the reference copy is the decrypted empty string
                ' and not "2".
                _ClsTbEncryptDecryptData._Decrypt_TypeDataBase_TbEncryptDecrypt = IIf(IsDBNull(_Row("TypeDataBase")), CStr(2), _Row("TypeDataBase")).ToString
                _ClsTbEncryptDecryptData._Encrypt_TypeDataBase_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("TypeDataBase")), String.Empty, _Row("TypeDataBase")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_TypeDataBase_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_TypeDataBase_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' VersionSoftware falls back to an empty string in all three copies.
                _ClsTbEncryptDecryptData._Decrypt_VersionSoftware_TbEncryptDecrypt = IIf(IsDBNull(_Row("VersionSoftware")), String.Empty, _Row("VersionSoftware")).ToString
                _ClsTbEncryptDecryptData._Encrypt_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("VersionSoftware")), String.Empty, _Row("VersionSoftware")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_VersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_VersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' Date_Max has two different null fallbacks. The plain copy becomes "0", while the
                ' encrypted copy is made from the literal "13000101".
                _ClsTbEncryptDecryptData._Decrypt_Date_Max_TbEncryptDecrypt = IIf(IsDBNull(_Row("Date_Max")), 0, _Row("Date_Max")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Date_Max_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("Date_Max")), "13000101", _Row("Date_Max")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                ' For a null Date_Max, the reference copy is whatever decrypting the encrypted
                ' literal returns, so it need not equal the "0" in the plain copy.
                _ClsTbEncryptDecryptData._Reference_Date_Max_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Date_Max_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' Date_Max_For_Edition splits its null fallbacks the same way as Date_Max: "0" in
                ' the plain copy, "13000101" for encryption.
                _ClsTbEncryptDecryptData._Decrypt_Date_Max_For_Edition_TbEncryptDecrypt = IIf(IsDBNull(_Row("Date_Max_For_Edition")), 0, _Row("Date_Max_For_Edition")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("Date_Max_For_Edition")), "13000101", _Row("Date_Max_For_Edition")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Date_Max_For_Edition_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Date_Max_For_Edition_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' Relation uses the same pair of fallbacks as the two date fields, "0" for the
                ' plain copy and the "13000101" literal for encryption.
                _ClsTbEncryptDecryptData._Decrypt_Relation_TbEncryptDecrypt = IIf(IsDBNull(_Row("Relation")), 0, _Row("Relation")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Relation_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("Relation")), "13000101", _Row("Relation")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Relation_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Relation_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' This field, the three download fields after it and DirectFromAddressDownload all
                ' fall back to an empty string in every copy.
                _ClsTbEncryptDecryptData._Decrypt_AddressDownloadReportOne_TbEncryptDecrypt = IIf(IsDBNull(_Row("AddressDownloadReportOne")), String.Empty, _Row("AddressDownloadReportOne")).ToString
                _ClsTbEncryptDecryptData._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("AddressDownloadReportOne")), String.Empty, _Row("AddressDownloadReportOne")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_AddressDownloadReportOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_AddressDownloadReportOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' AddressDownloadSoftwareOne is read from a column with the same name as its
                ' fields, as are the other download fields.
                _ClsTbEncryptDecryptData._Decrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = IIf(IsDBNull(_Row("AddressDownloadSoftwareOne")), String.Empty, _Row("AddressDownloadSoftwareOne")).ToString
                _ClsTbEncryptDecryptData._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("AddressDownloadSoftwareOne")), String.Empty, _Row("AddressDownloadSoftwareOne")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_AddressDownloadSoftwareOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_AddressDownloadSoftwareOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' The Two download fields repeat the One pattern exactly, with only the column and
                ' field names changed.
                _ClsTbEncryptDecryptData._Decrypt_AddressDownloadReportTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row("AddressDownloadReportTwo")), String.Empty, _Row("AddressDownloadReportTwo")).ToString
                _ClsTbEncryptDecryptData._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("AddressDownloadReportTwo")), String.Empty, _Row("AddressDownloadReportTwo")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_AddressDownloadReportTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_AddressDownloadReportTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row("AddressDownloadSoftwareTwo")), String.Empty, _Row("AddressDownloadSoftwareTwo")).ToString
                _ClsTbEncryptDecryptData._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("AddressDownloadSoftwareTwo")), String.Empty, _Row("AddressDownloadSoftwareTwo")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_AddressDownloadSoftwareTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_AddressDownloadSoftwareTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' The value goes through ToString whatever type the column holds, so it is stored,
                ' encrypted and compared in its string form.
                _ClsTbEncryptDecryptData._Decrypt_DirectFromAddressDownload_TbEncryptDecrypt = IIf(IsDBNull(_Row("DirectFromAddressDownload")), String.Empty, _Row("DirectFromAddressDownload")).ToString
                _ClsTbEncryptDecryptData._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("DirectFromAddressDownload")), String.Empty, _Row("DirectFromAddressDownload")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_DirectFromAddressDownload_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_DirectFromAddressDownload_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' CaptionVersionSoftware uses the empty-string fallback like VersionSoftware. It
                ' is the last field with that fallback.
                _ClsTbEncryptDecryptData._Decrypt_CaptionVersionSoftware_TbEncryptDecrypt = IIf(IsDBNull(_Row("CaptionVersionSoftware")), String.Empty, _Row("CaptionVersionSoftware")).ToString
                _ClsTbEncryptDecryptData._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("CaptionVersionSoftware")), String.Empty, _Row("CaptionVersionSoftware")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_CaptionVersionSoftware_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_CaptionVersionSoftware_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' This field and the eleven after it use "0" for a null plain copy and "13000101"
                ' for a null encrypted copy. The six Form580 fields read columns without the
                ' Form580_ prefix, so NameOne fills _Form580_NameOne.
                _ClsTbEncryptDecryptData._Decrypt_Form580_NameOne_TbEncryptDecrypt = IIf(IsDBNull(_Row("NameOne")), 0, _Row("NameOne")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Form580_NameOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("NameOne")), "13000101", _Row("NameOne")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Form580_NameOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Form580_NameOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_Form580_FamilyOne_TbEncryptDecrypt = IIf(IsDBNull(_Row("FamilyOne")), 0, _Row("FamilyOne")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Form580_FamilyOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("FamilyOne")), "13000101", _Row("FamilyOne")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Form580_FamilyOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Form580_FamilyOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_Form580_PostOne_TbEncryptDecrypt = IIf(IsDBNull(_Row("PostOne")), 0, _Row("PostOne")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Form580_PostOne_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("PostOne")), "13000101", _Row("PostOne")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Form580_PostOne_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Form580_PostOne_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' The second Form580 group repeats the first, reading NameTwo, FamilyTwo and
                ' PostTwo into the matching Two fields.
                _ClsTbEncryptDecryptData._Decrypt_Form580_NameTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row("NameTwo")), 0, _Row("NameTwo")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Form580_NameTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("NameTwo")), "13000101", _Row("NameTwo")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Form580_NameTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Form580_NameTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_Form580_FamilyTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row("FamilyTwo")), 0, _Row("FamilyTwo")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("FamilyTwo")), "13000101", _Row("FamilyTwo")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Form580_FamilyTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Form580_FamilyTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_Form580_PostTwo_TbEncryptDecrypt = IIf(IsDBNull(_Row("PostTwo")), 0, _Row("PostTwo")).ToString
                _ClsTbEncryptDecryptData._Encrypt_Form580_PostTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("PostTwo")), "13000101", _Row("PostTwo")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_Form580_PostTwo_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_Form580_PostTwo_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' The Misarel fields read columns whose names match their fields directly, unlike
                ' the Form580 group above.
                _ClsTbEncryptDecryptData._Decrypt_NameMisarel_TbEncryptDecrypt = IIf(IsDBNull(_Row("NameMisarel")), 0, _Row("NameMisarel")).ToString
                _ClsTbEncryptDecryptData._Encrypt_NameMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("NameMisarel")), "13000101", _Row("NameMisarel")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_NameMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_NameMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_FamilyMisarel_TbEncryptDecrypt = IIf(IsDBNull(_Row("FamilyMisarel")), 0, _Row("FamilyMisarel")).ToString
                _ClsTbEncryptDecryptData._Encrypt_FamilyMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("FamilyMisarel")), "13000101", _Row("FamilyMisarel")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_FamilyMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_FamilyMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_PostMisarel_TbEncryptDecrypt = IIf(IsDBNull(_Row("PostMisarel")), 0, _Row("PostMisarel")).ToString
                _ClsTbEncryptDecryptData._Encrypt_PostMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("PostMisarel")), "13000101", _Row("PostMisarel")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_PostMisarel_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_PostMisarel_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' The Riasat fields follow the Misarel pattern with their own column names.
                _ClsTbEncryptDecryptData._Decrypt_NameRiasat_TbEncryptDecrypt = IIf(IsDBNull(_Row("NameRiasat")), 0, _Row("NameRiasat")).ToString
                _ClsTbEncryptDecryptData._Encrypt_NameRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("NameRiasat")), "13000101", _Row("NameRiasat")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_NameRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_NameRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                _ClsTbEncryptDecryptData._Decrypt_FamilyRiasat_TbEncryptDecrypt = IIf(IsDBNull(_Row("FamilyRiasat")), 0, _Row("FamilyRiasat")).ToString
                _ClsTbEncryptDecryptData._Encrypt_FamilyRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("FamilyRiasat")), "13000101", _Row("FamilyRiasat")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_FamilyRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_FamilyRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)

                ' PostRiasat is the last field filled. The object is complete only after this
                ' line, and the filter, _Validation and the writes below all work on it.
                _ClsTbEncryptDecryptData._Decrypt_PostRiasat_TbEncryptDecrypt = IIf(IsDBNull(_Row("PostRiasat")), 0, _Row("PostRiasat")).ToString
                _ClsTbEncryptDecryptData._Encrypt_PostRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueEncrypt(IIf(IsDBNull(_Row("PostRiasat")), "13000101", _Row("PostRiasat")).ToString, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)
                _ClsTbEncryptDecryptData._Reference_PostRiasat_TbEncryptDecrypt = ClsDataBase._Set_ValueDecrypt(_ClsTbEncryptDecryptData._Encrypt_PostRiasat_TbEncryptDecrypt, CInt(IIf(IsDBNull(_Row("Region")), 9999, _Row("Region"))), "", True, _Default_Type_Descrypt, _Type_WebPage._BlogSky)


                ' The match key is region plus main flag, compared as quoted text against the
                ' Reference_ columns of the grid's table. For a file row with Region "12" and
                ' IS_Main "1", the filter becomes Reference_Region_TbEncryptDecrypt='12' and
                ' Reference_IS_Main_TbEncryptDecrypt='1'. Changing which columns are compared here
                ' changes which stored record an entry replaces.
                _View.RowFilter = "Reference_Region_TbEncryptDecrypt='" + IIf(IsDBNull(_Row("Region")), -1, _Row("Region")) + "' and " + "Reference_IS_Main_TbEncryptDecrypt" + "='" + IIf(IsDBNull(_Row("IS_Main")), -1, _Row("IS_Main")) + "'"
                ' With no stored record for this region and flag, the entry is added as a new
                ' record.
                If _View.Count = 0 Then
                    ' This is set before every _Validation call so the check runs with this form's
                    ' decryption type.
                    FrmInsertLicenseKey_For_Site._Default_Type_Descrypt = _Default_Type_Descrypt
                    ' An entry that fails validation is skipped without a message, and the loop
                    ' continues with the next row.
                    If FrmInsertLicenseKey_For_Site._Validation(_ClsTbEncryptDecryptData, _Default_Type_Descrypt, _Type_WebPage._BlogSky) Then
                        ' The access object is created inside the validated branch, so nothing is
                        ' constructed for an entry that fails _Validation.
                        Dim _AccessTbEncryptDecrypt As New ClsTbEncryptDecryptAccess
                        ' _ID_TbEncryptDecrypt is left as the new InfoTable was constructed,
                        ' unlike the two update branches, which copy a stored ID first.
                        ' _TypeDataBase.None with an empty string are the same two arguments that
                        ' every write and delete in this method passes.
                        _AccessTbEncryptDecrypt.Insert(_ClsTbEncryptDecryptData, _TypeDataBase.None, "")
                    End If

                ElseIf _View.Count = 1 Then
                    ' Copying the stored ID makes Update overwrite the matched record instead of
                    ' adding another one. A null ID becomes -1.
                    _ClsTbEncryptDecryptData._ID_TbEncryptDecrypt = IIf(IsDBNull(_View(0)("ID_TbEncryptDecrypt")), -1, _View(0)("ID_TbEncryptDecrypt"))
                    ' Each branch sets the decryption type itself, because each branch calls
                    ' _Validation on its own.
                    FrmInsertLicenseKey_For_Site._Default_Type_Descrypt = _Default_Type_Descrypt
                    ' A false result leaves the matched stored record exactly as it was. The loop
                    ' moves on without a message.
                    If FrmInsertLicenseKey_For_Site._Validation(_ClsTbEncryptDecryptData, _Default_Type_Descrypt, _Type_WebPage._BlogSky) Then
                        Dim _AccessTbEncryptDecrypt As New ClsTbEncryptDecryptAccess
                        ' Update targets the ID copied from the matched row. When that stored ID
                        ' is null, the object carries -1 instead.
                        _AccessTbEncryptDecrypt.Update(_ClsTbEncryptDecryptData, _TypeDataBase.None, "")
                    End If
                Else
                    ' With several matches, the record at view index 0 is kept and every other one
                    ' is deleted. For example, three matches delete indexes 1 and 2 and update
                    ' index 0. The deletes run before validation, so duplicates are removed even
                    ' when the entry then fails _Validation and the kept record is left unchanged.
                    For i As Integer = 1 To _View.Count - 1
                        ' A separate access object is created for each duplicate that is deleted.
                        Dim _AccessTbEncryptDecrypt As New ClsTbEncryptDecryptAccess
                        ' Each extra match is removed by its own ID, and -1 is passed when its ID
                        ' column is null. Index 0 is never passed here, so the kept record
                        ' survives the loop.
                        _AccessTbEncryptDecrypt.Delete(IIf(IsDBNull(_View(i)("ID_TbEncryptDecrypt")), -1, _View(i)("ID_TbEncryptDecrypt")), _TypeDataBase.None, "")
                    Next i

                    ' The kept record's ID is read from index 0 after the deletes, the same way as
                    ' the single-match case.
                    _ClsTbEncryptDecryptData._ID_TbEncryptDecrypt = IIf(IsDBNull(_View(0)("ID_TbEncryptDecrypt")), -1, _View(0)("ID_TbEncryptDecrypt"))
                    ' The assignment is repeated here for the same reason as in the other
                    ' branches, so _Validation sees this form's decryption type.
                    FrmInsertLicenseKey_For_Site._Default_Type_Descrypt = _Default_Type_Descrypt
                    ' Validation here mirrors the insert and single-match branches, so an invalid
                    ' entry never overwrites the kept record.
                    If FrmInsertLicenseKey_For_Site._Validation(_ClsTbEncryptDecryptData, _Default_Type_Descrypt, _Type_WebPage._BlogSky) Then
                        ' The object is built only when validation succeeds, matching the insert
                        ' and single-match branches.
                        Dim _AccessTbEncryptDecrypt As New ClsTbEncryptDecryptAccess
                        ' Only the record at index 0 is updated, with the entry's values replacing
                        ' its stored fields under the ID copied above.
                        _AccessTbEncryptDecrypt.Update(_ClsTbEncryptDecryptData, _TypeDataBase.None, "")
                    End If
                End If
            Next
            ' The grid is reloaded only once, after every entry has been processed, so the list
            ' shows the result of the whole file.
            _LoadData(False)
        End If
    End Sub
End Class
